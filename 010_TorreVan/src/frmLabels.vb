' Lets the user pick text style, up to ten label strings and the pattern pieces to label, and
' passes them on for labelling during alteration. Load copies the shared udtText settings and
' saved labels into the controls while bIsLoading is set, so the change handlers do not write
' back. After that, each edit updates udtText at once. Apply pushes the text style to gActiveCAD,
' records which pieces are selected, copies the non-empty labels into gsPatternLabels and sets
' gbAddLabels.
Imports DevExpress.XtraEditors

Public Class frmLabels
    ''' <summary>
    ''' Starts at 76, the same value Asc("L") gives, so text is left-justified unless another option
    ''' is clicked.
    ''' </summary>
    Dim iJustify As Short = 76
    Dim bIsLoading As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim bPatternSelectedFlag As Boolean = False
    Dim iSizeLabelsFlag As Integer = 0
    Dim dTextHeight As Double = 0.0#
    Dim srcCtrl As CheckEdit

    Private Sub frmLabels_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            LoadLabelControlArrays()

            Call FillFontCombo()
            Call FillHeightCombo()

            If Not udtText.FontName = "" Then
                cboFont.Text = udtText.FontName
            Else
                udtText.FontName = "Arial"
                cboFont.Text = "Arial"
            End If

            If udtText.TextHeight <> 0 Then
                ' The stored height is divided by dUnits when read from the combo, so it is
                ' multiplied back for display; with dUnits of 2, a stored 0.5 shows as 1.
                cboHeight.Text = udtText.TextHeight * udtGlobal.dUnits
            Else
                Select Case udtGlobal.iUnits
                    Case GarmentChartsUnitsMeasure.Standard
                        cboHeight.Text = ".5"
                    Case GarmentChartsUnitsMeasure.Metric
                        cboHeight.Text = "1"
                End Select
                ' The stored default is set directly rather than from the displayed text.
                udtText.TextHeight = 0.5
            End If

            txtRotation.Text = RAD2DEG(udtText.TextAngle).ToString

            If udtText.TextColor = Color.Empty Then
                udtText.TextColor = Color.Black
                cboColorEdit.Color = Color.Black
            Else
                cboColorEdit.Color = udtText.TextColor
            End If

            Dim i As Integer
            ' Ten label slots: a saved label wins, and only slot 0 falls back to the style number
            ' when its saved label is empty.
            For i = 0 To 9
                If gsPatternLabels(i) <> "" Then
                    txtLabel(i).Text = gsPatternLabels(i)
                ElseIf i = 0 Then
                    txtLabel(0).Text = udtStyle.StyleNum
                End If
            Next i

            lstPatterns.Items.Clear()
            For i = 0 To udtPatterns.NumPieces - 1
                lstPatterns.Items.Add(udtPatterns.PieceNames(i))
            Next i
            ' Nothing is selected at start, and because bIsLoading is still set,
            ' bPatternSelectedFlag stays False until the user changes the selection.
            lstPatterns.SelectedIndex = -1

            Me.WindowState = FormWindowState.Normal

            bIsLoading = False

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    Private Sub JustifyButtons_CheckedChanged(sender As Object, e As EventArgs) Handles optJustify2.Click, optJustify1.Click, _
        optJustify0.Click
        Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

        Try
            ' Tags 1, 2 and 3 map to left, right and centre, and the matching option is re-checked
            ' so the buttons act as one group; any other tag leaves iJustify unchanged.
            srcCtrl = CType(sender, CheckEdit)

            Select Case CInt(srcCtrl.Tag)
                Case 1
                    iJustify = Asc("L")
                    optJustify0.Checked = True
                Case 2
                    iJustify = Asc("R")
                    optJustify1.Checked = True
                Case 3
                    iJustify = Asc("C")
                    optJustify2.Checked = True
            End Select

            Exit Sub

        Catch ex As Exception
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    Private Sub cboColorEdit_EditValueChanged(sender As Object, e As EventArgs) Handles cboColorEdit.EditValueChanged
        If Not bIsLoading Then
            udtText.TextColor = cboColorEdit.Color
        End If
    End Sub

    Private Sub cmdApply_Click(sender As Object, e As EventArgs) Handles btnApply.ItemClick
        Dim i As Integer = 0
        Dim sProcName As String = ""


        Try
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' Reset so the count below reflects only this apply.
            giLabelCount = 0

            'Verify at least one pattern piece has been selected.
            If bPatternSelectedFlag = False Then
                sMsg = "Please select at least one pattern piece"
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Else
                ' ReDim with NumPieces gives indexes 0 to NumPieces, one more than the pieces:
                ' with 4 pieces, slots 0 to 3 are filled and slot 4 stays False.
                ReDim gbPatternSelected(udtPatterns.NumPieces)

                For i = 0 To udtPatterns.NumPieces - 1
                    gbPatternSelected(i) = lstPatterns.GetSelected(i)
                Next i
            End If

            ' Text style is sent to gActiveCAD before the labels are stored.
            Call NewTextProperties()

            For i = 0 To 9
                ' Every slot is cleared first so a box emptied by the user does not keep its
                ' earlier label; filled slots keep their position, so labels in boxes 0 and 5 give
                ' a count of 2 with slots 1 to 4 empty.
                gsPatternLabels(i) = ""
                If txtLabel(i).Text <> "" Then
                    giLabelCount = giLabelCount + 1
                    gsPatternLabels(i) = Trim(txtLabel(i).Text)
                End If
            Next i

            sMsg = "Pattern labels will be added during alteration."
            iResponse = CustomBox(sMsg, 1)

            ' Set only after everything above succeeds; an exception or a missing selection leaves
            ' it as it was.
            gbAddLabels = True

        Catch ex As Exception
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.ItemClick
        Dim i As Integer = 0

        sMsg = "Clear all pattern labels?"
        iResponse = CustomBox(sMsg, 2)

        ' Only a response of 2 clears the boxes; gsPatternLabels keeps its values until the next
        ' Apply.
        If iResponse = 2 Then
            For i = 0 To 9
                txtLabel(i).Text = ""
            Next i
        End If
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        ' Disposing closes the form without saving any label text that was not applied.
        Me.Dispose()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Standard units list 0.1 steps up to 3.0, metric lists 0.5 steps up to 7.5; the shown default
    ''' is then replaced by Load.
    ''' </summary>
    Private Sub FillHeightCombo()
        Dim dSize As Double = 0.0#

        cboHeight.Properties.Items.Clear()

        Select Case udtGlobal.iUnits
            Case GarmentChartsUnitsMeasure.Standard
                dSize = 0.1#
                Do
                    ' Rounding to one decimal hides the drift from adding 0.1 repeatedly, such as
                    ' 0.30000000000000004.
                    cboHeight.Properties.Items.Add(Math.Round(dSize, 1))
                    dSize = dSize + 0.1#
                Loop Until dSize > 3.0#
                cboHeight.Text = "0.5"
            Case GarmentChartsUnitsMeasure.Metric
                dSize = 0.5#
                Do
                    cboHeight.Properties.Items.Add(Math.Round(dSize, 1))
                    dSize = dSize + 0.5#
                Loop Until dSize > 7.5#
                cboHeight.Text = "1"
        End Select
    End Sub

    Private Sub FillFontCombo()

        cboFont.Properties.Items.Clear()

        ' Lists every font family installed on the machine.
        For Each font As FontFamily In FontFamily.Families
            cboFont.Properties.Items.Add(font.Name)
        Next
    End Sub

    Private Sub cboHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboHeight.SelectedIndexChanged
        If Not bIsLoading Then
            ' Divides by dUnits so udtText keeps the height in its stored scale, the inverse of
            ' the display in Load.
            udtText.TextHeight = CDbl(cboHeight.Text) / udtGlobal.dUnits
        End If
    End Sub

    Private Sub cboFont_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFont.SelectedIndexChanged
        If Not bIsLoading Then
            udtText.FontName = Trim(cboFont.Text)
        End If
    End Sub

    Private Sub NewTextProperties()

        udtText.TextColor = cboColorEdit.Color

        ' Blank height or rotation keeps the values already in udtText.
        If cboHeight.Text <> "" Then udtText.TextHeight = CDbl(cboHeight.Text) / udtGlobal.dUnits

        ' The typed angle in degrees is stored in radians, as the print settings keep it.
        If txtRotation.Text <> "" Then udtText.TextAngle = gActiveCAD.ToRadians(CDbl(txtRotation.Text))

        gActiveCAD.SetTextFont(-1, udtText.FontName)
        gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
        gActiveCAD.SetTextAngle(-1, udtText.TextAngle)
        gActiveCAD.SetColor(-1, udtText.TextColor)
        ' Labels always go on layer 15 with the justification chosen by the option buttons.
        gActiveCAD.SetLayer(-1, 15)
        gActiveCAD.SetTextJustification(-1, iJustify)
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Dim i As Integer = 0

        If Not bIsLoading Then
            For i = 0 To lstPatterns.Items.Count - 1
                ' Selects or deselects every piece in the list to match the check box.
                lstPatterns.SetSelected(i, chkSelectAll.Checked)
            Next i
        End If
    End Sub

    Private Sub chkPatternName_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPatternName.CheckedChanged
        If Not bIsLoading Then
            gbIncludePieceNames = chkPatternName.Checked
        End If
    End Sub

    Private Sub lstPatterns_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPatterns.SelectedIndexChanged
        If Not bIsLoading Then
            ' Any selection change counts, so the flag stays True even if the user later deselects
            ' all pieces.
            bPatternSelectedFlag = True
        End If
    End Sub

    Private Sub chkClientName_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkClientName.CheckedChanged
        If Not bIsLoading Then
            gbClientNameFlag = chkClientName.Checked
        End If
    End Sub

    Private Sub chkDefault_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDefault.CheckedChanged
        ' Only checking the box saves defaults; unchecking does nothing.
        Const GO_ON As Boolean = True

        If Not bIsLoading Then
            Select Case chkDefault.Checked
                Case GO_ON

                    'Ensure required fields are completed.
                    If cboHeight.Text = "" Then cboHeight.Text = "0.5"
                    If txtRotation.Text = "" Then txtRotation.Text = "0"
                    If cboFont.Text = "" Then cboFont.Text = "Arial"

                    ' Colour and font are stored before the numeric check, so they are kept even
                    ' when the check then exits.
                    udtText.TextColor = cboColorEdit.Color
                    udtText.FontName = cboFont.Text
                    If Not IsNumeric(cboHeight.Text) OrElse Not IsNumeric(txtRotation.Text) Then
                        sMsg = "Please enter numeric values for height and rotation"
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If

                    udtText.TextHeight = CDbl(cboHeight.Text) / udtGlobal.dUnits
                    udtText.TextAngle = gActiveCAD.ToRadians(CDbl(txtRotation.Text))

                    ' Runs only after height and angle have been validated and stored.
                    Call UpdateMTFSettings()

                Case Else
                    Exit Sub
            End Select
        End If
    End Sub
End Class
