' Drives a form for creating, opening, copying and deleting grade rule tables built from a size
' range and per-interval size increments. Choosing a body type resets the form and reloads the
' table, size range and base chart lists. Choosing a size range lays out the sizes, with one
' increment combo between each adjacent pair. Saving either updates an existing table or fills
' udtRuleTable and gdSizeIncrements from the controls before writing a new one. Most state is held
' in shared records such as udtRuleTable and udtSizeRange, so the tree click, Open, Delete and
' Next handlers act on whatever table name those records last received.
Imports DevExpress.XtraEditors

Partial Public Class frmCreateMGRTable
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the size and increment area for the size range named in cboSizeRange. Every row is
    ''' reset first, then only as many rows as the range needs are filled. Example: a range with 5
    ''' sizes fills txtSize 0 to 4 and shows 4 interval rows (0 to 3), where row i runs from
    ''' Sizes(i) to Sizes(i+1).
    ''' </summary>
    Private Sub LoadMGRIncrements()
        Try
            ' All 20 size boxes are cleared and unstyled here; the increment lists are emptied so
            ' the Add calls below do not pile up entries on a second call.
            For i = 0 To 19
                If txtSize(i) IsNot Nothing Then
                    txtSize(i).Text = ""
                    txtSize(i).Font = New Font(txtSize(i).Font, FontStyle.Regular)
                    txtSize(i).ForeColor = Color.Black
                End If
                If cboInc(i) IsNot Nothing Then
                    cboInc(i).Properties.Items.Clear()
                End If
            Next i

            ' Only indices 0 to 18 exist as interval rows, which sit between adjacent sizes, so
            ' this loop hides and unstyles them and stops one short of the size boxes.
            For a = 0 To 18
                lblSizeTo(a).Visible = False
                lblSizeTo(a).Text = ""
                lblSizeFrom(a).Visible = False
                lblSizeFrom(a).Text = ""

                If cboInc(a) IsNot Nothing Then
                    cboInc(a).Visible = False
                End If

                txtSize(a).Font = New Font(txtSize(a).Font, FontStyle.Regular)
                lblSizeFrom(a).Font = New Font(lblSizeFrom(a).Font, FontStyle.Regular)
                lblSizeTo(a).Font = New Font(lblSizeTo(a).Font, FontStyle.Regular)
                txtSize(a).ForeColor = Color.Black
                lblSizeFrom(a).ForeColor = Color.Black
                lblSizeTo(a).ForeColor = Color.Black
            Next a

            ' Both records take the selected name before LoadSizeRangeRecord runs; everything
            ' below reads SizeCount, Sizes, Colors and BaseSizeName from udtSizeRange only after
            ' that call.
            udtSizeRange.SizeRangeName = cboSizeRange.Text
            udtRuleTable.SizeRangeName = cboSizeRange.Text

            ' An empty selection leaves every row hidden and the frame and base chart combo
            ' untouched.
            If Not cboSizeRange.Text = "" Then
                LoadSizeRangeRecord()

                For i = 0 To udtSizeRange.SizeCount - 1

                    'Display sizes
                    txtSize(i).Text = udtSizeRange.Sizes(i)
                    txtSize(i).BackColor = udtSizeRange.Colors(i)
                    ' The base size is found by matching display text; if no size matches,
                    ' iBaseSize keeps its earlier value, and if two match, the later index wins.
                    If txtSize(i).Text = udtSizeRange.BaseSizeName Then
                        udtRuleTable.iBaseSize = i    'Sets rule table base size
                        txtSize(i).ForeColor = Color.DarkBlue
                        txtSize(i).Font = New Font(txtSize(i).Font, FontStyle.Bold)
                    End If
                Next i

                ' SizeCount - 2 is the last interval index, because n sizes give n - 1 intervals.
                For i = 0 To udtSizeRange.SizeCount - 2
                    lblSizeFrom(i).Visible = True
                    lblSizeFrom(i).Text = udtSizeRange.Sizes(i)
                    lblSizeTo(i).Visible = True
                    lblSizeTo(i).Text = udtSizeRange.Sizes(i + 1)
                    ' The base size is highlighted wherever it appears as either end of an
                    ' interval.
                    If lblSizeFrom(i).Text = udtSizeRange.BaseSizeName Then
                        lblSizeFrom(i).ForeColor = Color.DarkBlue
                        lblSizeFrom(i).Font = New Font(lblSizeFrom(i).Font, FontStyle.Bold)
                    End If

                    If lblSizeTo(i).Text = udtSizeRange.BaseSizeName Then

                        If i <> 0 Then
                            lblSizeTo(i).ForeColor = Color.DarkBlue
                            lblSizeTo(i).Font = New Font(lblSizeTo(i).Font, FontStyle.Bold)
                        Else
                            lblSizeTo(i).ForeColor = Color.DarkBlue
                            lblSizeTo(i).Font = New Font(lblSizeTo(i).Font, FontStyle.Bold)
                        End If
                    End If

                    cboInc(i).Visible = True

                    ' gbCommaSep picks the list text with a comma as decimal mark instead of a
                    ' period; the numbers offered are the same either way. AddTable later parses
                    ' the chosen text with CDbl, which follows the current culture's decimal
                    ' separator.
                    If gbCommaSep Then

                        Select Case udtGlobal.BodyType
                            Case ENUM_GLOBALS.WOMENS_TYPICAL     '0.5 cm intervals

                                ' The unit setting chooses both the list of choices and the
                                ' default shown; a unit matching neither case leaves the combo
                                ' empty and its text blank.
                                Select Case udtGlobal.iUnits       'Sets the size increments.
                                    Case ENUM_UNITS.CENTIMETER

                                        cboInc(i).Properties.Items.Add(",5")
                                        cboInc(i).Properties.Items.Add("1")
                                        cboInc(i).Properties.Items.Add("1,5")
                                        cboInc(i).Properties.Items.Add("2")
                                        cboInc(i).Properties.Items.Add("2,5")
                                        cboInc(i).Properties.Items.Add("3")

                                        cboInc(i).Text = "2"
                                    Case ENUM_UNITS.MILLIMETER
                                        cboInc(i).Properties.Items.Add("1,5")
                                        cboInc(i).Properties.Items.Add("2")
                                        cboInc(i).Properties.Items.Add("2,5")
                                        cboInc(i).Properties.Items.Add("3")
                                        cboInc(i).Properties.Items.Add("3,5")
                                        cboInc(i).Properties.Items.Add("4")
                                        cboInc(i).Properties.Items.Add("4,5")
                                        cboInc(i).Properties.Items.Add("5")
                                        cboInc(i).Text = "2,5"
                                End Select
                            ' Every body type other than the one above gets the wider list
                            ' starting at 1.
                            Case Else      '1 cm intervals

                                Select Case udtGlobal.iUnits
                                    Case ENUM_UNITS.CENTIMETER
                                        cboInc(i).Properties.Items.Add("1")
                                        cboInc(i).Properties.Items.Add("1,5")
                                        cboInc(i).Properties.Items.Add("2")
                                        cboInc(i).Properties.Items.Add("2,5")
                                        cboInc(i).Properties.Items.Add("3")
                                        cboInc(i).Properties.Items.Add("3,5")
                                        cboInc(i).Properties.Items.Add("4")
                                        cboInc(i).Text = "2"
                                    Case ENUM_UNITS.MILLIMETER
                                        cboInc(i).Properties.Items.Add("2,5")
                                        cboInc(i).Properties.Items.Add("3")
                                        cboInc(i).Properties.Items.Add("3,5")
                                        cboInc(i).Properties.Items.Add("4")
                                        cboInc(i).Properties.Items.Add("4,5")
                                        cboInc(i).Properties.Items.Add("5")
                                        cboInc(i).Properties.Items.Add("5,5")
                                        cboInc(i).Properties.Items.Add("6")
                                        cboInc(i).Text = "5"
                                End Select
                        End Select
                    Else
                        Select Case udtGlobal.BodyType
                            Case ENUM_GLOBALS.WOMENS_TYPICAL     '0.5 cm intervals

                                Select Case udtGlobal.iUnits       'Sets the size increments.
                                    Case ENUM_UNITS.CENTIMETER
                                        cboInc(i).Properties.Items.Add(".5")
                                        cboInc(i).Properties.Items.Add("1")
                                        cboInc(i).Properties.Items.Add("1.5")
                                        cboInc(i).Properties.Items.Add("2")
                                        cboInc(i).Properties.Items.Add("2.5")
                                        cboInc(i).Properties.Items.Add("3")
                                        cboInc(i).Text = "2"
                                    Case ENUM_UNITS.MILLIMETER
                                        cboInc(i).Properties.Items.Add("1.5")
                                        cboInc(i).Properties.Items.Add("2")
                                        cboInc(i).Properties.Items.Add("2.5")
                                        cboInc(i).Properties.Items.Add("3")
                                        cboInc(i).Properties.Items.Add("3.5")
                                        cboInc(i).Properties.Items.Add("4")
                                        cboInc(i).Properties.Items.Add("4.5")
                                        cboInc(i).Properties.Items.Add("5")
                                        cboInc(i).Text = "2.5"
                                End Select
                            Case Else      '1 cm intervals

                                Select Case udtGlobal.iUnits
                                    Case ENUM_UNITS.CENTIMETER
                                        cboInc(i).Properties.Items.Add("1")
                                        cboInc(i).Properties.Items.Add("1.5")
                                        cboInc(i).Properties.Items.Add("2")
                                        cboInc(i).Properties.Items.Add("2.5")
                                        cboInc(i).Properties.Items.Add("3")
                                        cboInc(i).Properties.Items.Add("3.5")
                                        cboInc(i).Properties.Items.Add("4")
                                        cboInc(i).Text = "2"
                                    Case ENUM_UNITS.MILLIMETER
                                        cboInc(i).Properties.Items.Add("2.5")
                                        cboInc(i).Properties.Items.Add("3")
                                        cboInc(i).Properties.Items.Add("3.5")
                                        cboInc(i).Properties.Items.Add("4")
                                        cboInc(i).Properties.Items.Add("4.5")
                                        cboInc(i).Properties.Items.Add("5")
                                        cboInc(i).Properties.Items.Add("5.5")
                                        cboInc(i).Properties.Items.Add("6")
                                        cboInc(i).Text = "5"
                                End Select
                        End Select
                    End If

                Next i

                ' The base chart and sizes frame are shown only when a size range was loaded.
                cboBaseChart.Enabled = True
                fraSizes.Visible = True
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name(), ex)
        End Try
    End Sub

    ''' <summary>
    ''' When the box becomes checked, the first interval's increment is copied to every other
    ''' interval. Example: 6 sizes give intervals 0 to 4, so cboInc 1 to 4 take cboInc(0).Text.
    ''' Unchecking changes nothing.
    ''' </summary>
    Private Sub chkSetGradeInc_CheckedChanged(sender As Object, e As EventArgs) Handles chkSetGradeInc.CheckedChanged
        Dim bFlag As Boolean

        bFlag = True

        Select Case chkSetGradeInc.Checked
            Case bFlag
                ' Index 0 is the source, so copying starts at 1 and ends at the last interval,
                ' SizeCount - 2.
                For i = 1 To udtSizeRange.SizeCount - 2
                    cboInc(i).Text = cboInc(0).Text
                Next i
        End Select
    End Sub

    ''' <summary>
    ''' Each new size range selection rebuilds the sizes and increment lists from scratch.
    ''' </summary>
    Private Sub cboSizeRange_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSizeRange.SelectedIndexChanged
        LoadMGRIncrements()
    End Sub

    'Process of adding a table to the database
    Private Sub AddTable()
        ' Checks run in order: retail mode, a non-empty name, an existing table of that name, a
        ' chosen body type, then the new-table confirmation and base chart. The first failure
        ' shows a message and returns without writing anything.
        Dim i As Integer = 0
        Dim bEditFlag As Boolean = False

        Try
            If Not gbRetailMode Then
                sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            'Check for table name input
            If txtTableName.Text = "" Then
                sMsg = "Please enter a name for this grade rule table."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' The name is trimmed here, so a name with surrounding spaces is looked up and stored
            ' without them.
            udtRuleTable.TableName = Trim(txtTableName.Text)
            udtRuleTable.GradeMethod = 1

            ' An existing name takes the edit path: a response of 1 abandons, anything else
            ' updates the stored table right away, and bEditFlag then skips the new-table steps
            ' below.
            If CheckForRuleTableName() Then
                bEditFlag = True

                sMsg = "Edit size table " & udtRuleTable.TableName & "?"
                iResponse = CustomBox(sMsg, 2)

                If iResponse = 1 Then
                    Exit Sub
                Else
                    UpdateGradeRuleTable()
                End If

            End If

            If udtGlobal.BodyType = -1 Then 'User did not select a body type
                sMsg = "Please select a body type."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If Not bEditFlag Then
                sMsg = "Create new size table " & udtRuleTable.TableName & "?"
                iResponse = CustomBox(sMsg, 2)

                If iResponse = 1 Then
                    Exit Sub
                End If

                ' New-table data is gathered only when no table is flagged as loaded.
                If Not bTableLoadedFlag Then
                    If cboBaseChart.Text = "" Then                                              'User did not select a base chart
                        sMsg = "Please select a base measurement chart."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If

                    udtRuleTable.BaseChartName = cboBaseChart.Text

                    ' Sizes and base size name are copied from the range record that
                    ' LoadMGRIncrements last loaded, so the table matches what the size boxes
                    ' show.
                    udtRuleTable.SizeCount = udtSizeRange.SizeCount                             'Obtains number of sizes for this table
                    udtRuleTable.BaseSizeName = udtSizeRange.BaseSizeName
                    ' ReDim takes an upper bound, so Sizes gets SizeCount + 1 slots and
                    ' gdSizeIncrements gets SizeCount slots; the loops below fill indices 0 to
                    ' SizeCount - 1 and 0 to SizeCount - 2.
                    ReDim udtRuleTable.Sizes(udtRuleTable.SizeCount)                            'Array of sizes in the rule table. ReDim to proper size.
                    ReDim gdSizeIncrements(udtRuleTable.SizeCount - 1)                          'Array of size increments


                    For i = 0 To udtRuleTable.SizeCount - 1
                        udtRuleTable.Sizes(i) = udtSizeRange.Sizes(i).ToString
                    Next i

                    ' The base index is found again from the size boxes, which LoadMGRIncrements
                    ' filled in the same order as udtSizeRange.Sizes.
                    For i = 0 To udtRuleTable.SizeCount - 1                                    'Find base size index
                        If txtSize(i).Text = udtRuleTable.BaseSizeName Then
                            udtRuleTable.iBaseSize = i
                        End If
                    Next i

                    For i = 0 To udtRuleTable.SizeCount - 2
                        ' A blank or unparseable increment makes CDbl throw; control goes to Catch
                        ' before AddNewMGRTableToMasterTable, so nothing is added.
                        gdSizeIncrements(i) = CDbl(cboInc(i).Text)
                    Next i

                    ' The table is written from the filled record and increments first, and the
                    ' tree is refreshed afterwards so it lists the new table.
                    AddNewMGRTableToMasterTable()
                    LoadMGRRuleTablesListBox()
                End If
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name(), ex)
        End Try
    End Sub

    'Copies the Grade rule table and give it a new name and size range.
    Private Sub CopyTable()
        ' The source table is the name in the text box; the new name is asked for separately and
        ' replaces udtRuleTable.TableName.
        Dim sTableToCopy As String

        Try
            sTableToCopy = txtTableName.Text
            ' Clearing the name first means an early exit leaves no stale name for the Open,
            ' Delete or Next handlers.
            udtRuleTable.TableName = ""                             'Clears table name from txtTableName.Text

            If sTableToCopy = "" Then
                sMsg = "Please select the table to copy."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' The source must already be listed in the master table before a new name is asked
            ' for.
            If Not CheckForRuleTableNameToCopy(sTableToCopy) Then   ' Check to make sure the input table names is in the master table.
                sMsg = "Please select an existing table to copy."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            gsInputBoxLabel = "Enter a name for the new size table."          'Creates input box for new table name
            ' ShowDialog blocks until the input form closes; its result comes back through
            ' gsInputBox, not through a return value.
            frmInput.ShowDialog()

            udtRuleTable.TableName = gsInputBox

            ' An empty result counts as a cancel, and the record's table name is left empty.
            If Len(udtRuleTable.TableName) = 0 Then                   'Canceled Input
                Exit Sub
            Else
                udtRuleTable.TableName = ReplaceSpace(udtRuleTable.TableName, "_")
            End If

            ' The flag has to stay True across both the master table insert and CopyMGRTable. If
            ' either one throws, control jumps to Catch, which turns the flag off.
            gbCopyTableFlag = True              'Turns on copy table flag. Makes sure that the table's incremenets remained unchanged.
            AddNewMGRTableToMasterTable()       'Make a copy in the Master Table
            CopyMGRTable(sTableToCopy)          'Copies the new table into MGR and then saves it.

            LoadMGRRuleTablesListBox()          'Updates the table list box.

            gbCopyTableFlag = False             'This flag is set to allow changes to the increments.

            ' The message reports both the source and the name actually stored after ReplaceSpace.
            sMsg = "Size table " & sTableToCopy & " has been copied to " & udtRuleTable.TableName & "."
            iResponse = CustomBox(sMsg, 1)

        Catch ex As Exception
            gbCopyTableFlag = False
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name(), ex)
        End Try
    End Sub

    'Delete entries from the Master table, Size Table tables, and remove the tables.
    Private Sub DeleteTable()
        ' Deletion acts on udtRuleTable.TableName, which the tree click or Open set, not on the
        ' text box.
        Dim i As Integer

        If udtRuleTable.TableName = "" Then
            sMsg = "Please select a rule table to delete."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub

        Else
            sMsg = "This command cannot be undone."
            Dim sMsg2 As String = "  Press YES to delete the rule table.  Press NO to cancel deletion."
            iResponse = CustomBox(sMsg & sMsg2, 2)

            ' Only a response of 2 removes anything; the master table entry is removed before the
            ' table itself.
            Select Case iResponse

                Case 2
                    DeleteMGRRuleTableInMasterTable()
                    DeleteRuleTable()
            End Select

            ' The list reload and form reset below run whatever the answer was, so the form comes
            ' back empty after the prompt.
            LoadMGRRuleTablesListBox()
            txtTableName.Text = ""
            cboSizeRange.Text = ""
            cboBaseChart.Text = ""
            txtNotes.Text = ""

            For i = 0 To 19
                txtSize(i).Text = ""
                txtSize(i).BackColor = Color.White
            Next i

            udtRuleTable.TableName = ""
            ReDim udtRuleTable.Sizes(1)
            udtRuleTable.SizeCount = 0
            udtRuleTable.BaseSizeName = ""
            ' -1 marks no base size; ClearTable and optBodyType use the same reset values.
            udtRuleTable.iBaseSize = -1
            udtRuleTable.SizeRangeName = ""
            udtRuleTable.BaseChartName = ""
        End If
    End Sub


    'Sets the rule table name when a node is selected.
    Private Sub tvTables_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tvTables.NodeMouseClick

        If Not bIsLoading Then 'This is to keep from moving back to this index when a node is clicked.
            ' The name comes from the node's Tag, not its display text.
            udtRuleTable.TableName = e.Node.Tag.ToString
        End If

    End Sub

    ''' <summary>
    ''' Opens the selected table for viewing. ClearTable resets the record but leaves
    ''' udtRuleTable.TableName as it is, so LoadMGRRuleTable still knows which table to read.
    ''' </summary>
    Private Sub LoadMGRTable()
        Dim i As Integer

        Try
            ClearTable()
            LoadMGRRuleTable()

            ' The increment array is sized to match the loaded table's size count, with upper
            ' bound SizeCount - 1.
            ReDim gdSizeIncrements(udtRuleTable.SizeCount - 1)

            txtTableName.Text = udtRuleTable.TableName
            cboSizeRange.Text = udtRuleTable.SizeRangeName
            ' The size range record takes the loaded table's range name so the two records refer
            ' to the same range.
            udtSizeRange.SizeRangeName = udtRuleTable.SizeRangeName
            cboBaseChart.Text = udtRuleTable.BaseChartName

            For i = 0 To udtRuleTable.SizeCount - 1    'Shows the sizes
                txtSize(i).Text = udtRuleTable.Sizes(i).ToString
                txtSize(i).BackColor = udtSizeRange.Colors(i)
            Next i

            ' An empty note leaves the notes box as ClearTable left it.
            If udtRuleTable.Notes <> "" Then
                txtNotes.Text = udtRuleTable.Notes
            End If

            ' An opened table keeps its size range and base chart; the combos are locked and the
            ' increment frame is hidden.
            cboSizeRange.Enabled = False
            cboBaseChart.Enabled = False

            fraSizes.Visible = False
            btnNext.Enabled = True

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name(), ex)
        End Try
    End Sub

    Private Sub btnNew_ItemClick(sender As Object, e As EventArgs) Handles btnNew.ItemClick
        ClearTable()
    End Sub

    'Clears the table and puts program back to original state
    Private Sub ClearTable()
        Dim i As Integer

        txtTableName.Text = ""
        cboSizeRange.Text = ""
        cboBaseChart.Text = ""
        txtNotes.Text = ""

        fraSizes.Visible = False

        For i = 0 To 19
            txtSize(i).Text = ""
            txtSize(i).BackColor = Color.White
        Next i

        ReDim udtRuleTable.Sizes(1)
        udtRuleTable.SizeCount = 0
        udtRuleTable.BaseSizeName = ""
        udtRuleTable.iBaseSize = -1
        udtRuleTable.SizeRangeName = ""
        udtRuleTable.BaseChartName = ""

        btnNext.Enabled = False

    End Sub

    ''' <summary>
    ''' All three body type buttons share this handler; each button's Tag holds its body type
    ''' number.
    ''' </summary>
    Private Sub optBodyType(sender As Object, e As EventArgs) Handles optBodyType2.Click, optBodyType1.Click, optBodyType0.Click

        srcChkEdit = sender 'Assigns global body type according to button selected.
        If srcChkEdit IsNot Nothing Then
            ' BodyType is set before the three loaders at the end run, and AddTable refuses to
            ' save while it is still -1.
            udtGlobal.BodyType = CInt(srcChkEdit.Tag)
        End If

        cboSizeRange.Enabled = True
        cboSizeRange.Properties.Items.Clear()

        txtTableName.Text = ""
        cboSizeRange.Text = ""
        cboBaseChart.Text = ""
        txtNotes.Text = ""

        For i = 0 To 19
            txtSize(i).Text = ""
        Next i

        ' Switching body type drops any selected table and its sizes, so the user starts over with
        ' the new lists.
        udtRuleTable.TableName = ""
        ReDim udtRuleTable.Sizes(1)
        udtRuleTable.SizeCount = 0
        udtRuleTable.BaseSizeName = ""
        udtRuleTable.iBaseSize = -1
        udtRuleTable.SizeRangeName = ""
        udtRuleTable.BaseChartName = ""

        LoadMGRRuleTablesListBox()          'Lists all rule tables.
        LoadSizeRangesComboBox()
        LoadBaseMeasurementsComboBox()
    End Sub

    ''' <summary>
    ''' On leaving the name box, an existing table name locks the size range combo and a new name
    ''' unlocks it. The name is stored untrimmed here, while AddTable trims it.
    ''' </summary>
    Private Sub txtTableName_Leave(sender As Object, e As EventArgs) Handles txtTableName.Leave  'Sets the grade method.
        Dim bEditFlag As Boolean = False

        udtRuleTable.TableName = txtTableName.Text
        udtRuleTable.GradeMethod = 1

        bEditFlag = CheckForRuleTableName()

        If bEditFlag = False Then
            cboSizeRange.Enabled = True
        Else
            cboSizeRange.Enabled = False
        End If
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.ItemClick
        ' The form is disposed before ShowForm is told, through gsFormFlag, to open the welcome
        ' form.
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.ItemClick

        ' Both checks must pass before saving; either failure shows the same naming rule.
        If CheckForInvalidText(txtTableName.Text) Then
            sMsg = "Table names can contain only letters, numbers, and underscores and must start with a letter."
            iResponse = CustomBox(sMsg, 1)
        Else
            If CheckFirstLetterInTableName(txtTableName.Text) Then
                sMsg = "Table names can contain only letters, numbers, and underscores and must start with a letter."
                iResponse = CustomBox(sMsg, 1)
            Else
                AddTable()
                ' Next is enabled even when AddTable returned early; btnNext_Click checks again
                ' that the table exists before moving on.
                btnNext.Enabled = True

            End If
        End If

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.ItemClick
        DeleteTable()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Moves on to the grid form only when a name is selected and CheckForRuleTableName finds it;
    ''' otherwise the user is told to select or save first.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.ItemClick

        udtRuleTable.GradeMethod = 1

        If udtRuleTable.TableName = "" Then
            sMsg = "Please select a Size Table."
            iResponse = CustomBox(sMsg, 1)

        ElseIf Not CheckForRuleTableName() Then
            sMsg = "Press the Save button to save the size table."
            iResponse = CustomBox(sMsg, 1)
        Else
            ' The grid form opens as a child of frmMain before this form is disposed.
            frmGridMGR.MdiParent = frmMain
            frmGridMGR.Show()
            Me.Dispose()
        End If

    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.ItemClick
        CopyTable()
    End Sub

    Private Sub chkExpand_CheckedChanged(sender As Object, e As EventArgs) Handles chkExpand.CheckedChanged

        Dim bFlag As Boolean

        bFlag = True

        ' Checked expands every tree node and unchecked collapses them all.
        Select Case chkExpand.Checked

            Case bFlag
                tvTables.ExpandAll()
            Case Else
                tvTables.CollapseAll()


        End Select
    End Sub

    Private Sub btnOpen_ItemClick(sender As Object, e As EventArgs) Handles btnOpen.ItemClick
        ' Open does nothing until a tree node or earlier step has set a table name.
        If Not udtRuleTable.TableName = "" Then
            LoadMGRTable()
            btnNext.Enabled = True
        End If
    End Sub


End Class
