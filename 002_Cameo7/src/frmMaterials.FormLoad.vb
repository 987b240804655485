Imports CADEngine.GlobalCAD
Imports System.Data.SqlServerCe
Imports PLUSManaged.PLUS
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.LookAndFeel

Partial Public Class frmMaterials
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmMaterials_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any exception skips every later loading step, and the form opens with whatever was
        ' loaded before the failure.
        Try

            ' Handlers such as chkActive_CheckedChanged exit while this is True, so setting
            ' controls during load does not overwrite the record in udtMaterial.
            bIsLoading = True

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            giStylesFormFlag = 2

            gsFormFlag = Me.Name
            'Load the arrays
            LoadMaterialsArrays()

            ' Set the Type combo
            ' Type is used to set whether this is a Material, Notion, or Trim style
            ' the options are hardcoded
            Me.cboType.Properties.Items.Add("Material")
            Me.cboType.Properties.Items.Add("Trim")
            Me.cboType.Properties.Items.Add("Notion")
            ' The record's Type is set as well, so the default record matches the combo even
            ' though no change event is relied on during load.
            Me.cboType.Text = "Material"
            udtMaterial.Type = "Material"

            With Me.cboShowType
                .Properties.Items.Add("All")
                .Properties.Items.Add("Material")
                .Properties.Items.Add("Trim")
                .Properties.Items.Add("Notion")
            End With
            Me.cboShowType.Text = "All"

            With Me.cboShowView
                .Properties.Items.Add("Show All")
                .Properties.Items.Add("Show Active")
            End With
            Me.cboShowView.Text = "Show All"

            ' These defaults match the "All" text shown in the filter combos, so the list starts
            ' unfiltered.
            With udtShow
                .ShowMaterialType = "All"
                .ShowMaterialGroup = "All"
            End With

            'Set Units Combo - Restricts user to set units to what the program is set up for
            Select Case udtGlobal.iUnits
                ' The units list depends on the program's unit setting, so a material cannot be
                ' given units from the other system. Values other than 0 and 1 leave the combo
                ' empty.
                Case 0
                    Me.cboUnits.Properties.Items.Add("Yds")
                    Me.cboUnits.Properties.Items.Add("Ft")
                    Me.cboUnits.Properties.Items.Add("Ins")
                    Me.cboUnits.Properties.Items.Add("Sq Yds")
                    Me.cboUnits.Properties.Items.Add("Sq Ft")
                    Me.cboUnits.Properties.Items.Add("Sq Ins")
                    Me.cboUnits.Properties.Items.Add("Cu Yds")
                    Me.cboUnits.Properties.Items.Add("Cu Ft")
                    Me.cboUnits.Properties.Items.Add("Cu Ins")
                    Me.cboUnits.Properties.Items.Add("Pc")
                    Me.cboUnits.Properties.Items.Add("Doz")
                    Me.cboUnits.Properties.Items.Add("Grs")
                    Me.cboUnits.Properties.Items.Add("Oz")
                    Me.cboUnits.Properties.Items.Add("Lbs")
                Case 1
                    Me.cboUnits.Properties.Items.Add("M")
                    Me.cboUnits.Properties.Items.Add("Cm")
                    Me.cboUnits.Properties.Items.Add("Mm")
                    Me.cboUnits.Properties.Items.Add("Sq M")
                    Me.cboUnits.Properties.Items.Add("Sq Cm")
                    Me.cboUnits.Properties.Items.Add("Sq Mm")
                    Me.cboUnits.Properties.Items.Add("Cu M")
                    Me.cboUnits.Properties.Items.Add("Cu Cm")
                    Me.cboUnits.Properties.Items.Add("Cu Mm")
                    ' Pc, Doz and Grs appear in both lists, so a saved count unit is valid under
                    ' either setting.
                    Me.cboUnits.Properties.Items.Add("Pc")
                    Me.cboUnits.Properties.Items.Add("Doz")
                    Me.cboUnits.Properties.Items.Add("Grs")
                    Me.cboUnits.Properties.Items.Add("Grm")
                    Me.cboUnits.Properties.Items.Add("Kg")
            End Select

            'Load Materials style dbase into ListBox
            LoadMaterialsListBox()

            'Load Vendors from Customers database into ComboBox
            LoadVendorsComboBox()

            'Load materials style groups
            LoadMaterialGroups()

            'Load materials style groups into the FILTER GROUP COMBO
            LoadShowMaterialGroups()

            'Load materials Construction Combo
            LoadConstruction()

            'Load materials Spread Type Collection into the combo box
            LoadSpreadTypes()

            'Load the Directions Combo
            LoadDirectionCombo()

            ' Only 0 and 1 change the tree below; any other StylesExpand value leaves it as it was
            ' loaded.
            chkExpand.Checked = udtShow.StylesExpand
            Select Case udtShow.StylesExpand
                Case 0
                    tvMaterials.CollapseAll()
                Case 1
                    tvMaterials.ExpandAll()
            End Select

            ' Every numeric entry box gets the same gbCommaSep setting; a new numeric box should
            ' be added to this list.
            txtWidth.ReplacePeriod = gbCommaSep
            txtWeight.ReplacePeriod = gbCommaSep
            txtTSelvage.ReplacePeriod = gbCommaSep
            txtBSelvage.ReplacePeriod = gbCommaSep
            txtSize.ReplacePeriod = gbCommaSep
            txtQtyBought.ReplacePeriod = gbCommaSep
            txtQtyLeft.ReplacePeriod = gbCommaSep
            txtPrice.ReplacePeriod = gbCommaSep

            'Default the ACTIVE flag to TRUE
            udtMaterial.Active = True


        Catch exp As Exception
            ' ERROR TRAP
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The error report names this method, so a failure points to the form load as a whole
            ' rather than to one step.
            GeneralError(msg, exp)

        Finally
            ' This reset sits in Finally so that the handlers work again even when loading fails
            ' partway.
            bIsLoading = False
        End Try

    End Sub

    Private Sub chkActive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMaterialActive.CheckedChanged
        ' Skipped during load so the form's startup state cannot change the Active flag that load
        ' sets to True.
        If bIsLoading Then Exit Sub
        udtMaterial.Active = chkMaterialActive.Checked
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.ItemClick, btnBack.Click
        'CLEAR THE MATERIALS STYLE SCREEN AND RECORD

        sMsg = "This command CANNOT be undone.  Clear the materials sheet?"
        iResponse = CustomBox(sMsg, 2)

        ' Only Yes (2) goes on to wipe the record; No stops the clear.
        If iResponse <> 2 Then
            Exit Sub
        End If

        ClearMaterialRecord()

        ' The cleared sheet counts as unsaved until it is saved again.
        bMaterialSaved = False

    End Sub

End Class
