' Manages a grade rule table from this form: it creates, copies, deletes and opens the table, with
' the shared udtRuleTable record holding the table being worked on. The Load handler resets that
' record and the controls. The body type buttons clear everything table-specific and reload the
' table list and the size range combo. A click on the tree only stores the chosen table name,
' which the delete and Next commands then read. Save checks the name and then runs
' AddCALRAFENTable. Next opens the grid form only once the name exists in the database. The
' bIsLoading flag makes tree clicks be ignored during setup.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors

Partial Public Class frmCreateCALRAFENTable
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmCreateCALRAFENTable_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'this flag is used to interrupt events that get fired when values are changed programatically.
        Try
            ' Set before any control is touched so tvTables_NodeMouseClick ignores clicks during
            ' setup; the Finally block clears it even when setup throws.
            bIsLoading = True

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            gsFormFlag = "frmCreateCALRAFENTable"


            ' ReDim with 7 gives eight elements, indices 0 to 7, while the dart loops in this
            ' class use only indices 0 to 6.
            ReDim udtRuleTable.DartTypes(7)
            udtRuleTable.TableName = ""
            udtRuleTable.GradeMethod = 2
            ' Matches optFraction0, checked on the next line; the optFraction handler maps tags 0,
            ' 1 and 2 to 16, 32 and 64.
            udtRuleTable.GradeUnits = 16
            optFraction0.Checked = True

            'loads control arrays
            LoadCreateCALRAFENTableControlArrays()

            'if a body type has already been selected, retrieve it from the global record and set the appropriate radio button on.
            If udtGlobal.BodyType <> -1 Then
                ' BodyTypeBtns is indexed by the stored body type, so the control arrays must be
                ' loaded before this line; -1 is the value tested here for no body type chosen
                ' yet.
                BodyTypeBtns(udtGlobal.BodyType).Checked = True
                bBodyTypeClickedFlag = True
            End If

            'if the body type has been selected, load the grade rule table list box
            If bBodyTypeClickedFlag = True Then
                ' Both lists depend on the body type, so they are only filled once one is known;
                ' otherwise the body type click fills them later.
                LoadCALRAFENRuleTablesListBox()
                LoadSizeRangesComboBox()
            End If

            ' The units group is hidden when iUnits equals 1.
            If udtGlobal.iUnits = 1 Then
                grpUnits.Visible = False
            End If

            'add items to table type combo box
            cboTableType.Properties.Items.Add("Torso")
            cboTableType.Properties.Items.Add("Dress")
            cboTableType.Properties.Items.Add("Jumpsuit")
            cboTableType.Properties.Items.Add("Skirt")
            cboTableType.Properties.Items.Add("Pants")
            cboTableType.Properties.Items.Add("Leotard")


            ' Runs after the combo items are added, so the form starts from a cleared table.
            ClearTable()

            txtTableName.Focus()
        Catch ex As Exception
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)
        Finally
            bIsLoading = False
        End Try

    End Sub

    ''' <summary>
    ''' The checks run in this order: retail mode, non-empty name, and a table type when
    ''' giRuleTableType is 1. If the name already exists and the user confirms, UpdateGradeRuleTable
    ''' runs and the create branch is skipped, because bTableExistsFlag is then True. Otherwise,
    ''' after confirmation, a new table is built from the size range, the dart boxes and the
    ''' increment combos.
    ''' </summary>
    Private Sub AddCALRAFENTable()


        Dim i As Integer
        Dim bTableExistsFlag As Boolean

        Try

            'don't allow add if program is still in evaluation mode
            If gbRetailMode = False Then
                sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If txtTableName.Text = "" Then
                sMsg = "Please enter a name for this grade rule table."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            udtRuleTable.TableName = Trim(txtTableName.Text)

            'check to see that table type is selected if in create by table type mode
            If giRuleTableType = 1 And udtRuleTable.TableType = "" Then
                sMsg = "Please select a table type."
                iResponse = CustomBox(sMsg, 1)

                Exit Sub
            End If

            udtRuleTable.GradeMethod = 2


            'check to see if the grade rule table already exists.  If it does, ask if they want to edit it.
            If CheckForRuleTableName() Then
                bTableExistsFlag = True
                sMsg = "Edit grade rule table " + udtRuleTable.TableName + "?"
                iResponse = CustomBox(sMsg, 2)
                ' With style 2, CustomBox returns 1 for No; every other response is handled as Yes
                ' here.
                If iResponse = 1 Then 'No
                    Exit Sub
                Else
                    UpdateGradeRuleTable()

                End If
            End If


            'if user wants to continue, put in new table name
            If bTableExistsFlag = False Then
                sMsg = "Create new grade rule table " + udtRuleTable.TableName + "?"
                iResponse = CustomBox(sMsg, 2)
                If iResponse = 1 Then 'No
                    Exit Sub
                Else
                    Cursor = Cursors.WaitCursor
                    ' When a table was already loaded, nothing is written, yet Next is still
                    ' enabled below.
                    If Not bTableLoadedFlag Then

                        'load darts based on check box values
                        For i = 0 To 6
                            ' The seven dart check boxes map one to one onto DartTypes 0 to 6.
                            udtRuleTable.DartTypes(i) = chkDarts(i).Checked
                        Next i


                        udtRuleTable.SizeCount = udtSizeRange.SizeCount
                        udtRuleTable.BaseSizeName = udtSizeRange.BaseSizeName

                        ' Sizes gets SizeCount + 1 slots, but only 0 to SizeCount - 1 are filled.
                        ' gdSizeIncrements gets SizeCount slots and is filled for the SizeCount -
                        ' 1 gaps between adjacent sizes. For example, with five sizes, Sizes has
                        ' indices 0 to 5 and increments 0 to 3 are set from cboInc(0) to
                        ' cboInc(3).
                        ReDim udtRuleTable.Sizes(udtRuleTable.SizeCount)

                        ReDim gdSizeIncrements(udtRuleTable.SizeCount - 1)

                        For i = 0 To udtRuleTable.SizeCount - 1
                            udtRuleTable.Sizes(i) = udtSizeRange.Sizes(i).ToString
                        Next i

                        ' The base size index is the text box whose text equals BaseSizeName; if
                        ' several match, the last one wins, and if none match, iBaseSize keeps its
                        ' earlier value.
                        For i = 0 To udtRuleTable.SizeCount - 1
                            If txtSize(i).Text = udtRuleTable.BaseSizeName Then
                                udtRuleTable.iBaseSize = i
                            End If
                        Next i

                        'load array with increments
                        For i = 0 To udtRuleTable.SizeCount - 2
                            ' Each increment is divided by dUnits and rounded to RoundUnits
                            ' places: text 1.27 with dUnits 2.54 and RoundUnits 4 gives 0.5. Empty
                            ' or non-numeric text makes CDbl throw, which lands in the Catch
                            ' block.
                            gdSizeIncrements(i) = Math.Round(CDbl(cboInc(i).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                        Next i

                        ' The master table entry is written first, then the imported rules, and
                        ' the list reload comes last so it shows the new table.
                        AddNewCALRAFENTableToMasterTable()
                        ' The rules of an ASTM table imported into the form, if any.
                        AddImportedRules()
                        LoadCALRAFENRuleTablesListBox()
                    End If

                    btnNext.Enabled = True
                End If

            End If
        Catch ex As Exception
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)
        Finally
            ' Restores the cursor on every exit, including the early Exit Sub returns.
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' The source name comes from the name text box, and the new name comes from frmInput through
    ''' gsInputBox. gbCopyTableFlag is set only while the master entry is added and the data copied;
    ''' it is cleared on both the success and the error path.
    ''' </summary>
    Private Sub CopyTable()
        Dim sCopiedTable As String
        Try
            sCopiedTable = txtTableName.Text

            'clear the table name field so that the file is created with the new name given
            udtRuleTable.TableName = ""

            ' TableName has already been cleared at this point, so a failed check leaves
            ' udtRuleTable without a name.
            If sCopiedTable = "" Then
                sMsg = "Please select the table to copy."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If CheckForRuleTableNameToCopy(sCopiedTable) = False Then
                sMsg = "Please select an existing table to copy."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            'get name for new table copy
            gsInputBoxLabel = "Enter a name for the new grade rule table."
            frmInput.ShowDialog()
            udtRuleTable.TableName = gsInputBox
            ' An empty result from the input dialog ends the copy with nothing written.
            If Len(udtRuleTable.TableName) = 0 Then
                Exit Sub
            Else
                ' Spaces in the new name become underscores before the name is stored anywhere.
                udtRuleTable.TableName = ReplaceSpace(udtRuleTable.TableName, "_")
                gbCopyTableFlag = True
                Cursor = Cursors.WaitCursor

                'add new file to the master table
                AddNewCALRAFENTableToMasterTable()

                'copies the data in the grade rule table
                CopyCALRAFENTable(sCopiedTable)

                'reload grade rule table box to show new table
                LoadCALRAFENRuleTablesListBox()
                gbCopyTableFlag = False

                'inform user that template was copied
                sMsg = "Grade rule table " + sCopiedTable + " has been copied to " + udtRuleTable.TableName + "."
                iResponse = CustomBox(sMsg, 1)
            End If

        Catch ex As Exception
            gbCopyTableFlag = False
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Unlike the other commands, this method has no Try block. With style 2, CustomBox returns 2
    ''' for YES, and only then are the master entry and the rule table removed and the form and
    ''' record reset.
    ''' </summary>
    Private Sub DeleteCALRAFENTable()

        Dim i As Integer
        If udtRuleTable.TableName = "" Then
            sMsg = "Please select a rule table to delete."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If
        sMsg = "This command cannot be undone."
        Dim sMsg2 As String = "  Press YES to delete the rule table.  Press NO to cancel deletion."
        iResponse = CustomBox(sMsg & sMsg2, 2)
        Select Case iResponse
            Case 2 'YES
                DeleteCALRAFENRuleTableInMasterTable()
                DeleteRuleTable()
                LoadCALRAFENRuleTablesListBox()
                txtTableName.Text = ""
                cboSizeRange.Text = ""
                cboTableType.Text = ""
                lblBaseSize.Text = ""
                txtNotes.Text = ""
                ' There are twenty size text boxes, indices 0 to 19, and all are cleared whatever
                ' the current SizeCount.
                For i = 0 To 19
                    txtSize(i).Text = ""
                Next i
                udtRuleTable.TableName = ""
                ' The record is left with a two-slot empty Sizes array and iBaseSize of -1, the
                ' same reset the body type handler performs.
                ReDim udtRuleTable.Sizes(1)

                udtRuleTable.SizeCount = 0
                udtRuleTable.BaseSizeName = ""
                udtRuleTable.iBaseSize = -1
                udtRuleTable.SizeRangeName = ""
                udtRuleTable.BaseChartName = ""
                For i = 0 To 6
                    chkDarts(i).Checked = False
                    ' The dart boxes stay disabled after the delete; this method does not enable
                    ' them again.
                    chkDarts(i).Enabled = False
                    udtRuleTable.DartTypes(i) = False
                Next i
            Case 1  'NO
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' The clicked button's Tag becomes the global body type. Because the table list, the size
    ''' ranges and every table field depend on it, the whole form and udtRuleTable are reset before
    ''' both lists are reloaded.
    ''' </summary>
    Private Sub optBodyType(
                              ByVal sender As System.Object,
                              ByVal e As System.EventArgs
                              ) Handles _
                                        optBodyType2.Click,
                                        optBodyType1.Click,
                                        optBodyType0.Click
        Dim i As Integer

        Try
            ' srcChkEdit is a shared field, and its Tag is read late-bound under Option Strict
            ' Off.
            srcChkEdit = sender

            If srcChkEdit IsNot Nothing Then
                udtGlobal.BodyType = CInt(srcChkEdit.Tag)
            End If

            fraSizes.Visible = False
            cboSizeRange.Enabled = True

            ' The old ranges are cleared here and refilled by LoadSizeRangesComboBox at the end.
            cboSizeRange.Properties.Items.Clear()

            txtTableName.Text = ""
            cboSizeRange.Text = ""
            cboTableType.Text = ""
            lblBaseSize.Text = ""
            txtNotes.Text = ""
            For i = 0 To 19
                txtSize(i).Text = ""
            Next i
            udtRuleTable.TableName = ""
            ReDim udtRuleTable.Sizes(1)

            udtRuleTable.SizeCount = 0
            udtRuleTable.BaseSizeName = ""
            udtRuleTable.iBaseSize = -1
            udtRuleTable.SizeRangeName = ""
            udtRuleTable.BaseChartName = ""
            udtRuleTable.TableType = ""

            For i = 0 To 6
                chkDarts(i).Checked = False
                chkDarts(i).Enabled = False
                udtRuleTable.DartTypes(i) = False
            Next i

            'reload grade rule table list
            LoadCALRAFENRuleTablesListBox()

            'reload size range combo to reflect new body type
            LoadSizeRangesComboBox()

        Catch ex As Exception
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' iUnitsFlag is set to 1 on any click. Tags 0, 1 and 2 select 16, 32 and 64 grade units, and
    ''' any other tag leaves GradeUnits unchanged.
    ''' </summary>
    Private Sub optFraction(
                               ByVal sender As System.Object,
                               ByVal e As System.EventArgs
                               ) Handles _
                                         optFraction2.Click,
                                         optFraction1.Click,
                                         optFraction0.Click
        iUnitsFlag = 1

        srcChkEdit = sender

        If srcChkEdit IsNot Nothing Then
            Select Case CInt(srcChkEdit.Tag)

                Case 0
                    udtRuleTable.GradeUnits = 16

                Case 1
                    udtRuleTable.GradeUnits = 32

                Case 2
                    udtRuleTable.GradeUnits = 64
            End Select
        End If

    End Sub

    ''' <summary>
    ''' A name that already exists disables the size range combo, so an existing table's range
    ''' cannot be changed here; a new name enables it again.
    ''' </summary>
    Private Sub txtTableName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTableName.Leave
        Try
            udtRuleTable.TableName = txtTableName.Text
            udtRuleTable.GradeMethod = 2

            If CheckForRuleTableName() = False Then
                cboSizeRange.Enabled = True
            Else
                cboSizeRange.Enabled = False
            End If

        Catch ex As Exception
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Uses the no-dialog error routine, unlike the other handlers.
            GeneralErrorNoDialog(CurrentMethod, ex)
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.ItemClick
        ' The form is disposed before ShowForm opens the form named in gsFormFlag.
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.ItemClick

        ' Both checks show the same message: one covers the characters allowed, the other the
        ' first character.
        If CheckForInvalidText(txtTableName.Text) Then
            sMsg = "Table names can contain only letters, numbers, and underscores and must start with a letter."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If
        If CheckFirstLetterInTableName(txtTableName.Text) Then
            sMsg = "Table names can contain only letters, numbers, and underscores and must start with a letter."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If
        AddCALRAFENTable()

        ' Next is enabled even when AddCALRAFENTable exits early. btnNext_Click checks again that the
        ' name exists in the database before moving on.
        btnNext.Enabled = True
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick
        DeleteCALRAFENTable()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Next needs a selected name that exists in the database. The grid form is shown as an MDI
    ''' child of frmMain before this form is disposed.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.ItemClick

        Try
            udtRuleTable.GradeMethod = 2
            If udtRuleTable.TableName = "" Then
                sMsg = "Please select a grade rule table."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            'make sure that the table name is in the database
            If CheckForRuleTableName() = False Then
                sMsg = "Press the Save button to save the size table."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            frmGridCALRAFEN.MdiParent = frmMain
            frmGridCALRAFEN.Show()
            Me.Dispose()

        Catch ex As Exception
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)
        End Try
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.ItemClick
        CopyTable()
    End Sub

    Private Sub tvTables_NodeMouseClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs) Handles tvTables.NodeMouseClick
        If bIsLoading Then
            Return
        End If


        ' Only the name is stored here; the delete and Next commands read it, and nothing is
        ' loaded into the controls by this click.
        udtRuleTable.TableName = e.Node.Tag.ToString

    End Sub

    ''' <summary>
    ''' The table is read into udtRuleTable, and the form is filled from it. The table type, size
    ''' range, template and fraction controls are then locked, since these stay fixed once the table
    ''' exists.
    ''' </summary>
    Private Sub LoadCALRAFENTable()

        Dim i As Integer

        Try

            ' The form is cleared before LoadCALRAFENRuleTable fills udtRuleTable, so no field keeps a
            ' value from the previous table.
            ClearTable()

            LoadCALRAFENRuleTable()

            ' With a SizeCount of 0, this gives an empty array.
            ReDim gdSizeIncrements(udtRuleTable.SizeCount - 1)

            'populate textboxes
            txtTableName.Text = udtRuleTable.TableName

            cboSizeRange.Text = udtRuleTable.SizeRangeName
            lblBaseSize.Text = udtRuleTable.BaseSizeName
            cboTableType.Text = udtRuleTable.TableType
            udtSizeRange.SizeRangeName = udtRuleTable.SizeRangeName

            For i = 0 To udtRuleTable.SizeCount - 1
                txtSize(i).Text = udtRuleTable.Sizes(i).ToString
                ' Colors come from udtSizeRange as it stands, indexed in step with the table's
                ' sizes; only the range name is copied into it here.
                txtSize(i).BackColor = udtSizeRange.Colors(i)
            Next i

            If udtRuleTable.Notes <> "" Then
                txtNotes.Text = udtRuleTable.Notes
            End If

            cboTableType.Enabled = False
            cboSizeRange.Enabled = False
            fraSizes.Visible = False

            btnNext.Enabled = True

            'check the appropriate units are used in the table
            optTemplate0.Enabled = False
            optTemplate1.Enabled = False

            ' Case Else covers 16 and any unexpected value, so the 1/16 button is checked by
            ' default.
            Select Case udtRuleTable.GradeUnits
                Case 64
                    optFraction2.Checked = True

                Case 32
                    optFraction1.Checked = True

                Case Else
                    optFraction0.Checked = True
            End Select
            optFraction0.Enabled = False
            optFraction1.Enabled = False
            optFraction2.Enabled = False

            btnNext.Enabled = True

        Catch ex As Exception
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)
        End Try

    End Sub
End Class
