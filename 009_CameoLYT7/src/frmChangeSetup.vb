' Dialog for changing the active layout's name, fabric width, length, selvages and spread type. On
' load it copies udtLayout into the fields, converting stored values to display units with
' udtGlobal.dUnits. Apply validates the fields, writes the values back in stored units, adjusts
' width and length for the spread type, redraws the layout with the global drawing routines and
' refreshes the frmYardage status captions. Cancel disposes the form without writing anything
' back.
Imports DevExpress.XtraBars

Public Class frmChangeSetup
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim bIsLoading As Boolean = True
    Private Sub frmSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            txtLayoutName.Text = udtLayout.Name
            ' Width is shown from DisplayWidth, the value as typed, because the stored FWidth may
            ' already have been halved for Folded or Tube spreads.
            txtFWidth.Text = udtLayout.DisplayWidth.ToString
            ' A zero length defaults to 72 stored units before conversion, so the field is never
            ' shown as 0.
            If udtLayout.FLength = 0 Then
                udtLayout.FLength = 72
            End If
            ' Faced spreads show double the stored length because Apply halves it; with FLength
            ' 72, dUnits 1 and Faced, the field shows 144.
            udtLayout.DisplayLength = Math.Round(udtLayout.FLength * udtGlobal.dUnits * If(udtLayout.SpreadType = "Faced", 2, 1), 2)
            txtFLength.Text = udtLayout.DisplayLength.ToString
            txtTop.Text = (udtLayout.TopSelvage * udtGlobal.dUnits).ToString
            txtBottom.Text = (udtLayout.BottomSelvage * udtGlobal.dUnits).ToString

            cboSpreadType.Properties.Items.Add("Flat")
            cboSpreadType.Properties.Items.Add("Folded")
            cboSpreadType.Properties.Items.Add("Tube")
            cboSpreadType.Properties.Items.Add("Faced")
            cboSpreadType.Text = udtLayout.SpreadType

            lblUnits0.Text = udtGlobal.sUnits
            lblUnits1.Text = udtGlobal.sUnits
            lblSelvage0.Text = udtGlobal.sUnits
            lblSelvage1.Text = udtGlobal.sUnits

            txtFWidth.ReplacePeriod = gbCommaSep
            txtFLength.ReplacePeriod = gbCommaSep
            txtTop.ReplacePeriod = gbCommaSep
            txtBottom.ReplacePeriod = gbCommaSep

            txtFWidth.Focus()
        Catch ex As System.Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub
    Private Sub cmdApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply.ItemClick
        ' Width rejects both empty and "0", while length below rejects only empty.
        If txtFWidth.Text = "" Or txtFWidth.Text = "0" Then
            sMsg = "Fabric width must be entered."
            iResponse = CustomBox(sMsg, 1)
            txtFWidth.Focus()
            Exit Sub
        End If

        If txtFLength.Text = "" Then
            sMsg = "Fabric length must be entered."
            iResponse = CustomBox(sMsg, 1)
            txtFLength.Focus()
            Exit Sub
        End If

        ' With the name unchanged the user is asked to overwrite, and a response of 1 leaves the
        ' dialog open with nothing applied. A new name has its spaces replaced by underscores.
        If txtLayoutName.Text = udtLayout.Name Then
            sMsg = "The layout name has not been changed.  Overwrite existing layout?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 1 Then
                Exit Sub
            End If
        Else
            udtLayout.Name = txtLayoutName.Text
            udtLayout.Name = ReplaceSpace(udtLayout.Name, "_")
        End If

        Me.Hide()

        ' Entered values are divided by dUnits to get stored units, while the Display fields keep
        ' the values exactly as typed.
        udtLayout.FWidth = CDbl(txtFWidth.Text) / (udtGlobal.dUnits)
        udtLayout.FLength = CDbl(txtFLength.Text) / (udtGlobal.dUnits)
        udtLayout.DisplayLength = CDbl(txtFLength.Text)
        udtLayout.DisplayWidth = CDbl(txtFWidth.Text)
        udtLayout.TopSelvage = If(txtTop.Text = "", 0, CDbl(txtTop.Text)) / (udtGlobal.dUnits)
        udtLayout.BottomSelvage = If(txtBottom.Text = "", 0, CDbl(txtBottom.Text)) / (udtGlobal.dUnits)
        udtLayout.SpreadType = cboSpreadType.Text
        ' Folded, Tube and Center Selvage store half the entered width; with dUnits 1, entering 60
        ' for Folded gives FWidth 30 and DisplayWidth 60.
        If udtLayout.SpreadType = "Folded" Or udtLayout.SpreadType = "Tube" Or udtLayout.SpreadType = "Center Selvage" Then
            udtLayout.FWidth = udtLayout.FWidth / 2
        End If
        ' Faced stores half the entered length, rounded to two places; this matches the doubling
        ' done on load.
        If udtLayout.SpreadType = "Faced" Then
            udtLayout.FLength = Math.Round(udtLayout.FLength / 2, 2)
        End If
        ' The CAD view is hidden while walls, stripes and guides are erased and the rectangle is
        ' redrawn, then shown again.
        gActiveCAD.Visible = False
        EraseWalls()
        Call EraseStripePlaid()
        EraseGuides()
        DrawRectangle()
        AddSpreadText()

        If gbShowStripePlaid Then
            ShowStripePlaidOnLayout()
        End If

        gActiveCAD.Visible = True

        Dim sLen As String = ""
        Dim sLen2 As String = udtLayout.DisplayLength & " " & udtGlobal.sUnits
        ' Unit 0 divides by 12 and then by 3, so 72 gives 2. Unit 1 multiplies by 0.01, so 150
        ' gives 1.5. Any other unit leaves the second length empty.
        Select Case udtGlobal.iUnits
            Case 0
                sLen = Math.Round(((udtLayout.DisplayLength / 12) / 3), 2) & " " & udtGlobal.sYdUnits
            Case 1
                sLen = Math.Round(udtLayout.DisplayLength * 0.01, 2) & " " & udtGlobal.sYdUnits
        End Select
        frmYardage.lblCurrLengthIns.Caption = "Current Length: " & sLen2 & " / " & sLen
        frmYardage.lblCurrWidth.Caption = "Width: " & udtLayout.DisplayWidth & " " & udtGlobal.sUnits

        ' A spread type outside these four leaves the existing caption unchanged.
        Select Case udtLayout.SpreadType
            Case "Flat"
                frmYardage.lblSpreadType.Caption = "Spread Type: Flat"
            Case "Folded"
                frmYardage.lblSpreadType.Caption = "Spread Type: Folded"
            Case "Tube"
                frmYardage.lblSpreadType.Caption = "Spread Type: Tube"
            Case "Faced"
                frmYardage.lblSpreadType.Caption = "Spread Type: Faced"
        End Select

        frmYardage.lblCurrLengthIns.Visibility = BarItemVisibility.Always
        frmYardage.lblCurrWidth.Visibility = BarItemVisibility.Always
        frmYardage.lblSpreadType.Visibility = BarItemVisibility.Always
        frmYardage.sbStyleNum.Caption = "Layout Name: " & udtLayout.Name
        'This prevents the rectangle frame from snapping to the screen.
        gActiveCAD.SetConstructionPoint(False)
        frmYardage.btnShowStripes.Enabled = True
        frmYardage.btnCalculate.Enabled = True
        frmYardage.btnOverride.Enabled = True

        Call EnableToolbox(True)
        gActiveCAD.ZoomAllTool()

        'Prevent the user from opening/creating a new layout w/o saving the current one.
        gbLayoutSet = True
        gbLayoutSaved = False

        ' The form is disposed, not just hidden, so every open of the dialog reloads its fields
        ' from udtLayout.
        Me.Dispose()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.ItemClick
        Me.Dispose()
    End Sub
    Private Sub btnHelp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub
End Class
