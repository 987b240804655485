' Edits a named palette of up to ten colors, where each row has a color editor, a code box and a
' name box, all mirrored in the shared udtColor record. Load builds the control arrays and the
' palette list. Selecting or double-clicking a list entry, or pressing Open, sets udtColor.Name
' and loads that record into the rows. Save validates the rows and then updates or inserts the
' record. Done passes the palette to the styles form chosen by giStylesFormFlag, while Cancel just
' closes.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Public Class frmColors
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Holds the editor that raised the last color change; its Tag gives the row index used into
    ''' udtColor.Color and cboColor.
    ''' </summary>
    Dim srcColorEdit As DevExpress.XtraEditors.ColorEdit
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' Stays True until Load finishes so the edit and leave handlers ignore events raised while the
    ''' controls are being set up.
    ''' </summary>
    Dim bIsLoading As Boolean = True

    Private Sub frmColors_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        bIsLoading = True

        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        ' bIsLoading is cleared only after both calls return, so change events fired while they
        ' fill the controls do not write into udtColor.
        Call LoadColorArrays()
        Call LoadColorsListBox()
        bIsLoading = False
    End Sub

    ''' <summary>
    ''' One handler serves all ten editors. It reads the color back through cboColor(Tag) rather
    ''' than the sender, so each editor's Tag must equal its position in cboColor; for example
    ''' cboColor3 with Tag 3 writes udtColor.Color(3).
    ''' </summary>
    Private Sub cboColor0_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboColor0.EditValueChanged, cboColor1.EditValueChanged, cboColor2.EditValueChanged, cboColor3.EditValueChanged, cboColor4.EditValueChanged, cboColor5.EditValueChanged, cboColor6.EditValueChanged, cboColor7.EditValueChanged, cboColor8.EditValueChanged, cboColor9.EditValueChanged
        If bIsLoading = True Then Exit Sub

        srcColorEdit = CType(sender, DevExpress.XtraEditors.ColorEdit)

        If srcColorEdit IsNot Nothing Then udtColor.Color(CInt(srcColorEdit.Tag)) = cboColor(CInt(srcColorEdit.Tag)).Color

    End Sub

    ''' <summary>
    ''' Empty text is left alone. Any other value outside 1–10 clears the box and sets NumColors to
    ''' 0 without changing which rows are enabled.
    ''' </summary>
    Private Sub txtNumColors_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumColors.Leave
        If bIsLoading = True Then Exit Sub
        If txtNumColors.Text = vbNullString Then
        Else
            ' OrElse stops before CInt when the text is not numeric, so CInt never sees text like
            ' "abc".
            If Not IsNumeric(txtNumColors.Text) OrElse (CInt(txtNumColors.Text) < 1 Or CInt(txtNumColors.Text) > 10) Then
                sMsg = "Please enter a number between 1 and 10."
                iResponse = CustomBox(sMsg, 1)
                txtNumColors.Text = ""
                udtColor.NumColors = 0

                Exit Sub
            End If

            udtColor.NumColors = CInt(txtNumColors.Text)
            Dim i As Integer

            ' Enables the first NumColors rows and disables the rest. For example, 3 enables rows
            ' 0–2 and disables 3–9, and the text in disabled rows is kept.
            For i = 0 To 9
                cboColor(i).Enabled = (i < udtColor.NumColors)
                txtColorCodes(i).Enabled = (i < udtColor.NumColors)
                txtColorNames(i).Enabled = (i < udtColor.NumColors)
            Next
        End If

    End Sub

    Private Sub btnNew_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.ItemClick
        sMsg = "This command cannot be undone.  Clear colors?"
        iResponse = CustomBox(sMsg, 2)
        ' The clear goes ahead only when CustomBox returns 2 for the confirmation prompt.
        If iResponse = 2 Then
            txtName.Text = ""
            txtNumColors.Text = ""

            ' Transparent marks a row with no chosen color, which Save later rejects.
            For i As Integer = 0 To 9
                cboColor(i).Enabled = False
                cboColor(i).EditValue = Color.Transparent
                udtColor.Color(i) = Nothing
                txtColorCodes(i).Enabled = False
                txtColorCodes(i).Text = ""
                udtColor.ColorCode(i) = ""
                txtColorNames(i).Enabled = False
                txtColorNames(i).Text = ""
                udtColor.ColorName(i) = ""
            Next i

            udtColor.Name = ""
            udtColor.NumColors = 0
        Else
            Exit Sub
        End If
    End Sub

    Private Sub btnOpen_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.ItemClick
        ' Name is set by selecting a list entry, so Open without a selection stops here.
        If udtColor.Name = vbNullString Then
            sMsg = "Please select the color palette to open."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        ' Every row is reset first so rows beyond the loaded NumColors do not keep values from the
        ' previous palette.
        For i As Integer = 0 To 9
            cboColor(i).Enabled = False
            cboColor(i).EditValue = Color.Transparent
            udtColor.Color(i) = Nothing
            txtColorCodes(i).Enabled = False
            txtColorCodes(i).Text = ""
            udtColor.ColorCode(i) = ""
            txtColorNames(i).Enabled = False
            txtColorNames(i).Text = ""
            udtColor.ColorName(i) = ""
        Next i

        ' LoadColorRecord fills udtColor for the current Name, and only its first NumColors rows
        ' are copied back to the controls.
        Call LoadColorRecord()

        txtName.Text = udtColor.Name
        txtNumColors.Text = udtColor.NumColors.ToString

        For i As Integer = 0 To udtColor.NumColors - 1
            cboColor(i).Color = udtColor.Color(i)
            cboColor(i).Enabled = True
            txtColorCodes(i).Text = udtColor.ColorCode(i)
            txtColorCodes(i).Enabled = True
            txtColorNames(i).Text = udtColor.ColorName(i)
            txtColorNames(i).Enabled = True
        Next


    End Sub

    Private Sub btnSave_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.ItemClick
        ' The checks run in order: name, count, colors, codes, then names. Codes and names are
        ' written into udtColor as they pass, so a later failure leaves the earlier rows already
        ' updated.
        If txtName.Text = vbNullString Then
            sMsg = "Please enter a name for the color palette."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        ElseIf txtNumColors.Text = vbNullString Then
            sMsg = "Please enter the number of colors for the palette."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        Dim i As Integer

        For i = 0 To udtColor.NumColors - 1
            ' Transparent is the reset value, so any enabled row still at it counts as unchosen.
            If cboColor(i).Color = Color.Transparent Then
                sMsg = "Please select the colors for the palette."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
        Next

        For i = 0 To udtColor.NumColors - 1
            If txtColorCodes(i).Text = vbNullString Then
                sMsg = "Please enter the color code for each color."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Else
                udtColor.ColorCode(i) = txtColorCodes(i).Text
            End If
        Next

        For i = 0 To udtColor.NumColors - 1
            If txtColorNames(i).Text = vbNullString Then
                sMsg = "Please enter the color name for each color."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Else
                udtColor.ColorName(i) = txtColorNames(i).Text
            End If
        Next

        ' The name is stored only after every row passes.
        udtColor.Name = txtName.Text

        ' An existing name is updated in place; otherwise a new record is saved.
        If CheckForColorName() = True Then
            Call UpdateColorRecord()
        Else
            Call SaveColorRecord()
        End If


    End Sub

    Private Sub btnDelete_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick
        ' Nothing happens without a selected palette name or without confirmation (response 2).
        If udtColor.Name <> vbNullString Then
            sMsg = "This command cannot be undone. Delete color palette " & udtColor.Name & "?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 2 Then
                Call DeleteColorPalette()
            End If

        End If
    End Sub

    Private Sub btnHelp_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnDone_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick
        Dim sColors As String = ""

        ' The form is disposed first, and the rest of the handler still runs to pass the palette
        ' back.
        Dispose()

        ' All ten swatches go white so slots past the new NumColors do not show an older palette.
        For i As Integer = 0 To 9
            picColors(i).BackColor = Color.White
        Next i

        ' Flag 0 targets text styles and 2 targets material styles, and any other value only
        ' resets the swatches. The list string joins code and name per color, e.g. codes R1, B2
        ' with names Red, Blue give "R1-Red;B2-Blue;".
        Select Case giStylesFormFlag
            Case 0  ' Text Styles
                If udtColor.Name <> vbNullString Then
                    udtStyle.ColorPaletteName = udtColor.Name
                End If

                If udtColor.NumColors > 0 Then
                    For i As Integer = 0 To udtColor.NumColors - 1
                        picColors(i).BackColor = udtColor.Color(i)
                        sColors = sColors & udtColor.ColorCode(i) & "-" & udtColor.ColorName(i) & ";"
                    Next i
                    txtColors.Text = sColors
                End If
            Case 2  ' Materials Styles
                If udtColor.Name <> vbNullString Then
                    udtMaterial.ColorName = udtColor.Name
                End If

                If udtColor.NumColors > 0 Then
                    For i As Integer = 0 To udtColor.NumColors - 1
                        picColors(i).BackColor = udtColor.Color(i)
                        sColors = sColors & udtColor.ColorCode(i) & "-" & udtColor.ColorName(i) & ";"
                    Next i
                    txtColors.Text = sColors
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Same reset-and-load steps as Open, but the name comes straight from the clicked list text.
    ''' </summary>
    Private Sub lstPalettes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPalettes.DoubleClick
        udtColor.Name = lstPalettes.Text

        For i As Integer = 0 To 9
            cboColor(i).Enabled = False
            cboColor(i).EditValue = Color.Transparent
            udtColor.Color(i) = Nothing
            txtColorCodes(i).Enabled = False
            txtColorCodes(i).Text = ""
            udtColor.ColorCode(i) = ""
            txtColorNames(i).Enabled = False
            txtColorNames(i).Text = ""
            udtColor.ColorName(i) = ""
        Next i

        Call LoadColorRecord()

        txtName.Text = udtColor.Name
        txtNumColors.Text = udtColor.NumColors.ToString

        For i As Integer = 0 To udtColor.NumColors - 1
            cboColor(i).Color = udtColor.Color(i)
            cboColor(i).Enabled = True
            txtColorCodes(i).Text = udtColor.ColorCode(i)
            txtColorCodes(i).Enabled = True
            txtColorNames(i).Text = udtColor.ColorName(i)
            txtColorNames(i).Enabled = True
        Next

    End Sub

    Private Sub lstPalettes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPalettes.SelectedIndexChanged
        ' A single click only records the name, and Open or Delete then act on it.
        udtColor.Name = lstPalettes.Text
    End Sub

    Private Sub btnCancel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCancel.ItemClick
        ' Closes without passing anything back, though color picks made here were already written
        ' into udtColor by the edit handler.
        Dispose()
    End Sub
End Class
