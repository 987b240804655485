' Edits text style and print-info options for the current layout, reading them from the shared
' udtText, udtPrint and udtPrintInfo structures when the form loads and writing them back when the
' user clicks Apply. Apply then pushes the text style to gActiveCAD, saves the layout settings,
' rebuilds the layout text and switches layer visibility to match the checkboxes. The bIsLoading
' flag stays True while Load fills the controls, so the change handlers ignore those programmatic
' edits. The justify buttons and the colour editor write to udtText as soon as they change, while
' most other fields are only stored on Apply or when chkDefault is checked.
Imports FocusedTextBox
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports CADEngineCameo
Public Class frmPrintSettings
    ''' <summary>
    ''' Starts as True so that change events raised before or during Load are skipped; Load's
    ''' Finally clears it even if filling fails.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' Justification code handed to SetTextJustification; 76, 82 and 67 are the character codes of
    ''' L, R and C, as the inline comments mark, and it defaults to left.
    ''' </summary>
    Dim iJustify As Short = 76    'L


    Private Sub frmPrintSettings_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.TopMost = True
            FillFontCombo()
            ' Both combos are filled before any value is put into them, so the stored font and
            ' height can match a list entry.
            FillHeightCombo()

            'Fill the Text Settings
            If udtText.FontName <> "" Then
                cboFont.Text = udtText.FontName
            Else
                udtText.FontName = "Arial"
                cboFont.Text = "Arial"
            End If

            If udtText.TextHeight <> 0 Then
                ' The height is stored in one base unit and shown scaled by dUnits; Apply divides
                ' by the same factor, so if dUnits were 10 a stored 0.5 shows as 5 and typing 5
                ' stores 0.5 again.
                cboHeight.Text = (udtText.TextHeight * udtGlobal.dUnits).ToString
            Else
                Select Case udtGlobal.iUnits
                    Case UnitsConstants.Standard
                        cboHeight.Text = ".5"
                    Case UnitsConstants.Metric
                        cboHeight.Text = "1"
                End Select
                ' The stored height is 0.5 whichever default text the combo was given for the
                ' current unit system.
                udtText.TextHeight = 0.5
            End If

            ' The angle is kept in radians and shown in degrees; Apply converts it back with
            ' ToRadians.
            txtRotation.Text = RAD2DEG(udtText.TextAngle).ToString

            If udtText.TextColor = Color.Empty Then
                udtText.TextColor = Color.Black
                cboColorEdit.Color = Color.Black
            Else
                cboColorEdit.Color = udtText.TextColor
            End If


            ' A Justify value outside 0 to 2 checks no button and leaves iJustify at its left
            ' default.
            Select Case udtText.Justify
                Case 0    'L
                    optJustify0.Checked = True
                    iJustify = 76
                Case 1    'R
                    optJustify1.Checked = True
                    iJustify = 82
                Case 2    'C
                    optJustify2.Checked = True
                    iJustify = 67
            End Select

            'Fill the Print settings
            chkPrintMarks.Checked = udtPrint.PrintMarks
            'set options for text to be printed
            chkPrintRect.Checked = udtPrintInfo.Rectangle
            chkPrintData.Checked = udtPrintInfo.PrintData
            chkPrintName.Checked = udtPrintInfo.LayoutName
            chkPrintDate.Checked = udtPrintInfo.LayoutDate
            chkPrintWidth.Checked = udtPrintInfo.Width
            chkPrintLength.Checked = udtPrintInfo.Length
            chkPrintSpread.Checked = udtPrintInfo.SpreadType
            chkPrintFoldline.Checked = udtPrintInfo.Foldline
            chkPrintTop.Checked = udtPrintInfo.TopSelvage
            chkPrintBottom.Checked = udtPrintInfo.BottomSelvage
            chkPrintStyles.Checked = udtPrintInfo.StyleNums
            chkPrintSizes.Checked = udtPrintInfo.SizeRanges
            chkPrintClients.Checked = udtPrintInfo.Clients
            chkPrintTotal.Checked = udtPrintInfo.TotalPlaced
            chkPrintMaterial.Checked = udtPrintInfo.MaterialName
            chkPrintMaterialGroup.Checked = udtPrintInfo.MaterialGroup
            chkPrintStripe.Checked = udtPrintInfo.StripePlaid
            chkPrintNotes.Checked = udtPrintInfo.Notes
            chkPrintCompany.Checked = udtPrintInfo.CompanyInfo

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        Finally
            bIsLoading = False
        End Try

    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.ItemClick

        Try
            ' Blank fields get defaults here because CDbl on an empty string would throw and the
            ' catch below would abandon the whole apply.
            If cboHeight.Text = "" Then
                cboHeight.Text = "0.5"
            End If

            If txtRotation.Text = "" Then
                txtRotation.Text = "0"
            End If

            If cboFont.Text = "" Then
                cboFont.Text = "Arial"
            End If

            If cboHeight.Text = "" Then
                cboHeight.Text = "0.5"
            End If

            If txtRotation.Text = "" Then
                txtRotation.Text = "0"
            End If

            If cboFont.Text = "" Then
                cboFont.Text = "Arial"
            End If

            ' udtText is written in this order, so if CDbl fails on the height or rotation text,
            ' the colour has already changed while the later fields keep their old values.
            udtText.TextColor = CType(cboColorEdit.EditValue, Color)
            udtText.TextHeight = CDbl(cboHeight.Text) / (udtGlobal.dUnits)
            udtText.TextAngle = gActiveCAD.ToRadians(CDbl(txtRotation.Text))
            udtText.FontName = Trim(cboFont.Text)

            'set it on the draw now
            gActiveCAD.SetTextFont(-1, udtText.FontName)
            ' The new style goes to the drawing engine at once, not only into the stored settings.
            gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
            gActiveCAD.SetTextAngle(-1, udtText.TextAngle)
            gActiveCAD.SetColor(-1, udtText.TextColor)
            gActiveCAD.SetTextJustification(-1, iJustify)


            udtPrint.PrintMarks = chkPrintMarks.Checked

            'set options for info to be printed
            udtPrintInfo.Rectangle = chkPrintRect.Checked
            udtPrintInfo.PrintData = chkPrintData.Checked
            udtPrintInfo.LayoutName = chkPrintName.Checked
            udtPrintInfo.LayoutDate = chkPrintDate.Checked
            udtPrintInfo.Width = chkPrintWidth.Checked
            udtPrintInfo.Length = chkPrintLength.Checked
            udtPrintInfo.SpreadType = chkPrintSpread.Checked
            udtPrintInfo.Foldline = chkPrintFoldline.Checked
            udtPrintInfo.TopSelvage = chkPrintTop.Checked
            udtPrintInfo.BottomSelvage = chkPrintBottom.Checked
            udtPrintInfo.StyleNums = chkPrintStyles.Checked
            udtPrintInfo.SizeRanges = chkPrintSizes.Checked
            udtPrintInfo.Clients = chkPrintClients.Checked
            udtPrintInfo.TotalPlaced = chkPrintTotal.Checked
            udtPrintInfo.MaterialName = chkPrintMaterial.Checked
            udtPrintInfo.MaterialGroup = chkPrintMaterialGroup.Checked
            udtPrintInfo.StripePlaid = chkPrintStripe.Checked
            udtPrintInfo.Notes = chkPrintNotes.Checked
            udtPrintInfo.CompanyInfo = chkPrintCompany.Checked

            'Write new values to PLD, even if it is default TS
            'This will erase the defaults.pld file
            UpdateLayoutSettings()

            ' Existing layout text is erased before it is rebuilt, so switching options off
            ' removes the old text and repeated applies do not stack copies.
            EraseLayoutText()

            ' GetSymbolCount runs before AddLayoutText when the full data block is printed;
            ' otherwise only the notes are drawn, and only if the notes flag is set and notes
            ' exist.
            If udtPrintInfo.PrintData Then
                GetSymbolCount()
                AddLayoutText()
                gActiveCAD.SetLayerDisplay(Layers.LayoutData, udtPrintInfo.PrintData)
            Else
                If udtPrintInfo.Notes And udtLayout.Notes <> "" Then
                    PrintLayoutNotes(0)
                End If
                ' The LayoutData layer stays visible whenever either the full data or the notes
                ' are printed.
                gActiveCAD.SetLayerDisplay(Layers.LayoutData, udtPrintInfo.Notes)
            End If

            If udtPrintInfo.Foldline Then AddSpreadText()

            gActiveCAD.SetLayerDisplay(Layers.FabricRectangle, udtPrintInfo.Rectangle)
            gActiveCAD.SetLayerDisplay(Layers.SpreadIcons1, udtPrintInfo.Foldline)
            gActiveCAD.SetLayerDisplay(Layers.Stripes, udtPrintInfo.StripePlaid)

            gActiveCAD.ZoomAllTool()
            ' Marks the layout as changed so it counts as unsaved.
            gbLayoutSaved = False

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        ' Closes without applying; justification and colour edits have already been written to
        ' udtText by their handlers.
        Me.Dispose()
    End Sub

    Private Sub FillHeightCombo()

        Dim dCounter As Double = 0.0

        cboHeight.Properties.Items.Clear()

        Select Case udtGlobal.iUnits
            Case UnitsConstants.Standard
                dCounter = 0.1
                ' Standard units offer heights from 0.1 up to 5 in steps of 0.1, added as Double
                ' values.
                Do While dCounter <= 5
                    cboHeight.Properties.Items.Add(dCounter)
                    dCounter += 0.1
                Loop
            Case UnitsConstants.Metric
                dCounter = 0.5
                ' Metric units offer 15 heights from 0.5 to 7.5 in steps of 0.5.
                Do While dCounter <= 7.5
                    cboHeight.Properties.Items.Add(dCounter)
                    dCounter += 0.5
                Loop
        End Select

    End Sub

    Private Sub FillFontCombo()

        Dim oFonts As FontFamily()

        cboFont.Properties.Items.Clear()

        ' Lists every font family installed on the machine by name.
        oFonts = FontFamily.Families
        For Each fnt As FontFamily In oFonts
            cboFont.Properties.Items.Add(fnt.Name)
        Next

    End Sub

    Private Sub chkDefault_CheckedChanged(sender As Object, e As EventArgs) Handles chkDefault.CheckedChanged
        If bIsLoading Then Exit Sub

        ' Checking the box saves only the text style via UpdateLayoutSettings; unlike Apply it
        ' neither updates the drawing nor stores the print checkboxes, and unchecking it does
        ' nothing.
        If chkDefault.Checked = True Then

            If cboHeight.Text = "" Then
                cboHeight.Text = "0.5"
            End If

            If txtRotation.Text = "" Then
                txtRotation.Text = "0"
            End If

            If cboFont.Text = "" Then
                cboFont.Text = "Arial"
            End If

            Try
                ' Reads the colour through the Color property here, where Apply reads EditValue.
                udtText.TextColor = cboColorEdit.Color
                udtText.FontName = cboFont.Text
                udtText.TextHeight = CDbl(cboHeight.Text) / (udtGlobal.dUnits)
                udtText.TextAngle = gActiveCAD.ToRadians(CDbl(txtRotation.Text))

                'write to pld, this will erase the defaults.pld file
                UpdateLayoutSettings()
            Catch ex As Exception
                Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                GeneralError(MethodName, ex)
            End Try
        End If

    End Sub

    Private Sub JustifyButtons_CheckedChanged(sender As Object, e As EventArgs) Handles optJustify0.Click, optJustify1.Click, optJustify2.Click
        ' Each button's Tag carries its justify index as 0, 1 or 2; a Tag outside that range
        ' leaves iJustify unchanged.
        udtText.Justify = CType(CType(sender, CheckEdit).Tag, Short)

        Select Case udtText.Justify
            Case 0 'L
                iJustify = 76
                ' Checks the clicked button again in code, so the selection always matches the
                ' stored index.
                optJustify0.Checked = True
            Case 1 'R
                iJustify = 82
                optJustify1.Checked = True
            Case 2 'C
                iJustify = 67
                optJustify2.Checked = True
        End Select

    End Sub


    Private Sub cboColorEdit_EditValueChanged(sender As Object, e As EventArgs) Handles cboColorEdit.EditValueChanged
        If bIsLoading Then Exit Sub
        udtText.TextColor = CType(cboColorEdit.EditValue, Color)
        ' Only the editor is switched back from white to black; Apply later takes
        ' udtText.TextColor from the editor's value.
        If udtText.TextColor = Color.White Then
            cboColorEdit.EditValue = Color.Black
        End If
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        ' Opens the help form without blocking this dialog.
        frmHelp.Show()
    End Sub
End Class
