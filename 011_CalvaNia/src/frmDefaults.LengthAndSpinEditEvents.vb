' Connects the defaults form's editors to help pages and to the shared setting records. Each
' GotFocus handler passes a topic name to GenerateSettingsHTML. It then navigates webDefault to
' sSettingsHTML, but only if that file exists, so GenerateSettingsHTML has to leave the page path
' there before the check runs. Option click handlers copy the clicked CheckEdit's Tag and Text
' into udtDefault and show the options page. They then take the matching length box's text and
' divide it by udtGlobal.dUnits to get a stored finished length. Spin-edit clicks copy values into
' udtSetting, reset buttons zero both the record and the editors, and the tab handler builds a
' separate defaults page for the current garment type.
Imports DevExpress.XtraEditors

Partial Public Class frmDefaults
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' GotFocus handlers in this file follow this pattern: a topic name goes to
    ''' GenerateSettingsHTML, and the result is shown in webDefault. The topic string is passed
    ''' exactly as written, so changing its wording changes what is requested. Several topics here
    ''' are shared between handlers, for example "Pant Length Settings" and "Knee Depth".
    ''' </summary>
    Private Sub cmbSleeveLength_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbShellSleeveLength.GotFocus
        GenerateSettingsHTML("Sleeve Length")

        ' If no file exists at sSettingsHTML, Navigate is skipped, so the browser keeps showing
        ' whatever page it displayed last and no error is raised.
        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbSleeveHemCir_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbShellSleeveHemCir.GotFocus
        GenerateSettingsHTML("Sleeve Hem Circum")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same topic as the ankle, knee, Bermuda, shorts and capri pant boxes further down,
    ''' so all of these show the same page.
    ''' </summary>
    Private Sub cmbPantLength_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbShellPantLength.GotFocus
        GenerateSettingsHTML("Pant Length Settings")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbPantHemCir_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbShellPantHemCir.GotFocus
        GenerateSettingsHTML("Pant Hem Circum")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbPantHemMove_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPantHemMove.GotFocus
        GenerateSettingsHTML("Pant Hem Move")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbTummyAdj_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTummyAdj.GotFocus
        GenerateSettingsHTML("Tummy Adjustment")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Selecting the first tab does nothing here. Selecting the second tab rebuilds the defaults
    ''' page from giGarmentType each time, so the page follows the current garment type rather than
    ''' the one set when the form opened.
    ''' </summary>
    Private Sub tabPref_SelectedPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPref.SelectedPageChanged
        If e.Page Is tabPref.TabPages(0) Then
            ''*** PART 1 ***

        ElseIf e.Page Is tabPref.TabPages(1) Then
            ''*** PART 2 ***

            Call GarmentDefaultSettingsHTML(giGarmentType)
            ' Uses a separate browser and path (webDefaults and sDefaultsHTML) from the
            ' per-setting help. It navigates directly, without the File.Exists test the settings
            ' handlers use.
            Call webDefaults.Navigate(sDefaultsHTML)
        End If
    End Sub

    Private Sub cmbCbExtension_GotFocus(sender As Object, e As EventArgs) Handles cmbCbExtension.GotFocus
        GenerateSettingsHTML("Center Back Extension")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbCfExtension_GotFocus(sender As Object, e As EventArgs) Handles cmbCfExtension.GotFocus
        GenerateSettingsHTML("Center Front Extension")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbCollar_GotFocus(sender As Object, e As EventArgs) Handles cmbCollar.GotFocus
        GenerateSettingsHTML("Collar Width")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbFacings_GotFocus(sender As Object, e As EventArgs) Handles cmbFacings.GotFocus
        GenerateSettingsHTML("Facing Width")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbFlare_GotFocus(sender As Object, e As EventArgs) Handles cmbFlare.GotFocus
        GenerateSettingsHTML("Flare")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbFlareDepth_GotFocus(sender As Object, e As EventArgs) Handles cmbFlareDepth.GotFocus
        GenerateSettingsHTML("Flare Depth")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbHem_GotFocus(sender As Object, e As EventArgs) Handles cmbHem.GotFocus
        GenerateSettingsHTML("Hem Allowance")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Handles both the regular and the shell knee depth boxes, so focusing either one shows the
    ''' same "Knee Depth" page.
    ''' </summary>
    Private Sub cmbKneeDepth_GotFocus(sender As Object, e As EventArgs) Handles cmbKneeDepth.GotFocus, cmbShellKneeDepth.GotFocus
        GenerateSettingsHTML("Knee Depth")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbKneeWidth_GotFocus(sender As Object, e As EventArgs) Handles cmbKneeWidth.GotFocus, cmbShellKneeWidth.GotFocus
        GenerateSettingsHTML("Knee Width")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbPantFlare_GotFocus(sender As Object, e As EventArgs) Handles cmbPantFlare.GotFocus
        GenerateSettingsHTML("Pants Flare")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbPktBag_GotFocus(sender As Object, e As EventArgs) Handles cmbPktBag.GotFocus
        GenerateSettingsHTML("Pocket Bag Depth")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbPktDepth_GotFocus(sender As Object, e As EventArgs) Handles cmbPktDepth.GotFocus
        GenerateSettingsHTML("Pocket Depth")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbPktOpen_GotFocus(sender As Object, e As EventArgs) Handles cmbPktOpen.GotFocus
        GenerateSettingsHTML("Pocket Opening")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbSeams_GotFocus(sender As Object, e As EventArgs) Handles cmbSeams.GotFocus
        GenerateSettingsHTML("Seam Allowance")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbSleeveCapHeight_GotFocus(sender As Object, e As EventArgs) Handles cmbSleeveCapHeight.GotFocus
        GenerateSettingsHTML("Sleeve Cap Height")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbSleeveCuffLength_GotFocus(sender As Object, e As EventArgs) Handles cmbSleeveCuffLength.GotFocus
        GenerateSettingsHTML("Sleeve Cuff Length")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbSleeveCuffWidth_GotFocus(sender As Object, e As EventArgs) Handles cmbSleeveCuffWidth.GotFocus
        GenerateSettingsHTML("Sleeve Cuff Width")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbSleeveElbowCirc_GotFocus(sender As Object, e As EventArgs) Handles cmbSleeveElbowCir.GotFocus
        GenerateSettingsHTML("Sleeve Elbow Circum")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbSleeveElbowDepth_GotFocus(sender As Object, e As EventArgs) Handles cmbSleeveElbowDepth.GotFocus
        GenerateSettingsHTML("Sleeve Elbow Depth")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbSleeveHemWidth_GotFocus(sender As Object, e As EventArgs) Handles cmbSleeveHemWidth.GotFocus
        GenerateSettingsHTML("Sleeve Hem Allowance")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbWaistband_GotFocus(sender As Object, e As EventArgs) Handles cmbWaistband.GotFocus
        GenerateSettingsHTML("Waistline Width")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' All five blouse length boxes share one topic. The handler does not read which box got focus,
    ''' so the page cannot depend on the box.
    ''' </summary>
    Private Sub cmbTopWaistLen_GotFocus(sender As Object, e As EventArgs) Handles cmbTopHighHipLen.GotFocus, cmbTopHipLen.GotFocus, cmbTopKneeLen.GotFocus, cmbTopMidThighLen.GotFocus, cmbTopWaistLen.GotFocus
        GenerateSettingsHTML("Blouse Length Settings")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Runs only when bIsLoading is False, so clicks raised while the form is loading leave
    ''' udtDefault untouched. senderTag and senderText are not declared in this handler, so they
    ''' still hold the last clicked option's values after it returns.
    ''' </summary>
    Private Sub optTopLength(sender As Object, e As EventArgs) Handles optTopLength4.Click, optTopLength3.Click, optTopLength2.Click, optTopLength1.Click, optTopLength5.Click
        If bIsLoading = False Then
            senderTag = CType(sender, CheckEdit).Tag
            senderText = CType(sender, CheckEdit).Text
            udtDefault.TopLenOption = senderTag
            udtDefault.TopLengthName = senderText

            GenerateSettingsHTML("Blouse Length Options")

            If System.IO.File.Exists(sSettingsHTML) = True Then
                Call webDefault.Navigate(sSettingsHTML)
            End If

            ' Tags here run from 0 to 4, from waist to knee. CInt rounds the box text to a whole
            ' number before dividing: "61.5" becomes 62, and with dUnits of 2 the stored length is
            ' 31. Empty or non-numeric text makes CInt throw. A Tag outside 0 to 4 stores the
            ' option and name but leaves TopFinLength unchanged.
            Select Case udtDefault.TopLenOption
                Case 0 ''Waist
                    udtDefault.TopFinLength = CInt(cmbTopWaistLen.Text) / udtGlobal.dUnits
                Case 1 ''High Hip
                    udtDefault.TopFinLength = CInt(cmbTopHighHipLen.Text) / udtGlobal.dUnits
                Case 2 ''Low Hip
                    udtDefault.TopFinLength = CInt(cmbTopHipLen.Text) / udtGlobal.dUnits
                Case 3 ''Mid-Thigh
                    udtDefault.TopFinLength = CInt(cmbTopMidThighLen.Text) / udtGlobal.dUnits
                Case 4 ''Knee Length
                    udtDefault.TopFinLength = CInt(cmbTopKneeLen.Text) / udtGlobal.dUnits

            End Select
        End If
    End Sub

    Private Sub cmbSheathBlouse_GotFocus(sender As Object, e As EventArgs) Handles cmbSheathShort.GotFocus, cmbSheathMini.GotFocus, cmbSheathKnee.GotFocus, cmbSheathFloor.GotFocus, cmbSheathMidi.GotFocus, cmbSheathMaxi.GotFocus
        GenerateSettingsHTML("Sheath Length Settings")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the blouse options, including the bIsLoading guard, but sheath Tags start at 1
    ''' instead of 0.
    ''' </summary>
    Private Sub optSheathLength(sender As Object, e As EventArgs) Handles optSheathLength5.Click, optSheathLength4.Click, optSheathLength3.Click, optSheathLength2.Click, optSheathLength1.Click, optSheathLength6.Click
        If bIsLoading = False Then
            senderTag = CType(sender, CheckEdit).Tag
            senderText = CType(sender, CheckEdit).Text
            udtDefault.SheathLenOption = senderTag
            udtDefault.SheathLengthName = senderText

            GenerateSettingsHTML("Sheath Length Options")

            If System.IO.File.Exists(sSettingsHTML) = True Then
                Call webDefault.Navigate(sSettingsHTML)
            End If

            ' Each Tag picks its length box: 1 short, 2 mini, 3 knee, 4 midi, 5 maxi, 6 floor.
            ' Any other Tag stores the option and name and keeps the previous SheathFinLength.
            Select Case udtDefault.SheathLenOption
                ' Example: with the knee option (Tag 3), cmbSheathKnee text "40" and dUnits 2,
                ' SheathFinLength becomes 20.
                Case 1
                    udtDefault.SheathFinLength = CInt(cmbSheathShort.Text) / udtGlobal.dUnits
                Case 2
                    udtDefault.SheathFinLength = CInt(cmbSheathMini.Text) / udtGlobal.dUnits
                Case 3
                    udtDefault.SheathFinLength = CInt(cmbSheathKnee.Text) / udtGlobal.dUnits
                Case 4
                    udtDefault.SheathFinLength = CInt(cmbSheathMidi.Text) / udtGlobal.dUnits
                Case 5
                    udtDefault.SheathFinLength = CInt(cmbSheathMaxi.Text) / udtGlobal.dUnits
                Case 6
                    udtDefault.SheathFinLength = CInt(cmbSheathFloor.Text) / udtGlobal.dUnits
            End Select
        End If
    End Sub

    Private Sub cmbSkirtFloor_GotFocus(sender As Object, e As EventArgs) Handles cmbSkirtFloor.GotFocus, cmbSkirtMini.GotFocus, cmbSkirtKnee.GotFocus, cmbSkirtMidi.GotFocus, cmbSkirtMaxi.GotFocus
        GenerateSettingsHTML("Skirt Length Settings")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the blouse and sheath handlers, this one has no bIsLoading test, so it updates
    ''' udtDefault on every skirt option click, including during load.
    ''' </summary>
    Private Sub optSkirtLength(sender As Object, e As EventArgs) Handles optSkirtLength5.Click, optSkirtLength4.Click, optSkirtLength3.Click, optSkirtLength2.Click, optSkirtLength1.Click
        senderTag = CType(sender, CheckEdit).Tag
        senderText = CType(sender, CheckEdit).Text
        udtDefault.SkirtLenOption = senderTag
        udtDefault.SkirtLengthName = senderText

        GenerateSettingsHTML("Skirt Length Options")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If

        ' The skirt's finished length goes into udtDefault.FinLength, not a skirt-named field.
        ' Tags map 1 mini, 2 knee, 3 midi, 4 maxi, 5 floor.
        Select Case udtDefault.SkirtLenOption
            ' A Tag of 0 or above 5 matches no case, so FinLength keeps its previous value while
            ' SkirtLenOption and SkirtLengthName still change.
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

    Private Sub cmbPantAnkle_GotFocus(sender As Object, e As EventArgs) Handles cmbPantAnkle.GotFocus, cmbPantAnkleHem.GotFocus, cmbPantKnee.GotFocus, cmbPantKneeHem.GotFocus, cmbPantBermuda.GotFocus, cmbPantBermudaHem.GotFocus, cmbPantShorts.GotFocus, cmbPantShortsHem.GotFocus, cmbPantCapri.GotFocus, cmbPantCapriHem.GotFocus
        GenerateSettingsHTML("Pant Length Settings")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' No bIsLoading test here either. Each pant option sets two values from a matched pair of
    ''' boxes: a finished length and a hem circumference.
    ''' </summary>
    Private Sub optPantLength(sender As Object, e As EventArgs) Handles optPantLength4.Click, optPantLength3.Click, optPantLength2.Click, optPantLength1.Click, optPantLength5.Click
        senderTag = CType(sender, CheckEdit).Tag
        senderText = CType(sender, CheckEdit).Text
        udtDefault.PantLengthOption = senderTag
        udtDefault.PantLengthName = senderText

        GenerateSettingsHTML("Pant Length Options")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If

        ' Tags map 0 shorts, 1 Bermuda, 2 knee, 3 capri, 4 ankle. Example: for capri, with
        ' cmbPantCapri "50", cmbPantCapriHem "30" and dUnits 2, the results are PantsFinLength 25
        ' and PantHemCir 15. Both boxes go through CInt, so fractional text is rounded and
        ' non-numeric text throws.
        Select Case udtDefault.PantLengthOption
            Case 0
                udtDefault.PantsFinLength = CInt(cmbPantShorts.Text) / udtGlobal.dUnits
                udtDefault.PantHemCir = CInt(cmbPantShortsHem.Text) / udtGlobal.dUnits
            Case 1
                udtDefault.PantsFinLength = CInt(cmbPantBermuda.Text) / udtGlobal.dUnits
                udtDefault.PantHemCir = CInt(cmbPantBermudaHem.Text) / udtGlobal.dUnits
            Case 2
                udtDefault.PantsFinLength = CInt(cmbPantKnee.Text) / udtGlobal.dUnits
                udtDefault.PantHemCir = CInt(cmbPantKneeHem.Text) / udtGlobal.dUnits
            Case 3
                udtDefault.PantsFinLength = CInt(cmbPantCapri.Text) / udtGlobal.dUnits
                udtDefault.PantHemCir = CInt(cmbPantCapriHem.Text) / udtGlobal.dUnits
            Case 4
                udtDefault.PantsFinLength = CInt(cmbPantAnkle.Text) / udtGlobal.dUnits
                udtDefault.PantHemCir = CInt(cmbPantAnkleHem.Text) / udtGlobal.dUnits
        End Select
    End Sub

    Private Sub cmbSleeveElbowHem_GotFocus(sender As Object, e As EventArgs) Handles cmbSleeveWristHem.GotFocus, cmbSleeveWrist.GotFocus, cmbSleeveThreeHem.GotFocus, cmbSleeveThree.GotFocus, cmbSleeveElbowLen.GotFocus, cmbSleeveElbowHem.GotFocus, cmbSleeveShortHem.GotFocus, cmbSleeveShort.GotFocus
        GenerateSettingsHTML("Sleeve Length Settings")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Four sleeve options with Tags 0 to 3 (short, elbow, three-quarter, wrist). As with skirt and
    ''' pants, the handler does not check bIsLoading.
    ''' </summary>
    Private Sub optSlvLength(sender As Object, e As EventArgs) Handles optSlvLength4.Click, optSlvLength3.Click, optSlvLength2.Click, optSlvLength1.Click
        senderTag = CType(sender, CheckEdit).Tag
        senderText = CType(sender, CheckEdit).Text
        udtDefault.SleeveLengthOption = senderTag
        udtDefault.SleeveLengthName = senderText

        GenerateSettingsHTML("Sleeve Length Options")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If

        ' Unlike the other option handlers, the box text here is divided directly, without CInt.
        ' The string is converted implicitly to a number, so fractions are kept: "12.5" with
        ' dUnits 2 gives 6.25, whereas the CInt path would give 12 / 2 = 6. Empty or non-numeric
        ' text makes the conversion throw.
        Select Case udtDefault.SleeveLengthOption
            Case 0
                udtDefault.SleeveUnderarmLength = cmbSleeveShort.Text / udtGlobal.dUnits
                udtDefault.SleeveHemCir = cmbSleeveShortHem.Text / udtGlobal.dUnits
            Case 1
                udtDefault.SleeveUnderarmLength = cmbSleeveElbowLen.Text / udtGlobal.dUnits
                udtDefault.SleeveHemCir = cmbSleeveElbowHem.Text / udtGlobal.dUnits
            Case 2
                udtDefault.SleeveUnderarmLength = cmbSleeveThree.Text / udtGlobal.dUnits
                udtDefault.SleeveHemCir = cmbSleeveThreeHem.Text / udtGlobal.dUnits
            Case 3
                udtDefault.SleeveUnderarmLength = cmbSleeveWrist.Text / udtGlobal.dUnits
                udtDefault.SleeveHemCir = cmbSleeveWristHem.Text / udtGlobal.dUnits
        End Select
    End Sub

    ''' <summary>
    ''' Despite its name, this handles Click on the four crotch cut options, not CheckedChanged. It
    ''' stores only the Tag, as PantCrotchCut, and no display name.
    ''' </summary>
    Private Sub optPantCut1_CheckedChanged(sender As Object, e As EventArgs) Handles optPantCut4.Click, optPantCut3.Click, optPantCut2.Click, optPantCut1.Click
        senderTag = CType(sender, CheckEdit).Tag
        udtDefault.PantCrotchCut = senderTag

        GenerateSettingsHTML("Crotch Cut")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so its declaration does not tie it to any control's GotFocus event.
    ''' </summary>
    Private Sub chkSquareCut_GotFocus(sender As Object, e As EventArgs)
        GenerateSettingsHTML("Square Cut")

        If System.IO.File.Exists(sSettingsHTML) = True Then
            Call webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Setting a SpinEdit's Value in code does not raise its Click event. The record fields must
    ''' therefore be zeroed directly, or they would keep the old chest offsets while the editors
    ''' show 0.
    ''' </summary>
    Private Sub btnFArmReset_Click(sender As Object, e As EventArgs) Handles btnFArmReset.Click
        udtSetting.FChestLevel = 0
        udtSetting.FChestWidth = 0

        seFArmUpDown.Value = 0
        seFArmLeftRight.Value = 0
    End Sub

    ''' <summary>
    ''' Back counterpart of the front reset: zeroes BChestLevel and BChestWidth, then both back arm
    ''' spin edits.
    ''' </summary>
    Private Sub btnBArmReset_Click(sender As Object, e As EventArgs) Handles btnBArmReset.Click
        udtSetting.BChestLevel = 0
        udtSetting.BChestWidth = 0

        seBArmUpDown.Value = 0
        seBArmLeftRight.Value = 0
    End Sub

    ''' <summary>
    ''' udtSetting is updated only when the spin edit raises Click, so a value change that raises no
    ''' Click does not reach FChestLevel.
    ''' </summary>
    Private Sub seFArmUpDown_Click(sender As Object, e As EventArgs) Handles seFArmUpDown.Click
        udtSetting.FChestLevel = seFArmUpDown.Value
    End Sub

    ''' <summary>
    ''' Same rule as above, for the front left-right offset, which is stored as FChestWidth.
    ''' </summary>
    Private Sub seFArmLeftRight_Click(sender As Object, e As EventArgs) Handles seFArmLeftRight.Click
        udtSetting.FChestWidth = seFArmLeftRight.Value
    End Sub

    ''' <summary>
    ''' Back arm up-down value, stored as BChestLevel and copied only on Click.
    ''' </summary>
    Private Sub seBArmUpDown_Click(sender As Object, e As EventArgs) Handles seBArmUpDown.Click
        udtSetting.BChestLevel = seBArmUpDown.Value
    End Sub

    ''' <summary>
    ''' Back arm left-right value, stored as BChestWidth and copied only on Click.
    ''' </summary>
    Private Sub seBArmLeftRight_Click(sender As Object, e As EventArgs) Handles seBArmLeftRight.Click
        udtSetting.BChestWidth = seBArmLeftRight.Value
    End Sub

    ''' <summary>
    ''' Follows the same order as the arm resets: the record fields are zeroed first, because
    ''' setting the editors to 0 raises no Click to copy the values back.
    ''' </summary>
    Private Sub btnFPantReset_Click(sender As Object, e As EventArgs) Handles btnFPantReset.Click
        udtSetting.FCrotchHeight = 0
        udtSetting.FCrotchWidth = 0

        seFPantUpDown.Value = 0
        seFPantLeftRight.Value = 0
    End Sub

    ''' <summary>
    ''' Back crotch reset: zeroes BCrotchHeight and BCrotchWidth, then both back pant spin edits.
    ''' </summary>
    Private Sub btnBPantReset_Click(sender As Object, e As EventArgs) Handles btnBPantReset.Click
        udtSetting.BCrotchHeight = 0
        udtSetting.BCrotchWidth = 0

        seBPantUpDown.Value = 0
        seBPantLeftRight.Value = 0
    End Sub

    ''' <summary>
    ''' Despite the btn prefix, this and the next three handlers respond to clicks on spin edits.
    ''' Up-down maps to crotch height and left-right to crotch width.
    ''' </summary>
    Private Sub btnFPantUpDown_Click(sender As Object, e As EventArgs) Handles seFPantUpDown.Click
        udtSetting.FCrotchHeight = seFPantUpDown.Value
    End Sub

    ''' <summary>
    ''' Back up-down spin edit value, copied into BCrotchHeight on Click.
    ''' </summary>
    Private Sub btnBPantUpDown_Click(sender As Object, e As EventArgs) Handles seBPantUpDown.Click
        udtSetting.BCrotchHeight = seBPantUpDown.Value
    End Sub

    ''' <summary>
    ''' Front left-right spin edit value, copied into FCrotchWidth on Click.
    ''' </summary>
    Private Sub btnFPantLeftRight_Click(sender As Object, e As EventArgs) Handles seFPantLeftRight.Click
        udtSetting.FCrotchWidth = seFPantLeftRight.Value
    End Sub

    ''' <summary>
    ''' Back left-right spin edit value, copied into BCrotchWidth on Click. As with the others,
    ''' there is no range check here beyond what the spin edit itself allows.
    ''' </summary>
    Private Sub btnBPantLeftRight_Click(sender As Object, e As EventArgs) Handles seBPantLeftRight.Click
        udtSetting.BCrotchWidth = seBPantLeftRight.Value
    End Sub
End Class
