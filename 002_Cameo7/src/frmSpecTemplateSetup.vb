''' <summary>
''' Lets the user choose, name or delete a spec template before opening the template editor. Load
''' fills the template list and resets the shared udtSpecTemplate record. Picking a list item copies
''' its text into the name box. Next checks the name, asks whether to edit an existing template or
''' open a blank form, and copies the selected list items into udtSpecTemplate.Templates. It then
''' disposes this form and shows frmSpecTemplate inside frmMain. Delete removes the named template
''' after confirmation and reloads the list.
''' </summary>
Public Class frmSpecTemplateSetup
    ''' <summary>
    ''' Set while Load fills the list and clears its selection, so lstTemplates_SelectedIndexChanged
    ''' does nothing and the name box stays empty.
    ''' </summary>
    Dim bIsLoading As Boolean = False
    Dim sMsg As String = ""
    ''' <summary>
    ''' Holds the CustomBox result. For two-button prompts the code treats 2 as yes and 1 as no.
    ''' </summary>
    Dim iResponse As Integer = 0
    Private Sub frmTemplateSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            LoadTemplateSetupControlArrays()
            LoadSpecTemplatesListBox()
            lstTemplates.SelectedIndex = -1
            ' Clears any earlier selection. Templates is redimensioned to one empty slot (index 0)
            ' so the array exists even when nothing is selected.
            udtSpecTemplate.Count = 0
            Dim iNumTemplates As Integer = 0
            ReDim udtSpecTemplate.Templates(iNumTemplates)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            bIsLoading = False

        End Try
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.ItemClick
        Me.Dispose()
        frmSpecSetup.MdiParent = frmMain
        frmSpecSetup.Show()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.ItemClick
        ' The name comes from the text box, not the list, so a typed name can be deleted without
        ' selecting it.
        udtSpecTemplate.Name = txtTemplateName.Text
        If udtSpecTemplate.Name = "" Then
            sMsg = "Please select a template to delete."
            iResponse = CustomBox(sMsg, 1)
            GoTo SkipDel
        Else
            sMsg = "This command cannot be undone.  Press YES to delete the template.  Press NO to cancel deletion."
            iResponse = CustomBox(sMsg, 2)
        End If
        ' Only a yes answer deletes. The master-table entry goes first, then the template, and
        ' then the list is reloaded so the deleted name disappears.
        Select Case iResponse
            Case 1
            Case 2
                DeleteSpecTemplateInMasterTable()
                DeleteSpecTemplate()
                LoadSpecTemplatesListBox()
                udtSpecTemplate.Name = ""
        End Select
SkipDel:
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.ItemClick
        Dim i As Integer = 0
        Try
            ' Reset on every click so that only a confirmed edit of an existing name sets it.
            udtSpecTemplate.EditFlag = False
            If txtTemplateName.Text = "" Then
                sMsg = "Please enter a template name."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            ' The name must pass both checks. Either failure shows the same message and stops.
            If CheckForInvalidTableName(txtTemplateName.Text) = True Then
                sMsg = "Template names can contain only letters, numbers, and underscores and must start with a letter."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            If CheckFirstLetterInTableName(txtTemplateName.Text) = True Then
                sMsg = "Template names can contain only letters, numbers, and underscores and must start with a letter."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            udtSpecTemplate.Name = txtTemplateName.Text
            If CheckForSpecTemplateName() = True Then
                sMsg = "Template " & udtSpecTemplate.Name & " already exists.  Edit existing template?"
                iResponse = CustomBox(sMsg, 2)
                If iResponse = 2 Then
                    udtSpecTemplate.EditFlag = True
                Else
                    Exit Sub
                End If
            End If
            udtSpecTemplate.Count = lstTemplates.SelectedItems.Count
            ' With nothing selected and a new name, a blank form is offered. An existing name
            ' being edited with nothing selected skips this and opens with Count 0.
            If udtSpecTemplate.Count = 0 And udtSpecTemplate.EditFlag = False Then
                sMsg = "Open a blank template form?"
                iResponse = CustomBox(sMsg, 2)
                If iResponse = 1 Then
                    Exit Sub
                Else
                    GoTo OpenNewTemplate
                End If
            ElseIf udtSpecTemplate.Count > 0 Then
                ' ReDim with Count gives Count+1 slots. For example, 2 selected items fill indices
                ' 0 and 1 and leave index 2 empty.
                ReDim udtSpecTemplate.Templates(udtSpecTemplate.Count)
                For i = 0 To udtSpecTemplate.Count - 1
                    udtSpecTemplate.Templates(i) = lstTemplates.SelectedItems(i).ToString
                Next
            End If
OpenNewTemplate:
            Me.Dispose()
            frmSpecTemplate.MdiParent = frmMain
            frmSpecTemplate.Show()
            Exit Sub
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Private Sub lstTemplates_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstTemplates.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        ' Text is empty when nothing is selected, which avoids calling ToString on a missing
        ' SelectedItem.
        If lstTemplates.Text = "" Then
            Exit Sub
        Else
            txtTemplateName.Text = lstTemplates.SelectedItem.ToString
        End If
    End Sub
End Class
