' Event handlers for a floating, always-on-top tool panel that sits over the CAD drawing and whose
' controls change with the current tool in glCurrUserTool. Load restores the saved position and
' prepares the tool's controls. Enter runs the same routine as the visible panel's Apply button,
' and Esc cancels the tool and closes the panel. Option and preset clicks store codes in shared
' fields (iScaleDirection, iRotateDirection, iNTType, iSymPlaceDirection) that the Apply buttons
' and Enter later pass to the event routines. While bIsLoading is True, most change and click
' handlers return early so that setting controls in code does not write back into that shared
' state.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Forms

Partial Public Class frmDocker
   Inherits DevExpress.XtraEditors.XtraForm

   ' Working values of the scale and one-foot up/down buttons.
   Private h, j, k, l, m As Double

   ''' <summary>
   ''' Every way of closing the window, including the title-bar close box, goes through CloseDocker,
   ''' so the panel's teardown runs on all routes and not only on Esc.
   ''' </summary>
   Private Sub frmDocker_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

      CloseDocker()

   End Sub
   Private Sub frmDocker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

      Try

         ' gbShowDocker marks the panel as open. bIsLoading is raised before any control is
         ' assigned, so guarded handlers such as chkYP_CheckedChanged ignore the assignments made
         ' below.
         gbShowDocker = True
         bIsLoading = True

         Me.SuspendLayout()

         Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

         ' A saved point of (0,0) means there is no saved position, so the form is centred.
         If (udtGlobal.formDockerPt.X = 0) And (udtGlobal.formDockerPt.Y = 0) Then
            Me.StartPosition = FormStartPosition.CenterScreen
         Else
            ' Only X is checked. For example, with a display width of 1920, a saved X of 1800 is
            ' past 1720, so the form is centred, while an X of 1500 is restored as saved.
            If udtGlobal.formDockerPt.X > udtDisplay.Width - 200 Then
               Me.StartPosition = FormStartPosition.CenterScreen
            Else
               Me.Location = udtGlobal.formDockerPt
            End If
         End If

         Me.TopMost = True

         ' This shows the shared proportional flag. Because bIsLoading is set, the checkbox's own
         ' handler does not copy the value back.
         chkYP.Checked = bScaleProportional

         ' Any units value other than these two leaves lblOFUnits with its designer text.
         Select Case udtGlobal.iUnits
            Case GarmentChartsUnitsMeasure.Standard
               lblOFUnits.Text = "ins"
            Case GarmentChartsUnitsMeasure.Metric
               lblOFUnits.Text = "cms"
         End Select

         ' Only the text and notch tools need setup at load. iNTType is -1 until an optNT button
         ' stores a type from 0 to 4, and Rotate stays disabled here.
         Select Case glCurrUserTool
            Case TEXT_CHANGE_TOOL
               FillFontCombo()
               FillHeightCombo()
            Case NOTCHES_TOOL

               Me.cmdNTApply.Enabled = True
               Me.cmdNTRotate.Enabled = False
               iNTType = -1

         End Select

         Me.ResumeLayout()

         ' If an exception is raised above, this line is skipped and bIsLoading stays True, so the
         ' guarded handlers keep returning early.
         bIsLoading = False

      Catch ex As Exception
         ' The error is reported with this method's name, taken by reflection.
         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         GeneralError(st, ex)
      End Try

   End Sub
   Private Sub frmDocker_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

      ' Esc cancels the tool fully. For the notch and rubber-band tools the pending operation is
      ' aborted first. Then the command is cleared, the tool is aborted, everything is deselected
      ' and redrawn, and the selection tool is restored before the panel closes and is disposed.
      If e.KeyData = Keys.Escape Then

         Dim iSuccess As Boolean

         Select Case glCurrUserTool
            Case NOTCHES_TOOL, RUBBERB_TOOL
               gActiveCAD.AbortOperation()
         End Select

         gActiveCAD.ClearCommand()

         gActiveCAD.AbortTool()

         iSuccess = gActiveCAD.DeSelectAll()
         gActiveCAD.RedrawTool()

         gActiveCAD.SelectionTool()

         lblCmdLine.Text = ""

         CloseDocker()
         Me.Dispose()

      End If

   End Sub
   Private Sub frmDocker_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

      Select Case e.KeyChar

         Case Chr(13)	'Enter

            ' When the selection panel fraSE is visible it takes priority over the current tool.
            ' Each tool case calls the same routine as that panel's Apply button, with the stored
            ' option code.
            If Me.fraSE.Visible = True Then

               SelectionEvent()

            Else

               Select Case glCurrUserTool

                  Case COPY_TOOL
                     CopyObjectsEvent()

                  Case NOTCHES_TOOL
                     NotchesEvent(iNTType)

                  Case ROTATE_TOOL
                     RotateByAngleEvent(iRotateDirection)

                  Case TEXT_CHANGE_TOOL
                     TextChangeEvent()

                  Case SCALE_TOOL
                     ScaleEvent(iScaleDirection)

               End Select

            End If

         ' This Esc path only restores the selection tool before closing; it does not abort, clear
         ' or deselect as the KeyDown path does.
         Case Chr(27)	'Esc

            gActiveCAD.SelectionTool()
            lblCmdLine.Text = ""

            CloseDocker()
            Me.Dispose()


      End Select

   End Sub
   ''' <summary>
   ''' Shown runs after the form is first displayed, when its controls are visible and can take
   ''' focus. Tools not listed leave focus where the form puts it.
   ''' </summary>
   Private Sub frmDocker_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

      Select Case glCurrUserTool

         Case COPY_TOOL
            Me.txtCO.Focus()

         Case NOTCHES_TOOL
            Me.txtNTDepth.Focus()

         Case ONE_FOOT_TOOL
            Me.txtOF.Focus()

         Case TAPE_MEASURE_TOOL
            Me.txtTM0.Focus()

      End Select

   End Sub
   'Scale Procedures / Text Procedures
   Private Sub FillHeightCombo()

      Me.cboTEChangeHeight.Properties.Items.Clear()

      ' Standard units give inch heights from 0.1 to 3 in 0.1 steps. Metric units give centimetre
      ' heights from 0.5 to 7.5 in 0.5 steps, which is 15 entries.
      Select Case udtGlobal.iUnits

         Case GarmentChartsUnitsMeasure.Standard

            For iHeight As Double = 0.1 To 3 Step 0.1

               Me.cboTEChangeHeight.Properties.Items.Add(CStr(iHeight))

            Next iHeight

         Case GarmentChartsUnitsMeasure.Metric

            For iHeight As Double = 0.5 To 7.5 Step 0.5

               Me.cboTEChangeHeight.Properties.Items.Add(CStr(iHeight))

            Next iHeight

      End Select

   End Sub
   Private Sub FillFontCombo()

      Me.cboTEChangeFont.Properties.Items.Clear()

      ' Every font family installed on the machine is offered by name.
      For Each ff As System.Drawing.FontFamily In System.Drawing.FontFamily.Families

         Me.cboTEChangeFont.Properties.Items.Add(ff.Name)

      Next ff

   End Sub
   ''' <summary>
   ''' Returns True when the drawing has any selection. Otherwise it tells the user to select
   ''' objects and returns False, so a caller can stop before acting on an empty selection.
   ''' </summary>
   Public Function CheckForSelected() As Boolean

      CheckForSelected = True

      If gActiveCAD.IsAnythingSelected() = False Then
         sMsg = "Please select objects."
         iResponse = CustomBox(sMsg, 1)
         CheckForSelected = False
      End If

   End Function
   'Scale Procedures
   Private Sub optScale(sender As Object, e As System.EventArgs) Handles optScale2.Click, optScale1.Click

      ' The clicked option's Tag is the scale direction code later passed to ScaleEvent and
      ' ScaleSymbols.
      iScaleDirection = CInt(DirectCast(sender, CheckEdit).Tag)

   End Sub
   Private Sub cmdSZApply_Click(sender As System.Object, e As System.EventArgs) Handles cmdSZApply.Click

      ScaleEvent(iScaleDirection)

   End Sub
   Private Sub txtSZ0_TextChanged(sender As Object, e As System.EventArgs) Handles txtSZ0.TextChanged

      If bIsLoading = True Then Exit Sub
      ' With proportional scaling on, text typed in either size box is mirrored into the other, so
      ' both axes keep the same value.
      If bScaleProportional = True Then txtSZ1.Text = txtSZ0.Text

   End Sub
   Private Sub txtSZ1_TextChanged(sender As Object, e As System.EventArgs) Handles txtSZ1.TextChanged

      If bIsLoading = True Then Exit Sub

      If bScaleProportional = True Then txtSZ0.Text = txtSZ1.Text

   End Sub
   Private Sub cmdSZUp0_Click(sender As Object, e As System.EventArgs) Handles cmdSZUp0.Click

      ' Non-numeric text reuses the previous value.
      If IsNumeric(txtSZ0.Text) Then h = CDbl(txtSZ0.Text)
      ' h keeps the last value, so non-numeric text in the box makes Up continue from the previous
      ' count. For example, "2.5" becomes 3.5.
      h = h + 1
      txtSZ0.Text = CStr(h)

   End Sub
   Private Sub cmdSZDown0_Click(sender As Object, e As System.EventArgs) Handles cmdSZDown0.Click

      If IsNumeric(txtSZ0.Text) Then j = CDbl(txtSZ0.Text)
      ' The floor applies only to an exact 0. A value such as 0.5 steps to -0.5.
      If j = 0 Then
      Else
         j = j - 1
      End If

      txtSZ0.Text = CStr(j)


   End Sub
   Private Sub cmdSZDown1_Click(sender As Object, e As System.EventArgs) Handles cmdSZDown1.Click


      ' Each up/down button keeps its own field (h and j for box 0, k and l for box 1). After
      ' non-numeric text is typed, Up and Down can therefore resume from different numbers.
      If IsNumeric(txtSZ1.Text) Then k = CDbl(txtSZ1.Text)
      If k = 0 Then
      Else
         k = k - 1
      End If

      txtSZ1.Text = CStr(k)

   End Sub
   Private Sub cmdSZ1Up_Click(sender As Object, e As System.EventArgs) Handles cmdSZUp1.Click

      If IsNumeric(txtSZ1.Text) Then l = CDbl(txtSZ1.Text)
      l = l + 1

      txtSZ1.Text = CStr(l)

   End Sub
   Private Sub chkSZ_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSZ.CheckedChanged

      If bIsLoading Then Exit Sub
      ' chkSZ and chkYP both write the same bScaleProportional flag, so the size and symbol panels
      ' share one proportional setting.
      bScaleProportional = chkSZ.Checked

   End Sub
   'Rotate Procedures
   Private Sub RAButtons(sender As Object, e As System.EventArgs) Handles optRA6.Click, optRA5.Click, optRA3.Click, optRA4.Click, optRA2.Click, optRA1.Click, optRA0.Click

      If bIsLoading = True Then Exit Sub

      Me.cmdRAApply.Enabled = True
      ' A preset's Tag becomes the rotation code passed to RotateByAngleEvent by Apply or Enter.
      iRotateDirection = CInt(DirectCast(sender, CheckEdit).Tag)

   End Sub
   Private Sub txtRA_TextChanged(sender As Object, e As System.EventArgs) Handles txtRA.TextChanged

      If bIsLoading = True Then Exit Sub

      ' A typed angle other than empty or "0" clears all seven presets. iRotateDirection is left
      ' unchanged here.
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
   Private Sub cmdRAApply_Click(sender As System.Object, e As System.EventArgs) Handles cmdRAApply.Click

      RotateByAngleEvent(iRotateDirection)

   End Sub
   'Selection Procedures
   Private Sub cmdSEApply_Click(sender As System.Object, e As System.EventArgs) Handles cmdSEApply.Click

      SelectionEvent()

   End Sub

   Private Sub cmdSEButtons(sender As Object, e As System.EventArgs) Handles cmdSE3.Click, cmdSE2.Click, cmdSE1.Click, cmdSE0.Click

      If bIsLoading = True Then Exit Sub

      ' Tags 0 to 3 choose select-all or one of the crossing, window and adjoining selection
      ' tools. gbDockerSelect is set afterwards for any tag, marking that a selection was started
      ' from the panel.
      Select Case CInt(DirectCast(sender, DevExpress.XtraEditors.CheckButton).Tag)
         Case 0  'Select all
            Dim iSuccess As Boolean = gActiveCAD.SelectAll()
         Case 1
            gActiveCAD.SelectCrossingTool()
         Case 2
            gActiveCAD.SelectWindowTool()
         Case 3
            gActiveCAD.SelectAdjoiningTool()
      End Select

      gbDockerSelect = True

   End Sub
   'Text Change Procedures
   Private Sub cmdTEChangeApply_Click(sender As System.Object, e As System.EventArgs) Handles cmdTEChangeApply.Click

      TextChangeEvent()

   End Sub

   Private Sub cboTEChangeFont_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboTEChangeFont.SelectedIndexChanged

      If bIsLoading Then Exit Sub
      ' The trimmed font name goes into the shared udtText record. The height combo has no handler
      ' in this file.
      udtText.FontName = Trim$(Me.cboTEChangeFont.Text)

   End Sub
   'Copy Objects Procedures
   Private Sub cmdCOApply_Click(sender As System.Object, e As System.EventArgs) Handles cmdCOApply.Click

      CopyObjectsEvent()

   End Sub
   'Tape Measure Procedures
   Private Sub cmdTMButtons(sender As System.Object, e As System.EventArgs) Handles btnTM3.Click, btnTM0.Click, btnTM2.Click, btnTM1.Click

      Dim iTag As Integer

      If bIsLoading = True Then Exit Sub

      ' The Tag tells TapeMeasureEvent which measure slot the button belongs to.
      iTag = CInt(DirectCast(sender, DevExpress.XtraEditors.SimpleButton).Tag)

      TapeMeasureEvent(iTag)

   End Sub

   Private Sub cmdTMSignButtons_Click(sender As System.Object, e As System.EventArgs) Handles TMSign7.Click, TMSign6.Click, TMSign5.Click, TMSign4.Click, TMSign3.Click, TMSign2.Click, TMSign1.Click, TMSign0.Click

      Dim dValue1 As Double
      Dim dValue2 As Double
      Dim dTotal As Double

      Try
         Dim iTag As Integer = CInt(DirectCast(sender, DevExpress.XtraEditors.SimpleButton).Tag)

         'Set the group
         If bIsLoading = False Then

            ' Tags 0 to 3 work on txtTM0 and txtTM1 and write lblTM0, and tags 4 to 7 work on
            ' txtTM2 and txtTM3 and write lblTM1. During load the group is not changed, and
            ' TMObjectIndex keeps its earlier value.
            Select Case CInt(DirectCast(sender, DevExpress.XtraEditors.SimpleButton).Tag)
               Case 0 To 3  'First group
                  TMObjectIndex = 0
               Case 4 To 7
                  TMObjectIndex = 1
            End Select

         End If

         Select Case TMObjectIndex

            Case 0
               ' An empty box shows a message and stops. Non-numeric text makes CDbl raise an
               ' exception, which the Catch below reports.
               If Me.txtTM0.Text = "" Or Me.txtTM1.Text = "" Then
                  sMsg = "Please select objects to measure."
                  iResponse = CustomBox(sMsg, 1)
                  Exit Sub
               Else
                  dValue1 = CDbl(Me.txtTM0.Text)
                  dValue2 = CDbl(Me.txtTM1.Text)
               End If
            Case 1
               If Me.txtTM2.Text = "" Or Me.txtTM3.Text = "" Then
                  sMsg = "Please place values in boxes 1 and 2."
                  iResponse = CustomBox(sMsg, 1)
                  Exit Sub
               Else
                  dValue1 = CDbl(Me.txtTM2.Text)
                  dValue2 = CDbl(Me.txtTM3.Text)
               End If
         End Select

         ' Within each group the tag's position picks the operator: 0/4 add, 1/5 subtract, 2/6
         ' multiply, 3/7 divide.
         Select Case iTag
            Case 0, 4
               dTotal = dValue1 + dValue2
            Case 1, 5
               dTotal = dValue1 - dValue2
            Case 2, 6
               dTotal = dValue1 * dValue2
            Case 3, 7
               dTotal = dValue1 / dValue2
         End Select

         ' The result is rounded to at most three decimals through a format string and parsed
         ' back. For example, 10 / 3 becomes "3.333" and then 3.333, and 2.5 stays 2.5 because "#"
         ' drops trailing zeros.
         dTotal = CDbl(Format(dTotal, "#0.###"))

         Select Case TMObjectIndex

            Case 0
               Me.lblTM0.Text = CStr(dTotal)
            Case 1
               Me.lblTM1.Text = CStr(dTotal)
         End Select

      Catch ex As Exception
         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         GeneralError(st, ex)
      End Try

   End Sub
   Private Sub cmdTMClear0_Click(sender As System.Object, e As System.EventArgs) Handles btnTMClear0.Click

      ' Clearing a group resets its boxes' back colour to white and deselects everything in the
      ' drawing.
      Me.txtTM0.Text = ""
      Me.txtTM1.Text = ""
      Me.lblTM0.Text = ""
      Me.txtTM0.BackColor = System.Drawing.Color.White
      Me.txtTM1.BackColor = System.Drawing.Color.White
      Dim iSuccess As Boolean = gActiveCAD.DeSelectAll()

   End Sub

   Private Sub cmdTMClear1_Click(sender As System.Object, e As System.EventArgs) Handles btnTMClear1.Click

      Me.txtTM2.Text = ""
      Me.txtTM3.Text = ""
      Me.lblTM1.Text = ""
      Me.txtTM2.BackColor = System.Drawing.Color.White
      Me.txtTM3.BackColor = System.Drawing.Color.White
      Dim iSuccess As Boolean = gActiveCAD.DeSelectAll()


   End Sub
   'Notches Procedures
   Private Sub optNTButtons(sender As Object, e As System.EventArgs) Handles optNT0.Click, optNT1.Click, optNT2.Click, optNT3.Click, optNT4.Click

      If bIsLoading = True Then Exit Sub

      ' Type 0 disables the width box, and types 1 to 4 enable it. The stored type is what Apply
      ' and Enter pass to NotchesEvent.
      iNTType = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)

      Select Case iNTType

         Case 0
            Me.txtNTWidth.Enabled = False
         Case Else
            Me.txtNTWidth.Enabled = True
      End Select


   End Sub
   Private Sub cmdNTApply_Click(sender As System.Object, e As System.EventArgs) Handles cmdNTApply.Click

      NotchesEvent(iNTType)

   End Sub
   Private Sub cmdNTRotate_Click(sender As System.Object, e As System.EventArgs) Handles cmdNTRotate.Click

      Dim iSuccess As Boolean
      Dim lTo As Long
      Dim lFrom As Long
      Dim dAngle As Double

      ' lTo is the object handle filled in by each call. The loop walks the selection until
      ' NextSelected returns False.
      iSuccess = gActiveCAD.First(lTo)
      iSuccess = gActiveCAD.FirstSelected(lTo)

      Do While iSuccess = True

         lFrom = gActiveCAD.GetKind(lTo)

         ' Only symbol objects are turned. Each one's angle gains 180 degrees, converted to
         ' radians by DEG2RAD, which reverses it; other object kinds are skipped.
         If lFrom = objSymbols Then

            dAngle = gActiveCAD.GetSymAngle(lTo)
            dAngle = dAngle + DEG2RAD(180)
            iSuccess = gActiveCAD.SetSymAngle(lTo, dAngle)

         End If

         iSuccess = gActiveCAD.NextSelected(lTo)

      Loop

      ' The drawing is redrawn once, after all symbols are changed.
      gActiveCAD.RedrawTool()

   End Sub
   'Place Symbols Procedures
   Private Sub cboYP_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboYP.SelectedIndexChanged

      If bIsLoading = True Then Exit Sub

      ' Choosing any symbol enables the shared buttons. The symbol name then decides which inputs
      ' apply: length for buttonholes, fold and grainlines; diameter for circles and drill holes;
      ' copies and offset for everything except fold and grainlines.
      Me.txtYP0.Enabled = True
      Me.txtYP1.Enabled = True
      Me.cmdYPApply.Enabled = True
      Me.cmdYPAlign.Enabled = True
      Me.cmdYPFlip0.Enabled = True
      Me.cmdYPFlip1.Enabled = True
      Me.cmdYPRotate.Enabled = True
      Me.cmdYPScale.Enabled = True
      Me.cmdYPTilt0.Enabled = True
      Me.cmdYPTilt1.Enabled = True

      Select Case Me.cboYP.Text

         Case "Vertical Buttonhole"

            Me.txtYPLength.Enabled = True
            Me.txtYPDiam.Enabled = False
            Me.txtYPCopies.Enabled = True
            Me.txtYPOffset.Enabled = True
            Me.optYPDirection0.Enabled = True
            Me.optYPDirection1.Enabled = True
            Me.txtYPLength.Select()

         Case "Horizontal Buttonhole"

            Me.txtYPLength.Enabled = True
            Me.txtYPDiam.Enabled = False
            Me.txtYPCopies.Enabled = True
            Me.txtYPOffset.Enabled = True
            Me.optYPDirection0.Enabled = True
            Me.optYPDirection1.Enabled = True
            Me.txtYPLength.Select()

         Case "Circles", "Circle"

            Me.txtYPLength.Enabled = False
            Me.txtYPDiam.Enabled = True
            Me.txtYPCopies.Enabled = True
            Me.txtYPOffset.Enabled = True
            Me.optYPDirection0.Enabled = True
            Me.optYPDirection1.Enabled = True
            Me.txtYPDiam.Select()

         Case "Drill Holes", "Drill Hole"

            Me.txtYPLength.Enabled = False
            Me.txtYPDiam.Enabled = True
            Me.txtYPCopies.Enabled = True
            Me.txtYPOffset.Enabled = True
            Me.optYPDirection0.Enabled = True
            Me.optYPDirection1.Enabled = True
            Me.txtYPDiam.Select()


         Case "Place on Fold"

            Me.txtYPLength.Enabled = True
            Me.txtYPDiam.Enabled = False
            Me.txtYPCopies.Enabled = False
            Me.txtYPOffset.Enabled = False
            Me.optYPDirection0.Enabled = True
            Me.optYPDirection1.Enabled = True
            Me.txtYPLength.Select()

         Case "Grainlines", "One-way Grain", "Two-way Grain"

            Me.txtYPLength.Enabled = True
            Me.txtYPDiam.Enabled = False
            Me.txtYPCopies.Enabled = False
            Me.txtYPOffset.Enabled = False
            Me.optYPDirection0.Enabled = True
            Me.optYPDirection1.Enabled = True
            Me.txtYPLength.Select()

         ' Symbol names not listed get copies and offset only, with length, diameter and direction
         ' disabled.
         Case Else

            Me.txtYPLength.Enabled = False
            Me.txtYPDiam.Enabled = False
            Me.txtYPCopies.Enabled = True
            Me.txtYPOffset.Enabled = True
            Me.optYPDirection0.Enabled = False
            Me.optYPDirection1.Enabled = False

      End Select

   End Sub
   Private Sub optYPDirectionButtons(sender As Object, e As System.EventArgs) Handles optYPDirection1.Click, optYPDirection0.Click

      If bIsLoading = True Then Exit Sub
      ' The direction Tag is kept for SymbolPlaceEvent when Apply is clicked.
      iSymPlaceDirection = CInt(DirectCast(sender, CheckEdit).Tag)

   End Sub
   Private Sub cmdYPApply_Click(sender As System.Object, e As System.EventArgs) Handles cmdYPApply.Click

      SymbolPlaceEvent(iSymPlaceDirection)

   End Sub
   Private Sub cmdYPFlip0_Click(sender As System.Object, e As System.EventArgs) Handles cmdYPFlip0.Click

      FlipHorizontal()

   End Sub
   Private Sub cmdYPFlip1_Click(sender As System.Object, e As System.EventArgs) Handles cmdYPFlip1.Click

      FlipVertical()

   End Sub
   Private Sub cmdYPRotate_Click(sender As System.Object, e As System.EventArgs) Handles cmdYPRotate.Click

      RotateSymbols()

   End Sub
   Private Sub cmdYPTilt0_Click(sender As System.Object, e As System.EventArgs) Handles cmdYPTilt0.Click

      TiltSymbols(0)

   End Sub
   Private Sub cmdYPTilt1_Click(sender As System.Object, e As System.EventArgs) Handles cmdYPTilt1.Click

      TiltSymbols(1)

   End Sub
   Private Sub cmdYPDelete_Click(sender As System.Object, e As System.EventArgs) Handles cmdYPDelete.Click

      ' The file path is built from the system path and the symbol name shown in the combo.
      Dim sSymbolToDelete As String = gsSystemPath & "\Patterns\Symbols\" & Me.cboYP.Text & ".sym"

      sMsg = "This command cannot be undone.  Delete the symbol " & Me.cboYP.Text & "?"
      iResponse = CustomBox(sMsg, 2)
      ' Only a response of 2 deletes the file. The symbol list is then reloaded so the deleted
      ' name disappears.
      If iResponse = 2 Then

         Kill(sSymbolToDelete)

         LoadSymbols()

      End If

   End Sub
   Private Sub cmdYPAlign_Click(sender As System.Object, e As System.EventArgs) Handles cmdYPAlign.Click

      AlignSymbols()

   End Sub
   Private Sub cmdYPScale_Click(sender As System.Object, e As System.EventArgs) Handles cmdYPScale.Click

      ScaleSymbols(iScaleDirection)

   End Sub
   Private Sub chkYP_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkYP.CheckedChanged

      If bIsLoading Then Exit Sub
      bScaleProportional = chkYP.Checked

   End Sub
   Private Sub optYPScale_Click(sender As Object, e As System.EventArgs) Handles optYPScale2.Click, optYPScale1.Click

      srcChkEdit = CType(sender, CheckEdit)

      If srcChkEdit IsNot Nothing Then
         ' The symbol panel's scale options write the same iScaleDirection as the size panel's, so
         ' the last choice on either panel is the one used.
         iScaleDirection = CInt(srcChkEdit.Tag)
      End If

   End Sub
   Private Sub cmdYPUP0_Click(sender As System.Object, e As System.EventArgs) Handles cmdYPUp0.Click

      ' The box's number is read fresh on each click and raised by one; for example, 4 becomes 5.
      m = CDbl(txtYP0.Text)
      m = m + 1
      txtYP0.Text = CStr(m)

   End Sub
End Class
