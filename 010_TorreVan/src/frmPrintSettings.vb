''' <summary>
''' Lets the user choose the font, height, rotation, colour and justification of layout text, and
''' which print details appear on the CAD layout. Load copies the shared udtText, udtPrint and
''' udtPrintInfo settings into the controls, filling defaults where they are empty, and sets
''' bIsLoading so that change handlers ignore those writes. The checkbox handlers write the
''' base-size and client-name flags back as soon as they change. Apply validates the form, writes
''' the controls back, pushes the text settings to gActiveCAD, erases and redraws the layout text,
''' then zooms to fit. The default checkbox saves only the text settings through UpdateMTFSettings.
''' </summary>
Public Class frmPrintSettings

    ''' <summary>
    ''' True while Load fills the controls, so the colour and default handlers skip the events
    ''' raised by those programmatic changes.
    ''' </summary>
    Private bIsLoading As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' Justification code passed to SetTextJustification. It is kept in step with udtText.Justify,
    ''' and its initial value matches the left-justify case.
    ''' </summary>
    Private iJustify As Short = 76

    Private Sub frmPrintSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.TopMost = True
            ' The combos are filled before their Text is set, so stored values can match list
            ' entries.
            LoadPrintSettingsArrays()
            FillFontCombo()
            FillHeightCombo()
            LoadBaseSizeComboBox()
            If udtText.FontName <> "" Then
                cboFont.Text = udtText.FontName
            Else
                udtText.FontName = "Arial"
                cboFont.Text = "Arial"
            End If
            If udtText.TextHeight <> 0 Then
                ' The height is stored in internal units and shown multiplied by dUnits. For
                ' example, with dUnits of 2, a stored 0.5 displays as 1.
                cboHeight.Text = (udtText.TextHeight * udtGlobal.dUnits)
            Else
                Select Case udtGlobal.iUnits
                    Case GarmentChartsUnitsMeasure.Standard
                        cboHeight.Text = ".5"
                    Case GarmentChartsUnitsMeasure.Metric
                        cboHeight.Text = "1"
                End Select
                ' The stored height is 0.5 whichever unit string is displayed above.
                udtText.TextHeight = 0.5
            End If
            txtRotation.Text = RAD2DEG(udtText.TextAngle).ToString
            If udtText.TextColor = Color.Empty Then
                udtText.TextColor = Color.Black
                cboColorEdit.Color = Color.Black
            Else
                cboColorEdit.Color = udtText.TextColor
            End If

            ' A Justify value other than 0, 1 or 2 leaves no option checked and keeps iJustify at
            ' its left default.
            Select Case udtText.Justify
                Case 0 ' Left
                    optJustify0.Checked = True
                    iJustify = 76
                Case 1 ' Right
                    optJustify1.Checked = True
                    iJustify = 82
                Case 2 ' Center
                    optJustify2.Checked = True
                    iJustify = 67
            End Select

            chkPrintMarks.Checked = udtPrint.PrintMarks
            chkPrintData.Checked = udtPrintInfo.PrintData
            chkPrintStyle.Checked = udtPrintInfo.StyleNum
            chkPrintStyleName.Checked = udtPrintInfo.StyleName
            chkPrintDate.Checked = udtPrintInfo.StyleDate
            chkPrintSeason.Checked = udtPrintInfo.Season
            chkPrintClient.Checked = udtPrintInfo.ClientName
            chkPrintBase.Checked = udtPrintInfo.BaseSize
            chkPrintCompany.Checked = udtPrintInfo.CompanyInfo
            chkPrintNotes.Checked = udtPrintInfo.Notes
            txtClientName.Enabled = udtPrintInfo.ClientName
            cboBaseSize.Enabled = udtPrintInfo.BaseSize

            ' ReDim without Preserve discards any earlier names and leaves two empty slots; Apply
            ' fills slot 0.
            ReDim gsClientNames(1) 'remove any from old info
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.ItemClick
        Try

            ' The flags read here are kept current by the checkbox handlers. Either check exits
            ' before anything is written.
            If udtPrintInfo.BaseSize = True And cboBaseSize.Text = "" Then
                sMsg = "Please select the base size."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If udtPrintInfo.ClientName = True And txtClientName.Text = "" Then
                sMsg = "Please enter the client name."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If cboHeight.Text = "" Then cboHeight.Text = "0.5"

            If txtRotation.Text = "" Then txtRotation.Text = "0"
            If cboFont.Text = "" Then cboFont.Text = "Arial"

            If cboHeight.Text = "" Then cboHeight.Text = "0.5"
            If txtRotation.Text = "" Then txtRotation.Text = "0"
            If cboFont.Text = "" Then cboFont.Text = "Arial"
            udtText.TextColor = cboColorEdit.EditValue

            ' Converts the displayed height back to internal units, the inverse of the Load
            ' conversion. An entry of 1 with dUnits of 2 is stored as 0.5. Non-numeric text makes
            ' CDbl throw, which the Catch reports.
            If cboHeight.Text <> "" Then udtText.TextHeight = (CDbl(cboHeight.Text) / udtGlobal.dUnits)
            If txtRotation.Text <> "" Then udtText.TextAngle = gActiveCAD.ToRadians(CDbl(txtRotation.Text))
            udtText.FontName = Trim(cboFont.Text)

            ' Every setter takes -1 and the values just stored in udtText, so gActiveCAD matches
            ' the shared settings.
            gActiveCAD.SetTextFont(-1, udtText.FontName)
            gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
            gActiveCAD.SetTextAngle(-1, udtText.TextAngle)
            gActiveCAD.SetColor(-1, udtText.TextColor)
            gActiveCAD.SetTextJustification(-1, iJustify)

            udtPrint.PrintMarks = chkPrintMarks.Checked
            udtPrintInfo.PrintData = chkPrintData.Checked
            udtPrintInfo.StyleNum = chkPrintStyle.Checked
            udtPrintInfo.StyleName = chkPrintStyleName.Checked
            udtPrintInfo.StyleDate = chkPrintDate.Checked
            udtPrintInfo.ClientName = chkPrintClient.Checked
            udtPrintInfo.BaseSize = chkPrintBase.Checked
            udtPrintInfo.Season = chkPrintSeason.Checked
            udtPrintInfo.CompanyInfo = chkPrintCompany.Checked
            udtPrintInfo.Notes = chkPrintNotes.Checked
            ' Base size and client name are copied only when their print flags are on, so
            ' unchecked fields keep their previous global values.
            If udtPrintInfo.BaseSize = True Then gsBaseSizeName = cboBaseSize.Text
            If udtPrintInfo.ClientName = True Then gsClientNames(0) = txtClientName.Text
            udtStyle.Notes = txtNotes.Text

            UpdateMTFSettings()
            ' Old layout text is erased first and then redrawn from the updated settings.
            EraseLayoutText()
            If udtPrintInfo.CompanyInfo = True Then
                PrintCompanyText()
                ' Layer 21 display is set again in the branch below, so that later call decides
                ' its final visibility.
                gActiveCAD.SetLayerDisplay(21, udtPrintInfo.CompanyInfo)
            End If

            If udtPrintInfo.PrintData = True Then
                AddLayoutText()
                gActiveCAD.SetLayerDisplay(21, udtPrintInfo.PrintData)
            Else
                ' Notes are printed separately only when the data block is off and the notes text
                ' is not empty.
                If udtPrintInfo.Notes = True And udtStyle.Notes <> "" Then PrintLayoutNotes(0)
                gActiveCAD.SetLayerDisplay(21, udtPrintInfo.Notes)
            End If
            gActiveCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try
      
    End Sub

    Private Sub btnDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick
        ' Closes the form without applying pending control values. Flags already written by the
        ' checkbox handlers stay changed.
        Me.Dispose()
    End Sub

    Private Sub FillHeightCombo()
        Dim dHgt As Double = 0
        cboHeight.Properties.Items.Clear()
        Select Case udtGlobal.iUnits
            Case GarmentChartsUnitsMeasure.Standard
                dHgt = 0.1
                ' Built by repeated addition of 0.1, giving a list that starts at 0.1 and runs up
                ' to about 5.
                While dHgt <= 5
                    cboHeight.Properties.Items.Add(dHgt)
                    dHgt += 0.1
                End While
            Case GarmentChartsUnitsMeasure.Metric
                dHgt = 0.5
                ' Steps of 0.5 from 0.5 to 7.5 give 15 entries.
                While dHgt <= 7.5
                    cboHeight.Properties.Items.Add(dHgt)
                    dHgt += 0.5
                End While
        End Select
    End Sub

    Private Sub FillFontCombo()

        ' load the array with the instance collection of FontFamily objects.
        cboFont.Properties.Items.Clear()
        ' FontFamily.Families lists the font families installed on the machine, and only their
        ' names go into the combo.
        Dim fontFamiliesArray As FontFamily() = FontFamily.Families

        ' In order to display just the font names, we need to get the Name of each font in the
        ' array, and then fill the combo's list with these names.
        For Each fontfamily As FontFamily In fontFamiliesArray
            Dim fontName As String = fontfamily.Name
            cboFont.Properties.Items.Add(fontName)
        Next fontfamily
    End Sub

    Private Sub chkDefault_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDefault.CheckedChanged
        'adds current settings to the registry for use later

        Dim bValue As Boolean = True

        If bIsLoading = True Then Exit Sub
        ' Acts only when the box becomes checked. Unchecking it does nothing.
        If chkDefault.Checked <> bValue Then Exit Sub

        ' Blank fields get the same defaults Apply uses, so the conversions below have text to
        ' parse.
        If cboHeight.Text = "" Then cboHeight.Text = "0.5"
        If txtRotation.Text = "" Then txtRotation.Text = "0"
        If cboFont.Text = "" Then cboFont.Text = "Arial"
        Try
            udtText.TextColor = cboColorEdit.Color
            udtText.FontName = cboFont.Text
            udtText.TextHeight = CDbl(cboHeight.Text) / udtGlobal.dUnits
            udtText.TextAngle = gActiveCAD.ToRadians(CDbl(txtRotation.Text))
            ' Justification, print flags and layout text are not touched here; only the text
            ' settings are saved.
            UpdateMTFSettings()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub JustifyButtons_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optJustify0.Click, optJustify1.Click, optJustify2.Click
        ' The clicked option's Tag is parsed as the justify index (0 left, 1 right, 2 center). A
        ' Tag outside that range leaves iJustify unchanged.
        udtText.Justify = CShort(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        Select Case udtText.Justify
            Case 0 ' Left
                iJustify = 76
                optJustify0.Checked = True
            Case 1 ' Right
                iJustify = 82
                optJustify1.Checked = True
            Case 2 ' Center
                iJustify = 67
                optJustify2.Checked = True
        End Select
    End Sub

    Private Sub cboColorEdit_EditValueChanged(sender As Object, e As EventArgs) Handles cboColorEdit.EditValueChanged
        If bIsLoading = True Then Exit Sub
        udtText.TextColor = cboColorEdit.EditValue
        ' White is not kept in the editor; it is replaced with black.
        If udtText.TextColor = Color.White Then cboColorEdit.EditValue = Color.Black
    End Sub

    Private Sub chkPrintBase_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrintBase.CheckedChanged
        ' The flag updates immediately rather than on Apply, so Apply's validation sees the
        ' current state.
        udtPrintInfo.BaseSize = chkPrintBase.Checked
        cboBaseSize.Enabled = chkPrintBase.Checked
    End Sub


    Private Sub chkPrintClient_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrintClient.CheckedChanged
        ' Enables the client-name box only while client names are to be printed, matching the
        ' check Apply performs.
        udtPrintInfo.ClientName = chkPrintClient.Checked
        txtClientName.Enabled = chkPrintClient.Checked
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub
End Class
