Imports DevExpress.BonusSkins
Imports DevExpress.XtraEditors

Imports System.IO
Imports System.Reflection

Partial Public Class frmCreateCALRAFENTable
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Class level variables"
#End Region

#Region "Size Range/Base Size Procedures"
    ''' <summary>
    ''' Rebuilds the per-size rows for the selected size range. It first resets all 19 slots,
    ''' because the increment lists are appended to and would otherwise collect duplicates each time
    ''' the range changes.
    ''' </summary>
    Private Sub LoadCALRAFENIncrements()

        Try

            'clear the existing size range and increment controls from the form
            For i As Integer = 0 To 18
                txtSize(i).Text = ""
                cboInc(i).Properties.Items.Clear()
            Next i

            For i As Integer = 0 To 18
                lblSizeTo(i).Visible = False
                lblSizeTo(i).Text = ""
                lblSizeFrom(i).Visible = False
                lblSizeFrom(i).Text = ""
                cboInc(i).Visible = False
                ' A new Font is built from the current one to drop any bold left over from the
                ' previous range's base size.
                txtSize(i).Font = New Font(txtSize(i).Font, FontStyle.Regular)
                lblSizeFrom(i).Font = New Font(lblSizeFrom(i).Font, FontStyle.Regular)
                lblSizeTo(i).Font = New Font(lblSizeTo(i).Font, FontStyle.Regular)
                txtSize(i).ForeColor = Color.Black
                lblSizeFrom(i).ForeColor = Color.Black
                lblSizeTo(i).ForeColor = Color.Black
            Next i
            txtSize(19).Font = New Font(txtSize(19).Font, FontStyle.Regular)
            txtSize(19).ForeColor = Color.Black

            'update the size range name in the structure
            udtSizeRange.SizeRangeName = cboSizeRange.Text
            ' Both structures get the name even when it is empty, so clearing the combo also
            ' clears the stored range name.
            udtRuleTable.SizeRangeName = cboSizeRange.Text

            'if no size range name is selected, exit
            If cboSizeRange.Text = "" Then
                ' With no range selected, the rows stay blank and the increment combos stay hidden
                ' and empty.
                Exit Sub
            End If

            'load the size range record from the database
            LoadSizeRangeRecord()

            'update the form display from the size range structure
            lblBaseSize.Text = udtSizeRange.BaseSizeName

            'Modify the size values for the Rule Table Column Headers and the SGM level labels--
            'this only affects the display of the sizes.  SizeBlend contains the actual sizes.
            For i As Integer = 0 To udtSizeRange.SizeCount - 1

                txtSize(i).Text = udtSizeRange.Sizes(i)
                txtSize(i).BackColor = udtSizeRange.Colors(i)

                ' iBaseSize changes only when a size matches the base size name; if none matches,
                ' it keeps its previous value (-1 after ClearTable).
                If txtSize(i).Text = udtSizeRange.BaseSizeName Then
                    udtRuleTable.iBaseSize = i
                    txtSize(i).ForeColor = Color.DarkBlue
                    txtSize(i).Font = New Font(txtSize(i).Font, FontStyle.Bold)
                End If

            Next

            For i As Integer = 0 To udtSizeRange.SizeCount - 2

                lblSizeFrom(i).Visible = True
                lblSizeFrom(i).Text = udtSizeRange.Sizes(i)
                lblSizeTo(i).Visible = True
                lblSizeTo(i).Text = udtSizeRange.Sizes(i + 1)

                'make the base size bold and darkblue in the labels
                If lblSizeFrom(i).Text = udtSizeRange.BaseSizeName Then
                    lblSizeFrom(i).ForeColor = Color.DarkBlue
                    lblSizeFrom(i).Font = New Font(lblSizeFrom(i).Font, FontStyle.Bold)
                End If

                If lblSizeTo(i).Text = udtSizeRange.BaseSizeName Then
                    If i = 0 Then
                        lblSizeTo(i).ForeColor = Color.DarkBlue
                        lblSizeTo(i).Font = New Font(lblSizeTo(i).Font, FontStyle.Bold)
                    Else
                        lblSizeTo(i).ForeColor = Color.DarkBlue
                        lblSizeTo(i).Font = New Font(lblSizeTo(i).Font, FontStyle.Bold)
                    End If

                End If

                'display the increment combo box next to each size
                cboInc(i).Visible = True

                ' The increment choices depend on BodyType (2 or any other) and iUnits (0 or 1).
                ' Any other iUnits value leaves the combo visible but empty, with no default.
                Select Case udtGlobal.BodyType
                    Case Is = 2

                        Select Case udtGlobal.iUnits
                            Case Is = 0
                                cboInc(i).Properties.Items.Add(".5")
                                cboInc(i).Properties.Items.Add("1")
                                cboInc(i).Properties.Items.Add("1.5")
                                cboInc(i).Properties.Items.Add("2")
                                cboInc(i).Properties.Items.Add("2.5")
                                cboInc(i).Properties.Items.Add("3")
                                cboInc(i).Text = "2"
                            Case Is = 1
                                cboInc(i).Properties.Items.Add("2")
                                cboInc(i).Properties.Items.Add("2.5")
                                cboInc(i).Properties.Items.Add("3")
                                cboInc(i).Properties.Items.Add("3.5")
                                cboInc(i).Properties.Items.Add("4")
                                cboInc(i).Properties.Items.Add("4.5")
                                cboInc(i).Properties.Items.Add("5")
                                cboInc(i).Text = "2.5"
                        End Select

                    Case Else

                        Select Case udtGlobal.iUnits
                            Case Is = 0
                                cboInc(i).Properties.Items.Add("1")
                                cboInc(i).Properties.Items.Add("1.5")
                                cboInc(i).Properties.Items.Add("2")
                                cboInc(i).Properties.Items.Add("2.5")
                                cboInc(i).Properties.Items.Add("3")
                                cboInc(i).Properties.Items.Add("3.5")
                                cboInc(i).Properties.Items.Add("4")
                                cboInc(i).Text = "2"
                            Case Is = 1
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

            Next

            ' The increment frame is shown here only for the rule-name template (type 1); template
            ' 0 keeps it hidden.
            If giRuleTableType = 1 Then fraSizes.Visible = True

        Catch ex As Exception

            Dim sProcName As String = MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    Private Sub chkSetGradeInc_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSetGradeInc.CheckedChanged

        Select Case chkSetGradeInc.Checked

            Case Is = True

                ' Only checking the box copies the first increment to the later rows; unchecking
                ' it leaves the copied values in place.
                For i As Integer = 1 To udtSizeRange.SizeCount - 2

                    cboInc(i).Text = cboInc(0).Text

                Next i

        End Select

    End Sub
    Private Sub cboSizeRange_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSizeRange.SelectedIndexChanged

        ' The templates stay disabled until a size range is chosen; ClearTable disables them
        ' again.
        LoadCALRAFENIncrements()
        optTemplate0.Enabled = True
        optTemplate1.Enabled = True

    End Sub
#End Region

#Region "Table Label Procedures"
    ''' <summary>
    ''' This handles Click on both template options. Each option's Tag holds its table type and must
    ''' convert to Integer.
    ''' </summary>
    Private Sub optTemplate0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optTemplate0.Click, optTemplate1.Click

        srcChkEdit = CType(sender, CheckEdit)

        ' This guards only against Nothing; a sender that is not a CheckEdit makes the CType above
        ' throw.
        If srcChkEdit IsNot Nothing Then
            giRuleTableType = CType(srcChkEdit.Tag, Integer)
        End If

        'if the user selects the Rule Name version of the table then give
        'access to the rule name controls
        If giRuleTableType = 1 Then

            cboTableType.Enabled = True

            Select Case udtRuleTable.TableType

                ' This dart logic matches cboTableType_SelectedIndexChanged, and the two must be
                ' kept in step. Skirt and Pants allow only dart type 6, and types 0-5 are cleared
                ' in the structure as well.
                Case Is = "Skirt", "Pants"
                    For i As Integer = 0 To 5
                        chkDarts(i).Checked = False
                        chkDarts(i).Enabled = False
                        udtRuleTable.DartTypes(i) = False
                    Next

                    chkDarts6.Enabled = True

                ' Enabling does not change any existing check marks.
                Case Else '"" or Bodice/Dress/Blouse

                    For i As Integer = 0 To 6
                        chkDarts(i).Enabled = True
                    Next

            End Select

            fraSizes.Visible = True

        Else

            'need to hide the attributes that are being developed and are only
            'accessed by the graded rule table template of Grain Lines
            'These are:  rule type combos, rule sets; also need to be able to turn
            'off the zero option if present on these tables
            'and dart types and cfactors arent needed
            'so if the user selects the rule type template then turn all these
            'things off and make those combo boxes disabled
            cboTableType.Enabled = False
            ' Template 0 stores no table type and no dart types, so both are cleared here as well
            ' as on screen.
            fraSizes.Visible = False
            cboTableType.Text = ""
            udtRuleTable.TableType = ""

            'clear out the check marks from the dart type checkboxes, and disable them
            'for the table labels version of the grade rules
            For i As Integer = 0 To 6
                chkDarts(i).Checked = False
                chkDarts(i).Enabled = False
                udtRuleTable.DartTypes(i) = False
            Next

        End If

    End Sub
#End Region

#Region "Table Action Menu Procedures"
    Private Sub chkExpand_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExpand.CheckedChanged

        Select Case chkExpand.Checked

            Case Is = True

                tvTables.ExpandAll()

            Case Is = False

                tvTables.CollapseAll()

        End Select
    End Sub
#End Region

#Region "Toolbar Button Events"
    Private Sub btnNew_ItemClick(sender As Object, e As EventArgs) Handles btnNew.ItemClick
        ClearTable()
    End Sub
    ''' <summary>
    ''' Returns the form and udtRuleTable to the no-table state. After this, Next stays disabled
    ''' until a table is opened.
    ''' </summary>
    Private Sub ClearTable()

        Try

            'reset all the controls
            txtTableName.Text = ""
            cboSizeRange.Text = ""
            cboTableType.Text = ""
            lblBaseSize.Text = ""
            txtNotes.Text = ""
            fraSizes.Visible = False
            cboTableType.Enabled = False
            optTemplate0.Enabled = False
            optTemplate1.Enabled = False
            'Rule rename table is the only version at the moment
            optTemplate0.Checked = True

            ' txtSize must hold at least 20 entries, one more than LoadCALRAFENIncrements resets.
            For i As Integer = 0 To 19
                txtSize(i).Text = ""
                txtSize(i).BackColor = Color.White
            Next

            'reset the table definition properties
            ReDim udtRuleTable.Sizes(1)
            udtRuleTable.SizeCount = 0
            udtRuleTable.BaseSizeName = ""
            ' -1 marks that no base size has been found yet.
            udtRuleTable.iBaseSize = -1
            udtRuleTable.SizeRangeName = ""
            udtRuleTable.BaseChartName = ""
            udtRuleTable.TableType = ""
            optTemplate0.Checked = True
            giRuleTableType = 0

            For i As Integer = 0 To 6
                chkDarts(i).Checked = False
                chkDarts(i).Enabled = False
                udtRuleTable.DartTypes(i) = False
            Next

            optFraction0.Enabled = True
            optFraction1.Enabled = True
            optFraction2.Enabled = True

            ' Next is enabled again only by btnOpen once a table is loaded.
            btnNext.Enabled = False

        Catch ex As Exception

            Dim sProcName As String = MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

#End Region

    Private Sub cboTableType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTableType.SelectedIndexChanged

        ' The text is stored before the template check, so template 0 can still hold a table type
        ' chosen here.
        udtRuleTable.TableType = cboTableType.Text

        If giRuleTableType = 1 Then

            Select Case udtRuleTable.TableType
                Case Is = "Skirt", "Pants"

                    'Skirts have Ease, Dart R Waist, Dart R Hip, Dart R Fullness, Y Dart (Waist), Y Dart (Hip)
                    For i As Integer = 0 To 5
                        chkDarts(i).Checked = False
                        chkDarts(i).Enabled = False
                        udtRuleTable.DartTypes(i) = False
                    Next

                    chkDarts6.Enabled = True

                Case Else

                    For i As Integer = 0 To 6
                        chkDarts(i).Enabled = True
                    Next

            End Select

        Else

            'the Label Rule Table doesnt have rule types, so if user changes
            'table type then make sure that the dart type check boxes are cleared and
            'no longer enabled so the user doesnt accidentally assign a value to the
            'udtRuleTable.DartTypes array which would then cause that var to be
            'written to the Grain Lines DB as a rule type, which would screw up
            'importing this table into the modified Grain Lines to
            'use as a grade rules attach table in Gerber

            For i As Integer = 0 To 6
                chkDarts(i).Checked = False
                chkDarts(i).Enabled = False
                udtRuleTable.DartTypes(i) = False
            Next

        End If

    End Sub
    ''' <summary>
    ''' Nothing happens unless a table name has already been set in udtRuleTable.
    ''' </summary>
    Private Sub btnOpen_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.ItemClick

        If udtRuleTable.TableName <> "" Then
            LoadCALRAFENTable()
            btnNext.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Reads only the first line to check the version, then closes the file; ImportGradeRuleTable
    ''' opens it again by name.
    ''' </summary>
    Private Sub btnImport_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImport.ItemClick

        Dim sFileContents As String = ""

        Try

            'Get file to import
            CD1.DefaultExt = ".rul"
            CD1.Filter = "RUL (*.rul)|*.rul"
            CD1.AddExtension = True
            CD1.FileName = ""
            If CD1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                Dim objReader As New StreamReader(CD1.FileName)

                'Check the version stored in the first line of the file
                sFileContents = objReader.ReadLine

                Dim iPos As Integer = InStr(1, sFileContents, ":", CompareMethod.Text)
                Dim iLen As Integer
                ' If the line has no colon, udtASTMTable.version keeps whatever value it held
                ' before this import.
                If iPos > 0 Then

                    ' The version starts two characters after the colon, skipping the colon and
                    ' one space. For example, in "Version: D 6673-04" iPos is 8 and Mid starts at
                    ' 10. iLen can run past the end, and Mid then stops at the last character.
                    iLen = Len(sFileContents) - iPos + 2
                    udtASTMTable.version = Mid(sFileContents, iPos + 2, iLen)

                End If

                'do a quick check to see if this is an ASTM DXF grade rule table
                objReader.Close()
                ' Only these two version strings are accepted, compared exactly, including spacing
                ' and case.
                If udtASTMTable.version <> "D 6673 - 01" And udtASTMTable.version <> "D 6673-04" Then
                    sMsg = "The selected file is not an ASTM DXF grade rule table.  It cannot be imported."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

                ImportGradeRuleTable(CD1.FileName)

            End If

        Catch ex As Exception

            Dim sProcName As String = MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Renumbering starts only once a table is selected and the user confirms.
    ''' </summary>
    Private Sub btnRenumber_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRenumber.ItemClick

        'This routine will renumber the rules in a table consecutively from 1 to N

        Try

            'make sure that there is a rule table selected
            If udtRuleTable.TableName = "" Then
                sMsg = "Please select a grade rule table"
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            Cursor = Cursors.WaitCursor

            'ask user to confirm renumbering
            sMsg = "This command will renumber the grade rules consecutively " &
                "in table " & udtRuleTable.TableName & "." & ControlChars.CrLf & ControlChars.CrLf &
                "If you have used this table to attach grade " &
                "rules, the rule numbers will no longer match the attached grade rules." & ControlChars.CrLf & ControlChars.CrLf &
                "This command CANNOT be undone.  Proceed with renumbering?"
            iResponse = CustomBox(sMsg, 2)

            'renumber the rules in this table
            If iResponse = 2 Then RenumberRules()

        Catch ex As Exception

            Dim sProcName As String = MethodInfo.GetCurrentMethod.Name
            ' Errors here are reported through GeneralErrorNoDialog rather than GeneralError.
            GeneralErrorNoDialog(sProcName, ex)

        Finally

            ' The cursor is restored in Finally, so it resets after a cancel or an error as well
            ' as after renumbering.
            Cursor = Cursors.Default

        End Try

    End Sub

End Class
