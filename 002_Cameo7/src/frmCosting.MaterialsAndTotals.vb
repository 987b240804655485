' Keeps the costing form's cost totals and its materials list in step with the udtCosting
' structure. When the user edits the materials, indirect labor, indirect cost or margin box, the
' handler stores the parsed value in udtCosting, reruns the shared calculations, and then redraws
' every cost box through LoadCostFields. Adding or deleting a row in lvwMaterials re-sums the
' subtotal column (index 5) into MaterialsCost before the same refresh. Every method passes its
' exceptions to GeneralError along with its own name, so a bad entry is reported rather than left
' unhandled.
Imports Cameo7.modCostCalculations
Imports Cameo7.modErrorCodes
Imports Cameo7.modSpecStructures
Imports Cameo7.modUtilities

Partial Public Class frmCosting
    Inherits DevExpress.XtraEditors.XtraForm

    ' Messages

    Private Sub LoadCostFields()

        ' Turns udtCosting into display text and writes back only WholesalePrice. Each labor row
        ' shows a count (0), a currency rate (1) and their product rounded to cents (2).
        Dim dWholesaleAdd As Double = 0

        Try

            ' For example, Patterns0 of 3 and Patterns1 of 12.50 give 37.50 in txtPatterns2.
            txtPatterns0.text = udtCosting.Patterns0.ToString
            txtPatterns1.text = FormatCurrency(udtCosting.Patterns1)
            txtPatterns2.text = FormatCurrency(Math.Round(udtCosting.Patterns0 * udtCosting.Patterns1, 2))

            txtFitting0.text = udtCosting.Fitting0.ToString
            txtFitting1.text = FormatCurrency(udtCosting.Fitting1)
            txtFitting2.text = FormatCurrency(Math.Round(udtCosting.Fitting0 * udtCosting.Fitting1, 2))
            txtSample0.text = udtCosting.Sample0.ToString
            txtSample1.text = FormatCurrency(udtCosting.Sample1)
            txtSample2.text = FormatCurrency(Math.Round(udtCosting.Sample0 * udtCosting.Sample1, 2))
            txtFabric0.text = udtCosting.Fabric0.ToString
            txtFabric1.text = FormatCurrency(udtCosting.Fabric1)
            txtFabric2.text = FormatCurrency(Math.Round(udtCosting.Fabric0 * udtCosting.Fabric1, 2))
            txtLayout0.text = udtCosting.Layout0.ToString
            txtLayout1.text = FormatCurrency(udtCosting.Layout1)
            txtLayout2.text = FormatCurrency(Math.Round(udtCosting.Layout0 * udtCosting.Layout1, 2))
            txtCutting0.text = udtCosting.Cutting0.ToString
            txtCutting1.text = FormatCurrency(udtCosting.Cutting1)
            txtCutting2.text = FormatCurrency(Math.Round(udtCosting.Cutting0 * udtCosting.Cutting1, 2))
            txtSewing0.text = udtCosting.Sewing0.ToString
            txtSewing1.text = FormatCurrency(udtCosting.Sewing1)
            txtSewing2.text = FormatCurrency(Math.Round(udtCosting.Sewing0 * udtCosting.Sewing1, 2))
            txtFinish0.text = udtCosting.Finishing0.ToString
            txtFinish1.text = FormatCurrency(udtCosting.Finishing1)
            txtFinish2.text = FormatCurrency(Math.Round(udtCosting.Finishing0 * udtCosting.Finishing1, 2))
            txtMaterials.text = FormatCurrency(Math.Round(udtCosting.MaterialsCost, 2))
            txtDLabor.text = FormatCurrency(Math.Round(udtCosting.DLabor, 2))
            ' ILabor, ICosts and Margin are percentages, shown as plain rounded numbers rather
            ' than currency and read back by their Leave handlers.
            txtIDLabor.text = Math.Round(udtCosting.ILabor, 2).ToString
            txtIDCosts.text = Math.Round(udtCosting.ICosts, 2).ToString()
            txtMfgCost.text = FormatCurrency(Math.Round(udtCosting.TotalMfgCost, 2))
            txtMargin.text = Math.Round(udtCosting.Margin, 2).ToString()

            ' The margin amount is rounded to cents and formatted, and the text is converted back
            ' to Double on assignment; with TotalMfgCost 200 and Margin 25 it is 50, so
            ' WholesalePrice becomes 250.
            dWholesaleAdd = FormatCurrency(Math.Round((udtCosting.TotalMfgCost * (udtCosting.Margin / 100)), 2))
            udtCosting.WholesalePrice = Math.Round((udtCosting.TotalMfgCost + dWholesaleAdd), 2)
            txtWholesalePrice.text = (FormatCurrency(udtCosting.WholesalePrice))
            ' Indirect labor applies ILabor as a percent of direct labor only; DLabor 80 at 15
            ' gives 12.00.
            txtIDLaborTotal.text = (FormatCurrency(Math.Round((udtCosting.DLabor * (udtCosting.ILabor / 100)), 2)))
            ' Indirect cost applies ICosts to materials plus direct labor; 100 plus 80 at 10 gives
            ' 18.00.
            txtIDCostsTotal.text = (FormatCurrency(Math.Round(((udtCosting.MaterialsCost + udtCosting.DLabor) * (udtCosting.ICosts / 100)), 2)))
            ' Same figure as dWholesaleAdd, computed again for display.
            txtMarginTotal.text = (FormatCurrency(Math.Round(udtCosting.TotalMfgCost * (udtCosting.Margin / 100), 2)))

        Catch ex As Exception

            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' A typed materials total replaces the one summed from the list until the next add or delete
    ''' sums the list again. The calculations run before LoadCostFields because it only displays
    ''' what udtCosting already holds, so calling it first would show the old totals.
    ''' </summary>
    Private Sub txtMaterials_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaterials.Leave

        Try

            ' CDbl throws on empty or non-numeric text. The error is passed to GeneralError.
            udtCosting.MaterialsCost = Math.Round(CDbl(txtMaterials.Text), 2)
            CalcLaborCost()
            CalcTotalMfgCost()
            LoadCostFields()

        Catch ex As Exception

            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Same sequence for the indirect labor percentage, stored rounded to two places, so 12.346
    ''' becomes 12.35.
    ''' </summary>
    Private Sub txtIDLabor_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIDLabor.Leave

        Try

            udtCosting.ILabor = Math.Round(CDbl(txtIDLabor.Text), 2)
            CalcLaborCost()
            CalcTotalMfgCost()
            LoadCostFields()

        Catch ex As Exception

            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Same sequence for the indirect cost percentage.
    ''' </summary>
    Private Sub txtIDCosts_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIDCosts.Leave

        Try

            udtCosting.ICosts = Math.Round(CDbl(txtIDCosts.Text), 2)
            CalcLaborCost()
            CalcTotalMfgCost()
            LoadCostFields()

        Catch ex As Exception

            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Same sequence for the margin, which LoadCostFields uses to derive the wholesale price.
    ''' </summary>
    Private Sub txtMargin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMargin.Leave

        Try

            udtCosting.Margin = Math.Round(CDbl(txtMargin.Text), 2)
            CalcLaborCost()
            CalcTotalMfgCost()
            LoadCostFields()

        Catch ex As Exception

            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Only the first selected row is removed, even when several are selected. A response of 2 from
    ''' the two-button CustomBox confirms the delete.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim iMaterialCount As Integer = 0
        Dim dMaterialsCostTotal As Double = 0
        Dim iSelectCount As Integer = 0

        Try

            'Delete a material
            iSelectCount = lvwMaterials.SelectedItems.Count

            If iSelectCount > 0 Then

                sMsg = "Delete selected material?"

                iResponse = CustomBox(sMsg, 2)

                If iResponse = 2 Then

                    lvwMaterials.Items.Remove(Me.lvwMaterials.SelectedItems(0))

                    iMaterialCount = lvwMaterials.Items.Count

                    ' The remaining rows are summed from the subtotal column, index 5, whose
                    ' currency text CDbl converts back; deleting the last row leaves 0.
                    For i = 0 To iMaterialCount - 1

                        dMaterialsCostTotal += CDbl(lvwMaterials.Items(i).SubItems(5).Text)

                    Next

                    ' LoadCostFields below replaces this plain-number text with currency format.
                    txtMaterials.text = Math.Round(dMaterialsCostTotal, 2).ToString

                    udtCosting.MaterialsCost = Math.Round(dMaterialsCostTotal, 2)

                    ' Unlike the Leave handlers, this path does not call CalcLaborCost.
                    CalcTotalMfgCost()
                    LoadCostFields()

                    ' btnAdd_Click also sets bSaveCostSheet to False after it changes the list.
                    bSaveCostSheet = False

                End If

            Else

                'Select a material to delete
                sMsg = "Please select the material to delete?"

                iResponse = CustomBox(sMsg, 1)

            End If

        Catch ex As Exception

            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        Dim dMaterialSubTotal As Double = 0
        Dim dMaterialQty As Double = 0
        Dim dMaterialPrice As Double = 0
        Dim sUnits As String = ""

        Try

            'Check for zero price before adding material
            If txtPrice.Text = "0" Then

                ' Only the exact text "0" triggers this prompt, so text such as "0.00" skips it. A
                ' response of 1 cancels the add.
                sMsg = "Price is set to 0.  Add material anyway?"

                iResponse = CustomBox(sMsg, 2)

                If iResponse = 1 Then

                    Exit Sub

                End If

            End If

            'Add material
            If udtMaterial.Name <> "" Then

                ' CDbl throws on non-numeric quantity or price, and then no row is added. The
                ' subtotal is rounded to cents, so 2.5 at 4.10 gives 10.25.
                dMaterialQty = CDbl(txtQty.Text)
                dMaterialPrice = CDbl(txtPrice.Text)
                sUnits = cboUnits.text
                dMaterialSubTotal = Math.Round(dMaterialQty * dMaterialPrice, 2)

                ' The columns are group, code plus name, quantity, units, price and subtotal, the
                ' same layout as LoadCostSheetListView. The subtotal must stay at index 5 because
                ' CalcMaterialsCost and btnDelete_Click sum that column.
                Dim oItem As New ListViewItem
                oItem.Text = udtMaterial.Group
                oItem.SubItems.Add(udtMaterial.Code + " " + udtMaterial.Name)
                oItem.SubItems.Add(dMaterialQty)
                oItem.SubItems.Add(sUnits)
                oItem.SubItems.Add(FormatCurrency(dMaterialPrice))
                oItem.SubItems.Add(FormatCurrency(dMaterialSubTotal))

                ' Tag holds the row's own ListViewItem.
                lvwMaterials.Items.Add(oItem).Tag = oItem
                oItem = Nothing

                'Clear the fields
                udtMaterial.Name = ""
                ' Once Name is cleared, clicking again without a new selection falls to the prompt
                ' in the Else branch.
                udtMaterial.Group = ""
                udtMaterial.Units = ""
                udtMaterial.Price = 0
                txtQty.Text = ""
                txtPrice.Text = ""
                cboUnits.Text = ""
                ' MaterialCount must match the row count before CalcMaterialsCost runs, because
                ' that method loops over exactly that many rows.
                udtCosting.MaterialCount = lvwMaterials.Items.Count

                'Update totals
                CalcMaterialsCost()

                bSaveCostSheet = False

            Else

                'Select a material to be added
                sMsg = "Please select the material to add?"

                iResponse = CustomBox(sMsg, 1)

            End If

        Catch ex As Exception

            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Builds one row from the i-th entries of udtCosting's material collections, in the same
    ''' layout as btnAdd_Click. An out-of-range i raises an error that goes to GeneralError. It does
    ''' not recalculate totals or change MaterialCount.
    ''' </summary>
    Private Sub LoadCostSheetListView(ByVal i As Integer)

        Try

            Dim oItem As New ListViewItem
            oItem.Text = udtCosting.MaterialGroup(i)
            oItem.SubItems.Add(udtCosting.MaterialName(i))
            oItem.SubItems.Add(udtCosting.MaterialQuantity(i))
            oItem.SubItems.Add(udtCosting.MaterialUnits(i))
            oItem.SubItems.Add(FormatCurrency(udtCosting.MaterialPrice(i)))
            oItem.SubItems.Add(FormatCurrency(udtCosting.MaterialSubTotal(i)))

            lvwMaterials.Items.Add(oItem).Tag = oItem
            oItem = Nothing

            'Clear the fields
            udtMaterial.Name = ""
            ' Clears the material selection and the entry boxes, as after a manual add.
            udtMaterial.Group = ""
            udtMaterial.Units = ""
            udtMaterial.Price = 0
            txtQty.Text = ""
            txtPrice.Text = ""
            cboUnits.Text = ""

        Catch ex As Exception

            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Sums the subtotal column of the first MaterialCount rows into MaterialsCost, then recomputes
    ''' the manufacturing total and redraws the boxes; rows of 10.25 and 4.75 give 15.00. If
    ''' MaterialCount exceeds the number of rows, Items.Item(i) throws before any total is stored.
    ''' </summary>
    Private Sub CalcMaterialsCost()

        Dim i As Integer = 0
        Dim dMaterialsCostTotal As Double = 0

        Try

            'Calc the materials cost totals
            For i = 0 To udtCosting.MaterialCount - 1

                dMaterialsCostTotal += CDbl(lvwMaterials.Items.Item(i).SubItems.Item(5).Text)

            Next

            udtCosting.MaterialsCost = Math.Round(dMaterialsCostTotal, 2)

            ' LoadCostFields writes this box again with the same value.
            txtMaterials.text = FormatCurrency(udtCosting.MaterialsCost)

            CalcTotalMfgCost()
            LoadCostFields()

        Catch ex As Exception

            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

End Class
