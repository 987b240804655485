' Handles the cost sheet form's events. On load it fills the type, units and materials controls,
' and for an existing sheet it rebuilds the materials list and recomputes the totals. Toolbar
' buttons save, print, open the report editor or leave the form. Leave handlers on the paired
' labor fields push their values into udtCosting and refresh the totals. The handlers share the
' udtCosting, udtStyle, udtMaterial and udtShow structures and two flags: bIsLoading mutes change
' handlers while Load fills controls, and bSaveCostSheet tracks whether the sheet still needs
' saving.
Option Explicit On
Option Strict On

Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars

Partial Public Class frmCosting
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmCosting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Setting this first makes the cboType, chkExpand and tvMaterials handlers return
            ' early while Load sets their values; the Finally block clears it even if loading
            ' throws.
            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            giStylesFormFlag = 5
            gsFormFlag = Me.Name
            LoadCostingArrays()
            ' The cost sheet is named after the current style number, and btnReport_Click later
            ' builds the report save path from this name.
            udtCosting.Name = udtStyle.StyleNum

            ' Only an existing sheet reloads stored rows and totals; a new sheet starts with an
            ' empty material list and blank cost fields.
            If udtCosting.EditFlag = True Then
                'Load cost sheet record
                LoadCostSheetRecord()
                'Load costsheets to listview
                Dim i As Integer
                ' Adds one listview row per stored material; when MaterialCount is 0 the loop body
                ' never runs.
                For i = 0 To udtCosting.MaterialCount - 1
                    LoadCostSheetListView(i)
                Next
                'Fix numbers
                CalcMaterialsCost()
                ' Totals are recalculated from the loaded data before LoadCostFields writes them
                ' out: materials and labor first, then the total manufacturing cost. The leave
                ' handlers below use the same labor, total, fields order.
                CalcLaborCost()
                CalcTotalMfgCost()
                'Load data
                LoadCostFields()
                txtDateCreated.Text = udtCosting.DateCreated
            End If

            ' Setting cboType.Text raises SelectedIndexChanged, which exits because bIsLoading is
            ' set, so udtMaterial.Type is assigned directly on the next lines.
            cboType.Properties.Items.Add("Material")                       'Load LookupTable
            cboType.Properties.Items.Add("Trim")
            cboType.Properties.Items.Add("Notion")
            cboType.Text = "Material"
            udtMaterial.Type = "Material"

            'Load Materials List
            udtShow.ShowView = ShowMaterialsView.Group
            ' The initial tree shows every group of type Material, matching the default in
            ' cboType.
            udtShow.ShowMaterialGroup = "All"
            udtShow.ShowMaterialType = "Material"
            LoadMaterialsListBox()

            ' Setting Checked here also raises CheckedChanged, which exits during loading, so the
            ' tree is expanded or collapsed directly below.
            chkExpand.Checked = udtShow.StylesExpand
            Select Case udtShow.StylesExpand
                Case False
                    tvMaterials.CollapseAll()
                Case True
                    tvMaterials.ExpandAll()
            End Select

            'Load Units of Measure
            Select Case udtGlobal.iUnits
                ' Only iUnits = 1 selects the metric list; any other value falls through to the
                ' standard list. Both lists end with Pc, Doz and Grs, followed by their own two
                ' weight units.
                Case 1  ' Metric
                    cboUnits.Properties.Items.Add("M")
                    cboUnits.Properties.Items.Add("Cm")
                    cboUnits.Properties.Items.Add("Mm")
                    cboUnits.Properties.Items.Add("Sq M")
                    cboUnits.Properties.Items.Add("Sq Cm")
                    cboUnits.Properties.Items.Add("Sq Mm")
                    cboUnits.Properties.Items.Add("Cu M")
                    cboUnits.Properties.Items.Add("Cu Cm")
                    cboUnits.Properties.Items.Add("Cu Mm")
                    cboUnits.Properties.Items.Add("Pc")
                    cboUnits.Properties.Items.Add("Doz")
                    cboUnits.Properties.Items.Add("Grs")
                    cboUnits.Properties.Items.Add("Grm")
                    cboUnits.Properties.Items.Add("Kg")
                Case Else  ' Standard
                    cboUnits.Properties.Items.Add("Yds")
                    cboUnits.Properties.Items.Add("Ft")
                    cboUnits.Properties.Items.Add("Ins")
                    cboUnits.Properties.Items.Add("Sq Yds")
                    cboUnits.Properties.Items.Add("Sq Ft")
                    cboUnits.Properties.Items.Add("Sq Ins")
                    cboUnits.Properties.Items.Add("Cu Yds")
                    cboUnits.Properties.Items.Add("Cu Ft")
                    cboUnits.Properties.Items.Add("Cu Ins")
                    cboUnits.Properties.Items.Add("Pc")
                    cboUnits.Properties.Items.Add("Doz")
                    cboUnits.Properties.Items.Add("Grs")
                    cboUnits.Properties.Items.Add("Oz")
                    cboUnits.Properties.Items.Add("Lbs")
            End Select

            'Set period or comma as separator
            txtPrice.ReplacePeriod = gbCommaSep
            ' Every numeric entry box gets the same gbCommaSep setting, so a new numeric field
            ' added to the form needs its own line here.
            txtMaterials.ReplacePeriod = gbCommaSep
            txtQty.ReplacePeriod = gbCommaSep
            txtPatterns0.ReplacePeriod = gbCommaSep
            txtFitting0.ReplacePeriod = gbCommaSep
            txtSample0.ReplacePeriod = gbCommaSep
            txtFabric0.ReplacePeriod = gbCommaSep
            txtLayout0.ReplacePeriod = gbCommaSep
            txtCutting0.ReplacePeriod = gbCommaSep
            txtSewing0.ReplacePeriod = gbCommaSep
            txtFinish0.ReplacePeriod = gbCommaSep
            txtPatterns1.ReplacePeriod = gbCommaSep
            txtFitting1.ReplacePeriod = gbCommaSep
            txtSample1.ReplacePeriod = gbCommaSep
            txtFabric1.ReplacePeriod = gbCommaSep
            txtLayout1.ReplacePeriod = gbCommaSep
            txtCutting1.ReplacePeriod = gbCommaSep
            txtSewing1.ReplacePeriod = gbCommaSep
            txtFinish1.ReplacePeriod = gbCommaSep
            txtIDLabor.ReplacePeriod = gbCommaSep
            txtIDCosts.ReplacePeriod = gbCommaSep
            txtMargin.ReplacePeriod = gbCommaSep

            'Fill in StyleNumber
            lblStyleNumber.Caption = "Style Number: " & udtStyle.StyleNum
            lblGarmentType.Caption = "Garment Type: " & udtStyle.sGarmentType

            ' Starting true means btnDone_Click prompts only after the flag becomes False; within
            ' these handlers only a failed SaveCostSheet clears it.
            bSaveCostSheet = True

        Catch ex As Exception
            ' Errors are reported under the name of the method that raised them.
            Dim sProcName As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try

    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick

        ' Answering No closes the form without saving, and any unsaved edits are lost.
        If bSaveCostSheet = False Then
            sMsg = "Cost sheet has not been saved.  Save cost sheet?"
            iResponse = CustomBox(sMsg, BoxStyle.YesNo)
            If iResponse = BoxResult.Yes Then
                SaveCostSheet()
            End If
        End If

        ' The form is disposed first; gsFormFlag then tells ShowForm which form to show next.
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.ItemClick

        Try
            ' The sheet is saved before printing, so the HTML output reflects the current entries.
            ' If the HTML file is not created, nothing is printed and no message is shown.
            SaveCostSheet()
            GetHTMLPath("Costing", sHTMLName)
            PrintCostSheetHTML(sHTMLName)
            If IO.File.Exists(sHTMLName) Then
                RTFLoadDocument(sHTMLName)
                SetRTFPageStyle()
                ' The pagination footer carries the style number on each printed page.
                RTFAddPaginationFooter(udtStyle.StyleNum, True)
                PrintRTFDocument(True)
            End If

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the HTML cost sheet and hands it to frmReport through shared variables:
    ''' gsReportDocLoad is the file to open, gsReportDocSave is the reports path plus the sheet
    ''' name, and gsPrevFormLoadedFlag records this form.
    ''' </summary>
    Private Sub btnReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditor.ItemClick
        Dim sReportsFilePath As String = ""
        Dim sReportsFileToLoad As String = ""

        Try
            GetReportsFilePath("Costing", sReportsFilePath, sReportsFileToLoad)
            GetHTMLPath("Costing", sHTMLName)
            PrintCostSheetHTML(sHTMLName)
            gsReportDocLoad = sHTMLName
            gsReportDocSave = sReportsFilePath & udtCosting.Name
            gsPrevFormLoadedFlag = Me.Name
            frmReport.MdiParent = frmMain
            frmReport.Show()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnSave_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.ItemClick

        ' In evaluation mode the save is refused before any data is copied or written.
        If gbRetailMode = False Then
            sMsg = "This program is running in evaluation mode.  Saving costing sheets has been disabled."
            iResponse = CustomBox(sMsg, BoxStyle.OkOnly)
            Exit Sub
        End If

        ' SaveCostSheet reports its own errors and clears bSaveCostSheet when the save fails, so
        ' the message and flags below follow only a successful save.
        bSaveCostSheet = True
        SaveCostSheet()
        If bSaveCostSheet = False Then Exit Sub
        sMsg = "The cost sheet has been saved."
        iResponse = CustomBox(sMsg, BoxStyle.OkOnly)
        ' Once the save succeeds the sheet is treated as an existing record in the later edit
        ' paths.
        udtCosting.EditFlag = True
        bSaveCostSheet = True
    End Sub

    ''' <summary>
    ''' Both the toolbar Back button and btnNew return to frmSpecSetup without saving or prompting.
    ''' </summary>
    Private Sub btnBack_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.ItemClick, btnNew.Click
        Me.Dispose()
        frmSpecSetup.MdiParent = frmMain
        frmSpecSetup.Show()
    End Sub

    Private Sub btnCalculate_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.ItemClick
        ' Recomputes only the materials cost; the labor and total fields are refreshed by the
        ' leave handlers.
        CalcMaterialsCost()
    End Sub

    ''' <summary>
    ''' Copies every listview row into the parallel udtCosting arrays, stores the overhead fields,
    ''' then updates or inserts the cost sheet record and marks the style as having one.
    ''' </summary>
    Private Sub SaveCostSheet()
        Dim i As Integer                            'Counter

        Try
            udtCosting.DateCreated = txtDateCreated.Text
            udtCosting.MaterialCount = lvwMaterials.Items.Count 'Number of materials
            ' ReDim takes an upper bound, so each array has MaterialCount + 1 slots. For example,
            ' three rows give indices 0 to 3, the loop fills 0 to 2, and slot 3 stays empty.
            ReDim udtCosting.MaterialGroup(udtCosting.MaterialCount)
            For i = 0 To udtCosting.MaterialCount - 1
                ' Listview column positions are fixed: 0 group, 1 name, 2 quantity, 3 units, 4
                ' price, 5 subtotal. Reordering the columns would store values in the wrong
                ' arrays.
                udtCosting.MaterialGroup(i) = lvwMaterials.Items(i).SubItems(0).Text
            Next
            ReDim udtCosting.MaterialName(udtCosting.MaterialCount)
            For i = 0 To udtCosting.MaterialCount - 1
                udtCosting.MaterialName(i) = lvwMaterials.Items(i).SubItems(1).Text
            Next
            ReDim udtCosting.MaterialQuantity(udtCosting.MaterialCount)
            For i = 0 To udtCosting.MaterialCount - 1
                udtCosting.MaterialQuantity(i) = lvwMaterials.Items(i).SubItems(2).Text
            Next
            ReDim udtCosting.MaterialUnits(udtCosting.MaterialCount)
            For i = 0 To udtCosting.MaterialCount - 1
                udtCosting.MaterialUnits(i) = lvwMaterials.Items(i).SubItems(3).Text
            Next
            ReDim udtCosting.MaterialPrice(udtCosting.MaterialCount)
            For i = 0 To udtCosting.MaterialCount - 1
                udtCosting.MaterialPrice(i) = lvwMaterials.Items(i).SubItems(4).Text
            Next

            ReDim udtCosting.MaterialSubTotal(udtCosting.MaterialCount)
            For i = 0 To udtCosting.MaterialCount - 1
                udtCosting.MaterialSubTotal(i) = lvwMaterials.Items(i).SubItems(5).Text
            Next

            ' A blank field leaves the earlier value in udtCosting. Non-numeric text makes CDbl
            ' throw, which lands in the Catch block and clears bSaveCostSheet.
            If Not txtIDLabor.Text = "" Then udtCosting.ILabor = CDbl(txtIDLabor.Text)
            If Not txtIDCosts.Text = "" Then udtCosting.ICosts = CDbl(txtIDCosts.Text)
            If Not txtMargin.Text = "" Then udtCosting.Margin = CDbl(txtMargin.Text)

            ' Updates the record when a sheet with this name already exists and inserts one
            ' otherwise, so saving twice does not create duplicates.
            If CheckForCostSheetName() = True Then      'Cost sheet exists. Update.
                UpdateCostSheetRecord()
            Else                                        'No cost sheet exists. Create one.
                SaveCostSheetRecord()
            End If

            'Update style record
            udtStyle.CostSheet = True
            UpdateStyleRecord()

        Catch ex As Exception
            ' Clearing the flag is how btnSave_ItemClick learns that the save failed and skips its
            ' success message.
            bSaveCostSheet = False
            Dim sProcName As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        ' Switching the type reloads the tree with only materials of the chosen type.
        If bIsLoading = True Then Exit Sub
        udtMaterial.Type = cboType.Text
        udtShow.ShowMaterialType = udtMaterial.Type
        LoadMaterialsListBox()
    End Sub

    Private Sub tvMaterials_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvMaterials.NodeMouseClick
        If bIsLoading = True Then Exit Sub
        ' The name is cleared first. Nodes whose Tag text is empty leave it blank and the handler
        ' stops without loading a record.
        udtMaterial.Name = ""
        udtMaterial.Name = e.Node.Tag.ToString
        If udtMaterial.Name = "" Then Exit Sub
        LoadMaterialRecord()                            'Load data
        ' The stored price always replaces txtPrice, but cboUnits keeps its current choice when
        ' the record has no units.
        txtPrice.Text = udtMaterial.Price.ToString
        If Not udtMaterial.Units = "" Then cboUnits.Text = udtMaterial.Units    'Update units-of-measure if specified in the database
    End Sub

    Private Sub chkExpand_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpand.CheckedChanged
        If bIsLoading = True Then Exit Sub
        udtShow.StylesExpand = chkExpand.Checked
        Select Case udtShow.StylesExpand
            Case False
                tvMaterials.CollapseAll()
            Case True
                tvMaterials.ExpandAll()
        End Select

    End Sub

    ''' <summary>
    ''' Shared by both boxes of the pair. Nothing changes until both boxes hold text, and then
    ''' labor, total and displayed fields are recalculated in that order.
    ''' </summary>
    Private Sub txtPatterns0_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPatterns0.Leave, txtPatterns1.Leave
        If Not txtPatterns0.Text = "" Then
            If Not txtPatterns1.Text = "" Then
                udtCosting.Patterns0 = CDbl(txtPatterns0.Text)
                udtCosting.Patterns1 = CDbl(txtPatterns1.Text)

                CalcLaborCost()                 'Make changes if necessary and reload fields
                CalcTotalMfgCost()
                LoadCostFields()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the patterns pair: both fitting boxes must be filled before udtCosting is
    ''' updated and the totals are redrawn.
    ''' </summary>
    Private Sub txtFitting0_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFitting0.Leave, txtFitting1.Leave
        If Not txtFitting0.Text = "" Then
            If Not txtFitting1.Text = "" Then
                udtCosting.Fitting0 = CDbl(txtFitting0.Text)
                udtCosting.Fitting1 = CDbl(txtFitting1.Text)

                CalcLaborCost()                 'Make changes if necessary and reload fields
                CalcTotalMfgCost()
                LoadCostFields()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The sample values reach udtCosting only when both boxes are non-empty; leaving one blank
    ''' keeps the earlier stored values.
    ''' </summary>
    Private Sub txtSample0_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSample0.Leave, txtSample1.Leave
        If Not txtSample0.Text = "" Then
            If Not txtSample1.Text = "" Then
                udtCosting.Sample0 = CDbl(txtSample0.Text)
                udtCosting.Sample1 = CDbl(txtSample1.Text)

                CalcLaborCost()                 'Make changes if necessary and reload fields
                CalcTotalMfgCost()
                LoadCostFields()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fabric pair: leaving either box with both filled refreshes the labor and total manufacturing
    ''' cost.
    ''' </summary>
    Private Sub txtFabric0_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFabric0.Leave, txtFabric1.Leave
        If Not txtFabric0.Text = "" Then
            If Not txtFabric1.Text = "" Then
                udtCosting.Fabric0 = CDbl(txtFabric0.Text)
                udtCosting.Fabric1 = CDbl(txtFabric1.Text)

                CalcLaborCost()                 'Make changes if necessary and reload fields
                CalcTotalMfgCost()
                LoadCostFields()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Layout pair follows the same rule; CDbl on non-numeric text raises an error here, since this
    ''' handler has no Try block.
    ''' </summary>
    Private Sub txtLayout0_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLayout0.Leave, txtLayout1.Leave
        If Not txtLayout0.Text = "" Then
            If Not txtLayout1.Text = "" Then
                udtCosting.Layout0 = CDbl(txtLayout0.Text)
                udtCosting.Layout1 = CDbl(txtLayout1.Text)

                CalcLaborCost()                 'Make changes if necessary and reload fields
                CalcTotalMfgCost()
                LoadCostFields()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cutting pair: both values are copied together, so udtCosting never holds a cutting value
    ''' from one box without the other.
    ''' </summary>
    Private Sub txtCutting0_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCutting0.Leave, txtCutting1.Leave
        If Not txtCutting0.Text = "" Then
            If Not txtCutting1.Text = "" Then
                udtCosting.Cutting0 = CDbl(txtCutting0.Text)
                udtCosting.Cutting1 = CDbl(txtCutting1.Text)

                CalcLaborCost()                 'Make changes if necessary and reload fields
                CalcTotalMfgCost()
                LoadCostFields()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sewing pair: the recalculation runs on every leave from either box once both are filled,
    ''' even if nothing changed.
    ''' </summary>
    Private Sub txtSewing0_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSewing0.Leave, txtSewing1.Leave
        If Not txtSewing0.Text = "" Then
            If Not txtSewing1.Text = "" Then
                udtCosting.Sewing0 = CDbl(txtSewing0.Text)
                udtCosting.Sewing1 = CDbl(txtSewing1.Text)

                CalcLaborCost()                 'Make changes if necessary and reload fields
                CalcTotalMfgCost()
                LoadCostFields()
            End If
        End If
    End Sub

    Private Sub txtFinish0_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFinish0.Leave, txtFinish1.Leave
        If Not txtFinish0.Text = "" Then
            If Not txtFinish1.Text = "" Then
                ' The finishing boxes are named txtFinish, but their values go into the Finishing0
                ' and Finishing1 fields of udtCosting.
                udtCosting.Finishing0 = CDbl(txtFinish0.Text)
                udtCosting.Finishing1 = CDbl(txtFinish1.Text)

                CalcLaborCost()                 'Make changes if necessary and reload fields
                CalcTotalMfgCost()
                LoadCostFields()
            End If
        End If
    End Sub

End Class
