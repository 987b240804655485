' Event handlers for a tool-settings form that stays on top of the CAD view and changes its setup
' based on the active tool code in glCurrUserTool. Load restores the saved position and sets the
' unit labels. It also fills the active tool's style, colour and width controls from Obj and the
' shared CAD state while bIsLoading is raised. Shown then moves focus to that tool's first entry
' box. Return runs the selection event or the tool's own event with the values gathered in the
' form's fields, and each Escape or close path shown calls CloseDocker.
Partial Public Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents _Label1_23 As System.Windows.Forms.Label
    Public WithEvents lblNull3 As System.Windows.Forms.Label
    Public WithEvents lblNull2 As System.Windows.Forms.Label
    Public WithEvents lblNull1 As System.Windows.Forms.Label

    Private Sub frmDocker_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CloseDocker()
    End Sub

    Private Sub frmDocker_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' bIsLoading stays True for the whole setup and is cleared in Finally, so it is reset even
        ' when setup throws.
        bIsLoading = True

        Try
            gbShowDocker = True

            bIsLoading = True
            ' The form is hidden and layout is suspended while controls are changed, and shown
            ' again only after the tool-specific setup below.
            Hide()
            SuspendLayout()

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            WindowState = System.Windows.Forms.FormWindowState.Normal
            TopMost = True

            ' A saved point of (0,0) means no position is stored, so the form is centred.
            ' Otherwise only X is tested. For example, on a display 1920 wide, X = 1800 exceeds
            ' 1720 and the form is centred, while X = 1500 restores the saved location.
            If udtGlobal.formDockerPt.X = 0 And udtGlobal.formDockerPt.Y = 0 Then
                StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Else
                If udtGlobal.formDockerPt.X > (udtDisplay.Width - 200) Then
                    StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
                Else
                    Me.Location = udtGlobal.formDockerPt
                End If
            End If

            chkSZ.Checked = bScaleProportional

            ' Unit code 0 gets inch labels and fixed fraction captions on the offset checkboxes.
            ' Code 1 gets centimetre labels, hides the offset fraction labels and hands off to
            ' SetOFDockerForCommaSep. Any other value changes none of these controls.
            Select Case udtGlobal.iUnits
                Case 0
                    lblOFUnits.Text = "ins"
                    lblLPUnits.Text = "ins"
                    lblRUUnits.Text = "ins"
                    lblSQUnits.Text = "ins"
                    chkOF0.Text = "0.125"
                    chkOF1.Text = "0.25"
                    chkOF2.Text = "0.375"
                    chkOF3.Text = "0.5"
                    chkOF4.Text = "0.625"
                    chkOF5.Text = "0.75"
                    chkOF6.Text = "0.875"
                    chkOF7.Text = "1"
                    lblOF0.Visible = True
                    lblOF1.Visible = True
                    lblOF2.Visible = True
                    lblOF3.Visible = True
                    lblOF4.Visible = True
                    lblOF5.Visible = True
                    lblOF6.Visible = True
                Case 1
                    lblOFUnits.Text = "cms"
                    lblLPUnits.Text = "cms"
                    lblRUUnits.Text = "cms"
                    lblSQUnits.Text = "cms"
                    lblOF0.Visible = False
                    lblOF1.Visible = False
                    lblOF2.Visible = False
                    lblOF3.Visible = False
                    lblOF4.Visible = False
                    lblOF5.Visible = False
                    lblOF6.Visible = False
                    SetOFDockerForCommaSep()
            End Select

            ' The change-properties fields and the selection filter are reset to -1 and
            ' Color.Empty each time the form loads, before any tool fills its own values.
            iCHStyle = -1
            iCHWidth = -1
            iCHLayer = -1
            iCHColor = Color.Empty

            SelFilter.Kind = -1
            SelFilter.Layer = -1
            SelFilter.Color = Color.Empty
            SelFilter.Style = -1
            SelFilter.Width = -1

            Select Case glCurrUserTool
                ' The list is cleared and rebuilt as a blank first entry plus seven line-type
                ' descriptions. GetLineStyle's result is used directly as SelectedIndex, so it
                ' must follow this same order.
                Case 2164
                    cboStyle.Properties.Items.Clear()
                    cboStyle.Properties.Items.Add("_____________________________")
                    cboStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(18))
                    cboStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(38))
                    cboStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(41))
                    cboStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(44))
                    cboStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(47))
                    cboStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(37))
                    cboStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(26))
                    cboColorEdit.Color = Obj.Color
                    cboStyle.SelectedIndex = GetLineStyle()

                    ' Widths 0 to 4 each map to one toggle button. Any other width leaves all of
                    ' them unchecked.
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

                Case 2032
                    Select Case Obj.Width
                        Case 0
                            chbtnCHWidth0.Checked = True
                        Case 1
                            chbtnCHWidth1.Checked = True
                        Case 2
                            chbtnCHWidth2.Checked = True
                        Case 3
                            chbtnCHWidth3.Checked = True
                        Case 4
                            chbtnCHWidth4.Checked = True
                    End Select
                    ' Unlike tool 2164, this list is appended to without a Clear first.
                    cboCHStyle.Properties.Items.Add("_____________________________")
                    cboCHStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(18))
                    cboCHStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(38))
                    cboCHStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(41))
                    cboCHStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(44))
                    cboCHStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(47))
                    cboCHStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(37))
                    cboCHStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(26))
                    cboCHStyle.SelectedIndex = GetLineStyle()
                    cboCHColorEdit.Color = Obj.Color
                Case 2160
                    cboOFStyle.Properties.Items.Add("_____________________________")
                    cboOFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(18))
                    cboOFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(38))
                    cboOFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(41))
                    cboOFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(44))
                    cboOFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(47))
                    cboOFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(37))
                    cboOFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(26))

                    cboOFStyle.SelectedIndex = GetLineStyle()
                    cboOFColorEdit.Color = Obj.Color

                    ' The object's current style, width, layer and colour are copied into the
                    ' offset fields that OffsetEvent receives when Return is pressed.
                    iOFStyle = Obj.Style
                    iOFWidth = Obj.Width
                    iOFLayer = Obj.Layer
                    iOFColor = Obj.Color
                Case 2214
                    cboSFStyle.Properties.Items.Clear()
                    cboSFStyle.Properties.Items.Add("_____________________________")
                    cboSFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(18))
                    cboSFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(38))
                    cboSFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(41))
                    cboSFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(44))
                    cboSFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(47))
                    cboSFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(37))
                    cboSFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(26))
                Case 2218
                    ' A zero dimension text height falls back to 0.5 in internal units.
                    If udtText.DimTextHeight = 0 Then
                        udtText.DimTextHeight = 0.5
                    End If
                    ' The height is displayed scaled by dUnits, and the length is rounded to three
                    ' places. For example, 12.34567 is shown as "12.346".
                    txtSKTextHeight.Text = (udtText.DimTextHeight * udtGlobal.dUnits).ToString
                    txtSK.Text = Math.Round(gdDimLength, 3).ToString

                    Dim csTemp As String = txtSK.Text
                    ' The displayed height is read back and divided by dUnits, so the stored value
                    ' matches what the box shows. That height and the rounded length text are then
                    ' applied to the CAD dimension, with -1 as the first argument.
                    udtText.DimTextHeight = CDbl(txtSKTextHeight.Text) / udtGlobal.dUnits
                    gActiveCAD.SetDimTextHeight(-1, udtText.DimTextHeight)
                    gActiveCAD.SetDimOverwriteString(-1, csTemp)

                Case 1048
                    FillFontCombo()
                    FillHeightCombo()
                Case 2229
                    txtSZ0.Text = gdpScaleValues.X.ToString
                    txtSZ1.Text = gdpScaleValues.Y.ToString
            End Select

            ResumeLayout()
            Show()

        Catch ex As Exception
            Dim sProcName As String = "frmDocker_Load"
            ' Errors are logged through GeneralErrorNoDialog rather than shown to the user.
            GeneralErrorNoDialog(sProcName, ex)
        Finally
            bIsLoading = False
        End Try

    End Sub


    Private Sub frmDocker_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim bSuccess As Boolean = False

        If e.KeyData = System.Windows.Forms.Keys.Escape Then

            ' Tools 2121 and 2241 also call AbortOperation before the common cancel sequence.
            Select Case glCurrUserTool
                Case 2121, 2241
                    gActiveCAD.AbortOperation()
            End Select

            ' The cancel order is: clear the command, abort the tool, deselect everything, redraw,
            ' and switch back to the selection tool. The form is then closed and disposed.
            gActiveCAD.ClearCommand()
            gActiveCAD.AbortTool()

            bSuccess = gActiveCAD.DeSelectAll()

            gActiveCAD.RedrawTool()
            gActiveCAD.SelectionTool()

            lblCmd.Text = ""

            CloseDocker()
            Dispose()
        End If
    End Sub

    Private Sub frmDocker_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Select Case e.KeyChar
            ' When the selection frame fraSE is visible, Return runs SelectionEvent whatever the
            ' active tool is. Otherwise the tool code picks the handler, and codes not listed do
            ' nothing.
            Case ChrW(Keys.Return)

                If fraSE.Visible Then
                    SelectionEvent()
                Else
                    Select Case glCurrUserTool
                        Case 2032
                            ' The colour is read from the editor at the moment Return is pressed,
                            ' not from the value stored at load time.
                            iCHColor = cboCHColorEdit.Color
                            ChangePropertiesEvent(iCHWidth, iCHStyle, iCHLayer, iCHColor, bChangeColor, bChangeWidth, bChangeStyle, bChangeType)
                        Case 2035
                            CopyObjectsEvent()
                        Case 2121
                            LocatePointsEvent(iLocatePointType)
                        Case 2160
                            OffsetEvent(iOFWidth, iOFStyle, iOFLayer, iOFColor)
                        Case 2164
                            PropertiesEvent(TempType, TempColor, TempWidth, TempStyle)
                        Case 2190
                            RotateByAngleEvent(iRotateDirection)
                        Case 2041
                            RadialCopyEvent()
                        Case 2198
                            RotateByUnitsEvent(iRotateDirection)
                        Case 2215
                            SegmentEvent()
                        Case 2218
                            SpecEvent()
                        Case 2230
                            SquareLineEvent(iRotateDirection)
                        Case 2229
                            ScaleEvent(iScaleDirection)
                        Case 1048
                            TextChangeEvent()
                    End Select
                End If

            ' This Escape path only restores the selection tool and closes the form. It skips the
            ' abort and deselect steps that the KeyDown handler performs.
            Case ChrW(Keys.Escape)
                gActiveCAD.SelectionTool()
                lblCmd.Text = ""
                CloseDocker()
                Dispose()
        End Select
    End Sub

    Private Sub frmDocker_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus goes to the first input of the active tool after the form is visible. Tools not
        ' listed here get no explicit focus.
        Select Case glCurrUserTool
            Case 2035
                txtCO.Focus()
            Case 2121
                txtLP0.Focus()
            Case 2160
                txtOF.Focus()
            Case 2041
                txtRCDeg.Focus()
            Case 2198
                txtRU.Focus()
            Case 2215
                txtSG.Focus()
            Case 2230
                txtSQ.Focus()
            Case 2229
                txtSZ0.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Builds the list of preset text heights for the current unit system. The list is always
    ''' cleared first, so a unit code other than 0 or 1 leaves it empty.
    ''' </summary>
    Private Sub FillHeightCombo()

        cboTEChangeHeight.Properties.Items.Clear()

        Select Case udtGlobal.iUnits
            Case 0
                ' An integer counter divided by 10 gives 0.1, 0.2 … 3.0, which is 30 entries. This
                ' avoids the drift that adding 0.1 repeatedly would cause.
                For iStep As Integer = 1 To 30
                    Dim dValue As Double = iStep / 10
                    cboTEChangeHeight.Properties.Items.Add(CStr(dValue))
                Next

            Case 1
                ' This yields 0.5, 1.0 … 7.5, which is 15 entries. Because 0.5 is exact in binary,
                ' the Double loop reaches 7.5 without rounding error.
                For dValue As Double = 0.5 To 7.5 Step 0.5
                    cboTEChangeHeight.Properties.Items.Add(CStr(dValue))
                Next
        End Select
    End Sub

End Class
