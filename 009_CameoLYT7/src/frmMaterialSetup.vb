Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Public Class frmMaterialSetup
   Private sMsg As String = ""                                                                            'Message Text
   Private iResponse As Integer = 0                                                                       'Response from MessageBox
   Private sNodeText As String = ""
   ''' <summary>
   ''' Set to True during Load; the group, spread-type and tree-node handlers check it so that
   ''' events raised while the controls are being filled do not change udtLayout or reset the form.
   ''' </summary>
   Dim bIsLoading As Boolean = True

   Private Sub frmMaterialSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Try
         bIsLoading = True
         Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
         udtMaterial.Type = "Material"                                                                   'Material Type

         LoadMaterialSetupControlArrays()                                                                'Initialize Control Arrays
         LoadMaterialGroups()                                                                            'Get Material Groups
         LoadSpreadTypes()                                                                               'Load Spread Types for Combobox
         LoadMaterialsListBox()

         'Units
         lblUnits0.Text = udtGlobal.sUnits
         lblUnits1.Text = udtGlobal.sUnits
         lblSelvage0.Text = udtGlobal.sUnits
         lblSelvage1.Text = udtGlobal.sUnits

         txtFWidth.ReplacePeriod = gbCommaSep
         txtFLength.ReplacePeriod = gbCommaSep
         txtTop.ReplacePeriod = gbCommaSep
         txtBottom.ReplacePeriod = gbCommaSep

         txtFWidth.Focus()

      Catch ex As Exception
         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         GeneralError(st, ex)
      Finally
         ' Cleared in Finally so the handlers work again even if a loading step throws; otherwise
         ' every guarded handler would stay inert.
         bIsLoading = False
      End Try
   End Sub
   Private Sub cboSpreadType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSpreadType.SelectedIndexChanged
      ' Stores the selected index as text, but btnNext_ItemClick later overwrites SpreadType with
      ' the combo's displayed text before comparing it with spread names.
      If Not bIsLoading Then udtLayout.SpreadType = cboSpreadType.SelectedIndex.ToString
   End Sub
   Private Sub btnNext_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.ItemClick
      Try
         'If no fabric width is entered, report error
         If txtFWidth.Text = "" Or txtFWidth.Text = "0" Then
            ' Width is refused when blank or exactly "0"; other spellings of zero such as "0.0"
            ' pass this check, while the length check below refuses only a blank entry.
            sMsg = "Fabric width must be entered."
            iResponse = CustomBox(sMsg, eMessage.Informational)
            Me.txtFWidth.Focus()
            Exit Sub
         End If
         'If no fabric length is entered, report error
         If txtFLength.Text = "" Then
            sMsg = "Fabric length must be entered."
            iResponse = CustomBox(sMsg, eMessage.Informational)
            Me.txtFLength.Focus()
            Exit Sub
         End If
         ' Entries are in display units and dividing by udtGlobal.dUnits gives inches; for
         ' example, with dUnits 2.54 an entry of 152.4 stores 60.
         If txtFWidth.Text <> "" Then udtLayout.FWidth = CDbl(txtFWidth.Text) / udtGlobal.dUnits
         If txtFLength.Text <> "" Then udtLayout.FLength = CDbl(txtFLength.Text) / udtGlobal.dUnits

         ' The Display fields keep the raw typed numbers, unconverted and unaffected by the spread
         ' halving below.
         udtLayout.DisplayLength = CDbl(txtFLength.Text)
         udtLayout.DisplayWidth = CDbl(txtFWidth.Text)

         'UNITS CONVERSION 
         If txtTop.Text <> "" Then udtLayout.TopSelvage = CDbl(txtTop.Text) / udtGlobal.dUnits
         ' A blank selvage box leaves the existing udtLayout value unchanged rather than zeroing
         ' it.
         If txtBottom.Text <> "" Then udtLayout.BottomSelvage = CDbl(txtBottom.Text) / udtGlobal.dUnits
         udtLayout.SpreadType = cboSpreadType.Text


         'Adjust for spread type
         If udtLayout.SpreadType = "Folded" Or _
            udtLayout.SpreadType = "Tube" Or _
            udtLayout.SpreadType = "Center Selvage" Then udtLayout.FWidth /= 2
         ' Exact, case-sensitive name matches: Folded, Tube and Center Selvage halve the stored
         ' width (60 becomes 30), and Faced halves the stored length.
         If udtLayout.SpreadType = "Faced" Then udtLayout.FLength /= 2

         ' The form is disposed before the next form opens; the values are handed over only
         ' through udtLayout.
         Me.Dispose()
         frmMarkerSetup.MdiParent = frmMain
         Call frmMarkerSetup.Show()
      Catch ex As Exception
         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         ' Errors from conversion, for example non-numeric text in CDbl, are reported without a
         ' dialog, and the form stays open.
         GeneralErrorNoDialog(st, ex)
      End Try
   End Sub
   Private Sub btnBack_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.ItemClick
      ' Going back skips validation, and any values already written to udtLayout are kept.
      Me.Dispose()
      frmLayoutSetup.MdiParent = frmMain
      Call frmLayoutSetup.Show()
   End Sub
   Private Sub btnHelp_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
      Call frmHelp.Show()
   End Sub
   Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
      If bIsLoading Then Exit Sub
      ' A group change wipes the stripe drawing and all entries, then rebuilds the material tree.
      udtLayout.MaterialGroup = cboGroup.Text
      CADStripes.ClearDrawing()                                                                       'Clear the Stripes/Plaids CAD Control
      CADStripes.RedrawTool()                                                                         'Redraw Stripes/Plaids
      ' 72 inches expressed in display units and rounded to two places; for example, dUnits 2.54
      ' gives 182.88.
      txtFLength.Text = Math.Round(72 * udtGlobal.dUnits, 2).ToString                                 'Reset Fabric Length to 72 inches
      txtFWidth.Text = ""
      txtTop.Text = ""
      txtBottom.Text = ""
      cboSpreadType.Text = ""
      LoadMaterialsListBox()
   End Sub
   ''' <summary>
   ''' Needs udtLayout.MaterialName to be set first; it resets the inputs, lets LoadMaterialRecord
   ''' fill udtLayout, then copies those values back into the controls.
   ''' </summary>
   Private Sub OpenMaterialRecord()
      Try
         If udtLayout.MaterialName = "" Then
            sMsg = "Please select a material record to load."
            iResponse = CustomBox(sMsg, eMessage.Informational)
            Exit Sub
         End If
         CADStripes.ClearDrawing()                                                                       'Clear the Stripes/Plaids CAD Control
         CADStripes.RedrawTool()                                                                         'Redraw Stripes/Plaids
         txtFLength.Text = Math.Round(72 * udtGlobal.dUnits, 2).ToString                                 'Reset Fabric Length to 72 inches
         txtFWidth.Text = ""
         txtTop.Text = ""
         txtBottom.Text = ""
         cboSpreadType.Text = ""

         LoadMaterialRecord()

         ' The group is set before the other fields, so any reset triggered by
         ' cboGroup_SelectedIndexChanged runs before they are filled; width and selvages are shown
         ' exactly as udtLayout holds them, and length keeps the 72-inch reset.
         cboGroup.Text = udtLayout.MaterialGroup
         cboSpreadType.Text = udtLayout.SpreadType
         txtFWidth.Text = udtLayout.FWidth.ToString
         txtTop.Text = udtLayout.TopSelvage.ToString
         txtBottom.Text = udtLayout.BottomSelvage.ToString

         'If a stripe/plaid was associated with this layout, show it now
         If udtLayout.StripePlaid <> "" Then
            udtStripe.StripePlaidName = udtLayout.StripePlaid                                            'Add to the Structure
            ' Assigned before LoadStripesRecord and ShowStripePlaid, which run after it.
            gActiveCAD = CADStripes                                                                      'Assign to the Global CADControl
            LoadStripesRecord()                                                                          'Load Stripes/Plaid record
            ShowStripePlaid()                                                                            'Redisplay Stripes/Plaids
         End If

      Catch ex As Exception
         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         GeneralError(st, ex)
      End Try
   End Sub
   Private Sub tvMaterials_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvMaterials.NodeMouseClick
      If bIsLoading Then Exit Sub
      ' Cleared first so a node whose Tag text is empty leaves no stale name and opens nothing,
      ' although Next is still enabled.
      udtLayout.MaterialName = ""
      udtLayout.MaterialName = e.Node.Tag.ToString                                                     'Get MaterialName from Child Node
      If udtLayout.MaterialName <> "" Then OpenMaterialRecord()
      btnNext.Enabled = True
   End Sub
   Private Sub chkExpand_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExpand.CheckedChanged
      ' The checkbox toggles between expanding and collapsing every node of the material tree.
      Select Case chkExpand.Checked
         Case True
            Call Me.tvMaterials.ExpandAll()
         Case Else
            Call Me.tvMaterials.CollapseAll()
      End Select
   End Sub
End Class
