' Event handlers of the docker form, linking its editors and buttons to module-level state and to
' the CAD control `gActiveCAD`. Option buttons, check buttons and combos only record a choice in
' shared fields such as `iScaleDirection`, `iRotateDirection`, `iLocatePointType`, `SelFilter`,
' the `iCH` and `iOF` fields and the `Temp` fields. The matching Apply button then passes those
' fields to an `...Event` routine, so a selection must be made before Apply, and Apply always uses
' the last value stored. Most handlers return at once while `bIsLoading` is True, so filling the
' controls programmatically does not overwrite that state. `iRotateDirection` is shared by the
' rotate-by-angle, rotate-by-units and square-line panels, so the option clicked last in any of
' them is what each of those Apply buttons uses.
Imports DevExpress.XtraEditors
Imports CADEngineCameo
Imports AxWMPLib
Partial Public Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    '========================================================================================
    '   ROTATION VARIABLES
    '========================================================================================
    '========================================================================================
    '   SCALE VARIABLES
    '========================================================================================
    '========================================================================================
    '   LOCATE POINTS VARIABLES
    '========================================================================================
    '========================================================================================
    '   PROPERTIES VARIABLES
    '========================================================================================
    '========================================================================================
    '   CHANGE PROPERTIES VARIABLES
    '========================================================================================
    '========================================================================================
    '   OFFSET VARIABLES
    '========================================================================================

    Private Sub SetOFDockerForCommaSep()
        ' Sets the offset preset captions to match the decimal separator flagged by `gbCommaSep`.
        ' This matters because `chkOF_CheckedChanged` parses the caption with `CDbl`, which reads
        ' the current culture. A caption written with the other separator could fail to parse or
        ' give a different number.
        If gbCommaSep = True Then
            chkOF0.Text = "0,3"
            chkOF1.Text = "0,6"
            chkOF2.Text = "1"
            chkOF3.Text = "1,3"
            chkOF4.Text = "1,6"
            chkOF5.Text = "2"
            chkOF6.Text = "2,5"
            chkOF7.Text = "3"
        Else
            chkOF0.Text = "0.3"
            chkOF1.Text = "0.6"
            chkOF2.Text = "1"
            chkOF3.Text = "1.3"
            chkOF4.Text = "1.6"
            chkOF5.Text = "2"
            chkOF6.Text = "2.5"
            chkOF7.Text = "3"
        End If
    End Sub

    ''' <summary>
    ''' Clears the list first so that calling this again does not add duplicates, then adds the name
    ''' of every installed font family. The name picked here is stored in `udtText.FontName` by
    ''' `cboTEChangeFont_SelectedIndexChanged`.
    ''' </summary>
    Private Sub FillFontCombo()
        cboTEChangeFont.Properties.Items.Clear()
        For Each fmyfamily As FontFamily In System.Drawing.FontFamily.Families
            cboTEChangeFont.Properties.Items.Add(fmyfamily.Name)
        Next
    End Sub

    ''' <summary>
    ''' Starts as True and turns False only when the CAD control reports an empty selection. In that
    ''' case it also shows the prompt through `CustomBox`, so a caller only needs to stop on False.
    ''' </summary>
    Public Function CheckForSelected() As Boolean

        CheckForSelected = True

        If gActiveCAD.IsAnythingSelected() = False Then
            sMsg = "Please select objects."
            iResponse = CustomBox(sMsg, 1)
            CheckForSelected = False
        End If

    End Function

    ''' <summary>
    ''' Both scale options share this handler. The clicked option's `Tag` must hold an integer,
    ''' which becomes the direction that `cmdSZApply_Click` passes to `ScaleEvent`.
    ''' </summary>
    Private Sub optScale(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optScale1.Click, optScale2.Click
        Dim Index As Integer
        If bIsLoading = True Then Exit Sub
        Index = CInt(CType(sender, CheckEdit).Tag)
        iScaleDirection = Index
    End Sub

    Private Sub cmdSZApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSZApply.Click
        ScaleEvent(iScaleDirection)
    End Sub

    ''' <summary>
    ''' While proportional scaling is on, every edit of the first factor is copied into the second,
    ''' so both boxes always hold the same text.
    ''' </summary>
    Private Sub txtSZ0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSZ0.TextChanged
        If bIsLoading = True Then Exit Sub
        If bScaleProportional = True Then
            txtSZ1.Text = txtSZ0.Text
        End If
    End Sub

    ''' <summary>
    ''' This is the mirror of `txtSZ0_TextChanged`: in proportional mode an edit here is copied into
    ''' the first factor box.
    ''' </summary>
    Private Sub txtSZ1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSZ1.TextChanged
        If bIsLoading = True Then Exit Sub
        If bScaleProportional = True Then
            txtSZ0.Text = txtSZ1.Text
        End If
    End Sub

    ''' <summary>
    ''' `Static h` keeps its value between clicks and is separate from the down button's `i`. For
    ''' example, "2.5" in the box becomes "3.5".
    ''' </summary>
    Private Sub cmdSZUp0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSZUp0.Click
        Static h As Double
        ' Non-numeric text reuses the previous value, as the down button does.
        If IsNumeric(txtSZ0.Text) Then h = CDbl(txtSZ0.Text)
        h = h + 1
        txtSZ0.Text = CStr(h)
    End Sub

    ''' <summary>
    ''' Subtracts 1 only when the value is at least 1. For example, 1.5 becomes 0.5, 1 becomes 0,
    ''' and 0.5 stays 0.5. The `Static i` keeps the last value when the box text is not numeric.
    ''' </summary>
    Private Sub cmdSZDown0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSZDown0.Click
        Static i As Double
        If IsNumeric(txtSZ0.Text) Then i = CDbl(txtSZ0.Text)
        If i >= 1 Then 'no negative scale
            i = i - 1
        End If
        txtSZ0.Text = CStr(i)
    End Sub

    ''' <summary>
    ''' Same rule as `cmdSZDown0_Click`, applied to the second factor box, with its own remembered
    ''' value `j`.
    ''' </summary>
    Private Sub cmdSZDown1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSZDown1.Click
        Static j As Double
        If IsNumeric(txtSZ1.Text) Then j = CDbl(txtSZ1.Text)
        If j >= 1 Then 'no negative scale
            j = j - 1
        End If
        txtSZ1.Text = CStr(j)
    End Sub

    ''' <summary>
    ''' Steps the second factor up by 1, for example "4" becomes "5". It keeps its own `Static k`
    ''' apart from the other buttons.
    ''' </summary>
    Private Sub cmdSZ1Up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSZUp1.Click
        Static k As Double
        ' Non-numeric text reuses the previous value, as the down button does.
        If IsNumeric(txtSZ1.Text) Then k = CDbl(txtSZ1.Text)
        k = k + 1
        txtSZ1.Text = CStr(k)
    End Sub

    ''' <summary>
    ''' Only records the mode. Text already in the two boxes is not synchronised until one of them
    ''' is next edited.
    ''' </summary>
    Private Sub chkSZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSZ.CheckedChanged
        If bIsLoading = True Then Exit Sub
        bScaleProportional = CBool(chkSZ.Checked)
    End Sub

    ''' <summary>
    ''' Stores the clicked preset's integer `Tag` in the shared `iRotateDirection` and enables
    ''' Apply. Because the field is shared, a later click in the rotate-by-units panel replaces this
    ''' choice.
    ''' </summary>
    Private Sub RAButtons(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRA0.Click, optRA1.Click, optRA2.Click, optRA3.Click, optRA4.Click, optRA5.Click, optRA6.Click
        Dim Index As Integer
        If bIsLoading = True Then Exit Sub
        cmdRAApply.Enabled = True
        Index = CInt(CType(sender, CheckEdit).Tag)
        iRotateDirection = Index
    End Sub

    ''' <summary>
    ''' Any text other than empty or exactly "0" clears all seven presets, so a typed angle and a
    ''' preset never both look chosen. The test is on the string, so "0.0" counts as a new angle.
    ''' `iRotateDirection` keeps its last value.
    ''' </summary>
    Private Sub txtRA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRA.TextChanged
        If bIsLoading = True Then Exit Sub
        If txtRA.Text <> "" And txtRA.Text <> "0" Then
            cmdRAApply.Enabled = True
            optRA0.Checked = False
            optRA1.Checked = False
            optRA2.Checked = False
            optRA3.Checked = False
            optRA4.Checked = False
            optRA5.Checked = False
            optRA6.Checked = False
        End If
    End Sub

    Private Sub cmdRAApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRAApply.Click
        RotateByAngleEvent(iRotateDirection)
    End Sub

    Private Sub cmdSEApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSEApply.Click
        SelectionEvent()
    End Sub

    ''' <summary>
    ''' The clicked button's `Tag` chooses the action: 0 selects everything, while 1 to 3 start the
    ''' crossing, window and adjoining selection tools. Any other `Tag` runs no tool but still sets
    ''' `gbDockerSelect`.
    ''' </summary>
    Private Sub cmdSEButtons(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSE0.Click, cmdSE1.Click, cmdSE2.Click, cmdSE3.Click
        Dim bSuccess As Boolean
        If bIsLoading = True Then Exit Sub
        Dim eButton As CheckButton = CType(sender, CheckButton)
        If eButton IsNot Nothing Then
            Select Case CInt(eButton.Tag)
                Case 0
                    bSuccess = gActiveCAD.SelectAll
                Case 1
                    gActiveCAD.SelectCrossingTool()
                Case 2
                    gActiveCAD.SelectWindowTool()
                Case 3
                    gActiveCAD.SelectAdjoiningTool()
            End Select

            gbDockerSelect = True
        End If
    End Sub

    Private Sub cmdTEChangeApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTEChangeApply.Click
        TextChangeEvent()
    End Sub

    ''' <summary>
    ''' Trims the chosen font name before storing it in `udtText`.
    ''' </summary>
    Private Sub cboTEChangeFont_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTEChangeFont.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        udtText.FontName = Trim(Me.cboTEChangeFont.Text)
    End Sub

    Private Sub cmdCOApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCOApply.Click
        CopyObjectsEvent()
    End Sub

    Private Sub cmdSGApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSGApply.Click
        SegmentEvent()
    End Sub

    ''' <summary>
    ''' Reads the colour straight from the editor at Apply time, so `OffsetEvent` gets the editor's
    ''' current colour together with the width, style and layer held in the shared `iOF` fields.
    ''' </summary>
    Private Sub cmdOFApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOFApply.Click
        iOFColor = cboOFColorEdit.Color
        OffsetEvent(iOFWidth, iOFStyle, iOFLayer, iOFColor)
    End Sub

    ''' <summary>
    ''' The combo's position is translated through `LineStyleArray`, so the order of the combo items
    ''' must match that array.
    ''' </summary>
    Private Sub cboOFStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOFStyle.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        Dim iTempStyle As Integer = cboOFStyle.SelectedIndex
        iOFStyle = LineStyleArray(iTempStyle)
    End Sub

    ''' <summary>
    ''' White is rejected in two ways. `Color` equality also compares whether a colour is named, so
    ''' `Color.White` would not equal an unnamed 255,255,255 value; the RGB test catches that case,
    ''' ignoring alpha. Both the field and the editor are then reset to black.
    ''' </summary>
    Private Sub cboOFColorEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOFColorEdit.EditValueChanged
        iOFColor = CType(cboOFColorEdit.EditValue, System.Drawing.Color)
        If iOFColor = System.Drawing.Color.White Or (iOFColor.R = 255 And iOFColor.G = 255 And iOFColor.B = 255) Then
            iResponse = CustomBox("Please choose a color other than white.", 1)
            iOFColor = System.Drawing.Color.Black
            cboOFColorEdit.EditValue = System.Drawing.Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Whichever option is clicked is checked, its own text box is enabled and focused, and the
    ''' other box is disabled. The stored type, 0 or 1, is what `cmdLPApply_Click` passes to
    ''' `LocatePointsEvent`.
    ''' </summary>
    Private Sub optLPButtons(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLP0.Click, optLP1.Click
        Dim Index As Integer
        If bIsLoading = True Then Exit Sub
        Index = CInt(CType(sender, CheckEdit).Tag)
        Select Case Index
            Case Is = 0
                optLP0.Checked = True
                txtLP0.Enabled = True
                txtLP1.Enabled = False
                iLocatePointType = 0
                txtLP0.Focus()

            Case Is = 1
                optLP1.Checked = True
                txtLP0.Enabled = False
                txtLP1.Enabled = True
                iLocatePointType = 1
                txtLP1.Focus()
        End Select
    End Sub

    Private Sub cmdLPApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLPApply.Click
        LocatePointsEvent(iLocatePointType)
    End Sub

    ''' <summary>
    ''' This handler is wired to `Click`, not `CheckedChanged`. The clicked option's `Tag` replaces
    ''' the shared `iRotateDirection`, the same field the rotate-by-angle and square-line Apply
    ''' buttons read.
    ''' </summary>
    Private Sub optRUDirection0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRUDirection0.Click, optRUDirection1.Click
        Dim Index As Integer
        If bIsLoading = True Then Exit Sub
        Index = CInt(CType(sender, CheckEdit).Tag)
        iRotateDirection = Index
        cmdRUApply.Enabled = True
    End Sub

    Private Sub cmdRUApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRUApply.Click
        RotateByUnitsEvent(iRotateDirection)
    End Sub

    Private Sub btnSQFlip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSQFlip.Click
        FlipSquareLine()
    End Sub

    ''' <summary>
    ''' Uses the shared `iRotateDirection`, so the direction comes from whichever rotate option was
    ''' clicked last.
    ''' </summary>
    Private Sub cmdSQApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSQApply.Click
        SquareLineEvent(iRotateDirection)
    End Sub

    Private Sub cmdRCApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRCApply.Click
        RadialCopyEvent()
    End Sub

    Private Sub cmdSKApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSKApply.Click
        SpecEvent()
    End Sub

    ''' <summary>
    ''' Builds the filter from `SelFilter`, passing -1 as the third argument instead of
    ''' `SelFilter.Color`; -1 is the value `cmdSFReset_Click` gives cleared fields. It then turns
    ''' the filter on and selects everything under it before redrawing.
    ''' </summary>
    Private Sub cmdSFApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFApply.Click
        Dim success As Boolean
        success = gActiveCAD.SetSelectionFilter(SelFilter.Kind, SelFilter.Layer, -1, SelFilter.Style, SelFilter.Width)
        gActiveCAD.SetSelectionFilterActive(True)
        gActiveCAD.SelectAll()
        gActiveCAD.RedrawTool()
    End Sub

    ''' <summary>
    ''' Maps each combo position to the kind code stored in `SelFilter.Kind`. Position 0 gives -1,
    ''' the same value `cmdSFReset_Click` sets together with the "All Objects" text. A position
    ''' outside 0 to 7 leaves `Kind` unchanged.
    ''' </summary>
    Private Sub cboSFObject_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSFObject.SelectedIndexChanged
        Select Case cboSFObject.SelectedIndex
            Case 0
                SelFilter.Kind = -1
            Case 1
                SelFilter.Kind = 1
            Case 2
                SelFilter.Kind = 8
            Case 3
                SelFilter.Kind = 3
            Case 4
                SelFilter.Kind = 102
            Case 5
                SelFilter.Kind = 2
            Case 6
                SelFilter.Kind = 14
            Case 7
                SelFilter.Kind = 7
        End Select
    End Sub

    ''' <summary>
    ''' Puts every filter field back to its cleared value: -1, or `Color.Empty` for the colour. It
    ''' then switches the filter off, redraws, and deselects everything, so no objects stay
    ''' selected.
    ''' </summary>
    Private Sub cmdSFReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSFReset.Click
        Dim success As Boolean

        SelFilter.Width = -1
        SelFilter.Style = -1
        SelFilter.Color = System.Drawing.Color.Empty
        SelFilter.Layer = -1
        SelFilter.Kind = -1
        cboSFObject.Text = "All Objects"

        gActiveCAD.SetSelectionFilterActive(False)
        gActiveCAD.RedrawTool()
        success = gActiveCAD.DeSelectAll()
    End Sub

    ''' <summary>
    ''' The combo's position is mapped through `LineStyleArray` in the same way as the offset and
    ''' change-property style combos.
    ''' </summary>
    Private Sub cboSFStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSFStyle.SelectedIndexChanged
        Dim iTempStyle As Integer
        If bIsLoading = True Then Exit Sub
        iTempStyle = Me.cboSFStyle.SelectedIndex
        SelFilter.Style = LineStyleArray(iTempStyle)
    End Sub

    ''' <summary>
    ''' Each width button's integer `Tag` is the width value stored in `SelFilter.Width`, which is
    ''' used the next time `cmdSFApply_Click` runs.
    ''' </summary>
    Private Sub SFWidthButtons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbtnSFWidth0.CheckedChanged, chbtnSFWidth1.CheckedChanged, chbtnSFWidth2.CheckedChanged, chbtnSFWidth3.CheckedChanged, chbtnSFWidth4.CheckedChanged
        If bIsLoading = True Then Exit Sub
        Dim eButton As CheckButton = CType(sender, CheckButton)
        ' CheckedChanged fires on uncheck as well, so only a checked button writes its
        ' Tag.
        If eButton IsNot Nothing AndAlso eButton.Checked Then SelFilter.Width = CInt(eButton.Tag)
    End Sub

    ''' <summary>
    ''' Unlike the filter width buttons, this handler uses `Click`, so the clicked button's `Tag` is
    ''' stored on every click, whatever the button's checked state is afterwards.
    ''' </summary>
    Private Sub CHWidthButtons(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbtnCHWidth0.Click, chbtnCHWidth1.Click, chbtnCHWidth2.Click, chbtnCHWidth3.Click, chbtnCHWidth4.Click
        If bIsLoading = True Then Exit Sub
        Dim eButton As CheckButton = CType(sender, CheckButton)
        If eButton IsNot Nothing Then iCHWidth = CInt(eButton.Tag)
    End Sub

    ''' <summary>
    ''' One handler serves all three boxes and recomputes all three flags each time. This keeps each
    ''' editor's `Enabled` state in step with its own box, whichever box changed.
    ''' </summary>
    Private Sub chkCHStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCHColor.CheckedChanged, chkCHStyle.CheckedChanged, chkCHWidth.CheckedChanged
        If bIsLoading = True Then Exit Sub
        bChangeColor = CBool(chkCHColor.Checked)
        cboCHColorEdit.Enabled = bChangeColor
        bChangeStyle = CBool(chkCHStyle.Checked)
        cboCHStyle.Enabled = bChangeStyle
        bChangeWidth = CBool(chkCHWidth.Checked)
        chbtnCHWidth0.Enabled = bChangeWidth
        chbtnCHWidth1.Enabled = bChangeWidth
        chbtnCHWidth2.Enabled = bChangeWidth
        chbtnCHWidth3.Enabled = bChangeWidth
        chbtnCHWidth4.Enabled = bChangeWidth
    End Sub

    ''' <summary>
    ''' The colour is re-read from the editor only when colour changing is on. Otherwise `iCHColor`
    ''' keeps its last value, and the flags passed along tell `ChangePropertiesEvent` which
    ''' properties to use.
    ''' </summary>
    Private Sub CHApply(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCHApply.Click
        If bChangeColor = True Then
            iCHColor = cboCHColorEdit.Color
        End If
        ChangePropertiesEvent(iCHWidth, iCHStyle, iCHLayer, iCHColor, bChangeColor, bChangeWidth, bChangeStyle, bChangeType)
    End Sub

    Private Sub cboCHStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCHStyle.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        Dim iTempStyle As Integer
        iTempStyle = cboCHStyle.SelectedIndex
        iCHStyle = LineStyleArray(iTempStyle)
    End Sub

    Private Sub cboCHColorEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCHColorEdit.EditValueChanged
        iCHColor = CType(cboCHColorEdit.EditValue, System.Drawing.Color)
        If iCHColor = System.Drawing.Color.White Or (iCHColor.R = 255 And iCHColor.G = 255 And iCHColor.B = 255) Then
            iResponse = CustomBox("Please choose a color other than white.", 1)
            iCHColor = System.Drawing.Color.Black
            cboCHColorEdit.EditValue = System.Drawing.Color.Black
        End If
    End Sub

    ''' <summary>
    ''' A positive result from `SelectSymbolsByName` counts as found: the view is redrawn and zoomed
    ''' to the selection. Zero or less shows a "not found" message naming the symbol.
    ''' </summary>
    Private Sub cmdSymSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSymSelect.Click
        Dim ExitLoop As Integer
        Dim sName As String = ""
        sName = txtSymSelect.Text
        ExitLoop = gActiveCAD.SelectSymbolsByName(sName)
        If ExitLoop > 0 Then
            gActiveCAD.RedrawTool()
            gActiveCAD.ZoomSelectedTool()
        Else
            sMsg = "Symbol " & sName & " not found."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same white check as the offset and change-property colour editors, but stores the
    ''' result in `TempColor` for `PropertiesEvent`.
    ''' </summary>
    Private Sub cboColorEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboColorEdit.EditValueChanged
        TempColor = CType(cboColorEdit.EditValue, System.Drawing.Color)
        If TempColor = System.Drawing.Color.White Or (TempColor.R = 255 And TempColor.G = 255 And TempColor.B = 255) Then
            iResponse = CustomBox("Please choose a color other than white.", 1)
            TempColor = System.Drawing.Color.Black
            cboColorEdit.EditValue = System.Drawing.Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Only a button that ends up checked writes its `Tag` into `TempWidth`, so the uncheck event
    ''' of the previous button does not overwrite it.
    ''' </summary>
    Private Sub btnWidth(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWidth0.CheckedChanged, btnWidth1.CheckedChanged, btnWidth2.CheckedChanged, btnWidth3.CheckedChanged, btnWidth4.CheckedChanged
        If bIsLoading = True Then Exit Sub
        Dim eButton As CheckButton = CType(sender, CheckButton)
        If eButton IsNot Nothing AndAlso eButton.Checked Then TempWidth = CInt(eButton.Tag)
    End Sub

    Private Sub cboStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStyle.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        Dim iTempStyle As Integer
        iTempStyle = cboStyle.SelectedIndex
        TempStyle = LineStyleArray(iTempStyle)
    End Sub

    ''' <summary>
    ''' Passes the `Temp` values collected by the property handlers above to `PropertiesEvent`.
    ''' </summary>
    Private Sub btnPRSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPRApply.Click
        PropertiesEvent(TempType, TempColor, TempWidth, TempStyle)
    End Sub

    Private Sub btnPRReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPRReset.Click
        sMsg = "This command cannot be undone.  Reset to factory settings?"
        iResponse = CustomBox(sMsg, 2)
        ' Continues only when `CustomBox` returns 2. `Obj` is read after `FactorySettings`, so the
        ' controls and the CAD defaults show whatever values it leaves there.
        If iResponse = 2 Then
            FactorySettings()
            cboColorEdit.Color = Obj.Color
            cboStyle.SelectedIndex = GetLineStyle()
            ' `Obj.Width` values 0 to 4 check the matching button. Any other value leaves the
            ' buttons as they are.
            Select Case Obj.Width
                Case 0
                    btnWidth0.Checked = True
                Case 1
                    btnWidth1.Checked = True
                Case 2
                    btnWidth2.Checked = True
                Case 3
                    btnWidth3.Checked = True
                Case 4
                    btnWidth4.Checked = True
            End Select
            gActiveCAD.SetLayer(-1, Obj.Layer)
            gActiveCAD.SetColor(-1, Obj.Color)
            ' The line width given to the CAD control is one more than `Obj.Width`; for example, a
            ' stored width of 2 is sent as 3.
            gActiveCAD.SetLineWidth(-1, CLng(Obj.Width + 1))
            gActiveCAD.SetLineType(-1, Obj.Style)
            sbColorEdit.EditValue = Obj.Color
            sbcboWidth.EditValue = Obj.Width
            sbcboStyle.EditValue = ricboStyle.Items(GetLineStyle())
        End If
    End Sub

    ''' <summary>
    ''' Every preset box shares this handler. Its caption is parsed with `CDbl` in the current
    ''' culture, which is why `SetOFDockerForCommaSep` sets the captions to match the separator.
    ''' `CStr` writes the number back in the same culture.
    ''' </summary>
    Private Sub chkOF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOF0.Click, chkOF1.Click, chkOF2.Click, chkOF3.Click, chkOF4.Click, chkOF5.Click, chkOF6.Click, chkOF7.Click
        Try
            Dim dOFDistance As Double = CDbl(CType(sender, CheckEdit).Text)
            ' The preset overwrites txtOF whether or not it already holds text.
            txtOF.Text = CStr(dOFDistance)
        Catch e1 As Exception
            ' A caption that fails to parse is reported through `GeneralErrorNoDialog` under this
            ' method's name. No dialog is shown, and `txtOF` is left as it was.
            Dim sCurrSub As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sCurrSub, e1)
        End Try
    End Sub

End Class
