' Lets the user create, open, update and delete named size ranges of up to 20 sizes, each with a
' color, for the chosen body type. The shared udtSizeRange record links the list, the controls and
' the record routines. A list click stores the range name, LoadSizeRangeRecord runs, and the form
' copies the record's name, base size, count, sizes and colors into the txtSize and cboColor
' arrays. Save runs the other way: AddRange validates the controls, copies them into udtSizeRange,
' and either updates or inserts the record. Form-level flags keep the order: no saving before a
' body type is set, and no event handling during Load.
Imports DevExpress.XtraEditors

Public Class frmSizeRanges
    ''' <summary>
    ''' Holds the option control whose Click last changed the body type, so its Tag can be read.
    ''' </summary>
    Dim srcChkEdit As CheckEdit
    ''' <summary>
    ''' True only while Load runs, so the list Click and txtNumSizes Leave handlers ignore events
    ''' raised by setup.
    ''' </summary>
    Dim bIsLoading As Boolean = False

    Dim sMsg As String = ""
    ''' <summary>
    ''' Holds CustomBox's return value; with style 2, the handlers treat a result of 2 as the user
    ''' confirming.
    ''' </summary>
    Dim iResponse As Integer = 0

    ''' <summary>
    ''' Save is refused until this is set, either by Load finding a stored body type of 0, 1 or 2 or
    ''' by a click on an option; any other stored value leaves it false and the list empty.
    ''' </summary>
    Dim bBodyTypeClickedFlag As Boolean = False
    ''' <summary>
    ''' Set once a range has been shown in the controls, and cleared by New and Delete.
    ''' </summary>
    Dim bUpdateFlag As Boolean = False
    ''' <summary>
    ''' Set by a list click that yields a non-empty name; Open then re-reads the selected item and
    ''' clears it afterwards.
    ''' </summary>
    Dim bRangeSelected As Boolean = False

    Private Sub frmSizeRanges_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' The Metropolis skin enlarges the form by 40 pixels in height and 25 in width; other
            ' skins keep the designed size.
            Select Case udtGlobal.SkinName
                Case "Metropolis"
                    Me.Height += 40
                    Me.Width += 25
                Case Else
            End Select

            ' Must run before any code indexes txtSize or cboColor, including the color loop below
            ' and every handler.
            LoadSizeRangeControlArrays()

            Select Case udtGlobal.BodyType
                Case 0
                    optBodyType0.Checked = True
                    bBodyTypeClickedFlag = True
                Case 1
                    optBodyType1.Checked = True
                    bBodyTypeClickedFlag = True
                Case 2
                    optBodyType2.Checked = True
                    bBodyTypeClickedFlag = True
            End Select

            udtShow.ShowBodyType = udtGlobal.BodyType

            ' The list is filled only when a valid body type was found; the selection is then
            ' cleared so the user must pick a range.
            If bBodyTypeClickedFlag Then
                LoadSizeRangesListBox()
                lstSizeRanges.SelectedIndex = -1
            End If

            For i = 0 To 19
                cboColor(i).EditValue = Color.Black
            Next

            txtSizeRangeName.Focus()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            ' Runs even when setup throws, so the event handlers are never left disabled.
            bIsLoading = False
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.ItemClick
        ' In evaluation mode, Save stops before any validation.
        If gbRetailMode = False Then
            sMsg = "This program is running in evaluation mode.  This feature has been disabled."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        ' Make sure the size range name contains only legal characters.
        If CheckForInvalidText(txtSizeRangeName.Text) Then
            sMsg = "Size range names can contain only letters, numbers, and underscores and must start with a letter."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        ' Make sure the first character is a letter.
        If CheckFirstLetterInTableName(txtSizeRangeName.Text) Then
            sMsg = "Size range names can contain only letters, numbers, and underscores and must start with a letter."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        ' AddRange does the remaining validation and the write.
        If bBodyTypeClickedFlag Then
            AddRange()
        Else
            sMsg = "Please select the body type."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.ItemClick
        Try
            ' Get the size range name.
            If bRangeSelected = True Then
                udtSizeRange.SizeRangeName = If(lstSizeRanges.SelectedItem Is Nothing, "", lstSizeRanges.SelectedItem.ToString())
            End If

            If udtSizeRange.SizeRangeName = "" Then
                sMsg = "Please select a size range to open."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' Clear out the data.
            For i = 0 To 19
                txtSize(i).Text = ""
                txtSize(i).Enabled = False
                cboColor(i).EditValue = Color.Black
                cboColor(i).Enabled = False
            Next

            LoadSizeRangeRecord()

            txtSizeRangeName.Text = udtSizeRange.SizeRangeName
            txtBaseSize.Text = udtSizeRange.BaseSizeName
            txtNumSizes.Text = udtSizeRange.SizeCount.ToString

            ' Populate the size data.
            For i = 0 To udtSizeRange.SizeCount - 1
                txtSize(i).Text = udtSizeRange.Sizes(i)
                txtSize(i).Enabled = True
                cboColor(i).EditValue = udtSizeRange.Colors(i)
                cboColor(i).Enabled = True
            Next

            bUpdateFlag = True
            bRangeSelected = False

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.ItemClick
        Try
            sMsg = "Clear the size range?"
            iResponse = CustomBox(sMsg, 2)

            ' Only a confirming response of 2 clears anything; any other answer leaves the form as
            ' it is.
            Select Case iResponse
                Case 2
                    ' Clear all the data.
                    ReDim udtSizeRange.Sizes(20)
                    ReDim udtSizeRange.Colors(20)
                    For i = 0 To 19
                        txtSize(i).Text = ""
                        txtSize(i).Enabled = False
                        cboColor(i).EditValue = Color.Black
                        cboColor(i).Enabled = False
                        udtSizeRange.Colors(i) = Color.Black
                    Next

                    txtSizeRangeName.Text = ""
                    txtBaseSize.Text = ""
                    txtNumSizes.Text = ""
                    udtSizeRange.SizeRangeName = ""
                    udtSizeRange.BaseSizeName = ""
                    ' -1 marks that no base size index has been chosen.
                    udtSizeRange.iBaseSize = -1
                    udtSizeRange.SizeCount = 0

                    lstSizeRanges.SelectedIndex = -1

                    bUpdateFlag = False
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick
        Try
            ' When no name is held, the list's current text is used as the range to delete.
            If udtSizeRange.SizeRangeName = "" Then
                udtSizeRange.SizeRangeName = lstSizeRanges.Text
            End If

            sMsg = "This command CANNOT be undone.  Delete the size range " & udtSizeRange.SizeRangeName & "?"
            iResponse = CustomBox(sMsg, 2)

            If iResponse = 2 Then
                DeleteSizeRange()

                ' Clear out all the data.
                For i = 0 To udtSizeRange.SizeCount - 1
                    txtSize(i).Text = ""
                    txtSize(i).Enabled = False
                    udtSizeRange.Sizes(i) = "0"
                    cboColor(i).EditValue = Color.Black
                    cboColor(i).Enabled = False
                    udtSizeRange.Colors(i) = Color.Black
                Next

                txtSizeRangeName.Text = ""
                txtBaseSize.Text = ""
                txtNumSizes.Text = ""
                udtSizeRange.SizeRangeName = ""
                udtSizeRange.BaseSizeName = ""
                udtSizeRange.iBaseSize = -1
                udtSizeRange.SizeCount = 0

                lstSizeRanges.SelectedIndex = -1

                bUpdateFlag = False
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        Call frmHelp.Show()
    End Sub

    Private Sub btnDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick
        ' The form is disposed before gsFormFlag names the welcome form and ShowForm is called.
        Call Dispose()

        gsFormFlag = "frmWelcome"
        Call ShowForm()
    End Sub

    Private Sub lstSizeRanges_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSizeRanges.Click
        Try
            ' If SelectedItem is Nothing, ToString throws, and the error is logged without a
            ' dialog.
            If Not bIsLoading Then
                udtSizeRange.SizeRangeName = lstSizeRanges.SelectedItem.ToString()
                If udtSizeRange.SizeRangeName <> "" Then
                    bRangeSelected = True
                End If
            End If
        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub lstSizeRanges_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSizeRanges.DoubleClick
        Try
            ' Get the size range name.
            udtSizeRange.SizeRangeName = lstSizeRanges.SelectedItem.ToString()
            If udtSizeRange.SizeRangeName <> "" Then
                bRangeSelected = True
            End If

            ' Clear out the data.
            For i = 0 To 19
                txtSize(i).Text = ""
                txtSize(i).Enabled = False
                cboColor(i).EditValue = Color.Black
                cboColor(i).Enabled = False
            Next

            LoadSizeRangeRecord()

            txtSizeRangeName.Text = udtSizeRange.SizeRangeName
            txtBaseSize.Text = udtSizeRange.BaseSizeName
            txtNumSizes.Text = udtSizeRange.SizeCount.ToString

            ' Populate the size data.
            For i = 0 To udtSizeRange.SizeCount - 1
                txtSize(i).Text = udtSizeRange.Sizes(i)
                txtSize(i).Enabled = True
                cboColor(i).EditValue = udtSizeRange.Colors(i)
                cboColor(i).Enabled = True
            Next

            bUpdateFlag = True
        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub 'lstSizeRanges_DoubleClick

    Private Sub txtNumSizes_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumSizes.Leave
        If Not bIsLoading Then
            Try
                ' Disable all the size text and color boxes.
                For i = 0 To 19
                    txtSize(i).Enabled = False
                    cboColor(i).Enabled = False
                Next

                If txtNumSizes.Text <> "" Then
                    ' Text that is not numeric makes CInt throw, and GeneralError reports it; a
                    ' count over 20 is refused before SizeCount changes, so every box stays
                    ' disabled.
                    If CInt(txtNumSizes.Text) > 20 Then
                        sMsg = "Size ranges cannot have more than 20 sizes."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    udtSizeRange.SizeCount = CInt(txtNumSizes.Text)
                Else
                    sMsg = "Please enter the number of sizes."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

                ' Enable the appropriate size text and color boxes.
                For i = 0 To udtSizeRange.SizeCount - 1
                    txtSize(i).Enabled = True
                    cboColor(i).Enabled = True
                Next
            Catch ex As Exception
                GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Validates in a fixed order: base size characters, range name, base size, count, size
    ''' characters, then base size membership. It then copies the controls into udtSizeRange and
    ''' writes the record; any failed check shows a message and stops before anything is saved.
    ''' </summary>
    Private Sub AddRange()
        Dim bFound As Boolean
        Try
            ' Check the base size name to make sure it contains only legal characters.
            If CheckForInvalidText(txtBaseSize.Text) Then
                sMsg = "Base size names can contain only letters, numbers, and underscores."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' Check the range name.
            If txtSizeRangeName.Text = "" Then
                sMsg = "Please enter a size range name."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Else
                ' The stored name is trimmed, while the character checks in Save ran on the
                ' untrimmed text.
                udtSizeRange.SizeRangeName = Trim(txtSizeRangeName.Text)
            End If

            ' Check the base size name.
            If txtBaseSize.Text = "" Then
                sMsg = "Please enter a base size."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Else
                udtSizeRange.BaseSizeName = txtBaseSize.Text
            End If

            ' Check the number of sizes.
            If txtNumSizes.Text = "" Then
                sMsg = "Please enter the number of size in the range."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Else
                ' The 20 limit is checked again here because txtNumSizes Leave shows its message
                ' but leaves an oversized value in the box.
                If CInt(txtNumSizes.Text) > 20 Then
                    sMsg = "Size ranges cannot have more than 20 sizes."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

                udtSizeRange.SizeCount = CInt(txtNumSizes.Text)

                ' Together with the check above, this limits a range to 2 to 20 sizes.
                If udtSizeRange.SizeCount < 2 Then
                    sMsg = "Please enter at least two sizes."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

            End If

            ' Check the size names to make sure they contain only legal characters.
            For i = 0 To udtSizeRange.SizeCount - 1
                If CheckForInvalidText(txtSize(i).Text) Then
                    sMsg = "Size names can contain only letters, numbers, and underscores."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
            Next

            ' Make sure the base size name matches one of the sizes in the range.
            For i = 0 To udtSizeRange.SizeCount - 1
                If udtSizeRange.BaseSizeName = txtSize(i).Text Then
                    udtSizeRange.iBaseSize = i
                    bFound = True
                End If
            Next

            ' If a base size match wasn't found, display a message.
            If Not bFound Then
                sMsg = "Base size must match one of the sizes in the range.  Please re-enter."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' Load in the size and color arrays.
            ReDim udtSizeRange.Sizes(0 To udtSizeRange.SizeCount)
            ReDim udtSizeRange.Colors(0 To udtSizeRange.SizeCount)

            For i = 0 To udtSizeRange.SizeCount - 1
                udtSizeRange.Sizes(i) = txtSize(i).Text
                udtSizeRange.Colors(i) = cboColor(i).EditValue
            Next

            ' Check for the size range.
            If CheckForSizeRangeName() Then
                ' The size range already exists.  Update the record.
                UpdateSizeRangeRecord()
            Else
                ' The size range does not exist.  Add a new record.
                SaveSizeRangeRecord()
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all three body type options; the clicked control's Tag, converted to
    ''' Integer, becomes udtGlobal.BodyType.
    ''' </summary>
    Private Sub optBodyType0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBodyType2.Click, optBodyType1.Click, optBodyType0.Click
        Try
            srcChkEdit = sender
            If (Not (srcChkEdit) Is Nothing) Then
                udtGlobal.BodyType = CType(srcChkEdit.Tag, Integer)
            End If
            ' A click sets the flag even when sender is not a CheckEdit, because the Nothing check
            ' covers only the BodyType assignment.
            bBodyTypeClickedFlag = True

            ' Disable all the size text and color boxes.
            For i = 0 To udtSizeRange.SizeCount - 1
                txtSize(i).Text = ""
                txtSize(i).Enabled = False
                udtSizeRange.Sizes(i) = ""
                cboColor(i).EditValue = Color.Black
                cboColor(i).Enabled = False
                udtSizeRange.Colors(i) = Color.Black
            Next

            udtSizeRange.SizeCount = 0
            txtSizeRangeName.Text = ""
            txtBaseSize.Text = ""
            txtNumSizes.Text = ""

            ' Reloads the list for the new body type and clears its selection.
            LoadSizeRangesListBox()
            lstSizeRanges.SelectedIndex = -1
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
End Class
