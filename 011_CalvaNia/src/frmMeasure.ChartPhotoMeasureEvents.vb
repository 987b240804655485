' Runs the measurement chart screen: its load sequence, chart type and chart list selection, and
' chart name cleanup. It also handles help on focus, input checks on leaving a field, three photo
' slots, the calc check boxes, the units toggle and switching to another database. The handlers
' share state through udtMeas, udtGlobal, udtShow, Calc and global flags, and pass the real work
' to helper routines called in a set order. While bIsLoading is true, change handlers skip their
' work, which lets Load fill controls without side effects. bChartSaved is raised after a chart is
' opened and cleared in retail mode when a measurement is edited.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Text

Imports DevExpress.XtraEditors

Partial Public Class frmMeasure
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Load order matters: control arrays must exist before the txtMeasure loop, and the chart list
    ''' is built only after ChartType is set. Errors go to GeneralError, and Finally lowers
    ''' bIsLoading in every case.
    ''' </summary>
    Private Sub frmMeasure_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Mutes every handler below that tests the flag, so setting combos and check boxes
            ' here neither clears the chart nor writes settings.
            bIsLoading = True

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsFormFlag = Me.Name

            Call LoadMeasurementControlArrays()

            Call LoadBraSizeCombo()

            ' Both fit frames are shown and under-bust entry is enabled on every load.
            fraBustFit.Visible = True
            fraBraFit.Visible = True

            txtUnderBust.Enabled = True

            Call LoadBraSizeCombo()

            ' ChartType 1 matches combo index 0, since the handler maps index n to type n + 1, but
            ' it is set by hand because that handler is muted here.
            udtMeas.ChartType = 1
            cmbChartType.SelectedIndex = 0

            If (udtGlobal.BodyType = 0) Then
                Call SetCalcCheckBoxes()
            End If

            Call LoadMeasurementChartListBox()

            If (udtGlobal.MeasLabelDefaults) Then
                Call SetDefaultMeasurementLabels()
            End If

            chkShowAllCharts.Checked = udtShow.ShowAllCharts
            ' chkSaveLabels reflects the same label-default setting that decided the
            ' SetDefaultMeasurementLabels call just above.
            chkSaveLabels.Checked = udtGlobal.MeasLabelDefaults

            ' The muted handler cannot copy the box into udtMeas, so ChartActive is written
            ' directly.
            chkChartActive.Checked = True
            udtMeas.ChartActive = True

            txtDate.Text = GetDate(Today.Date.ToString)

            If (udtDisplay.Width < 1200) Then
                Me.WindowState = FormWindowState.Maximized
                Me.ControlBox = False
            End If

            frmMain.Cursor = Cursors.Default

            giMeasIndex = 1
            Call GetMeasuresHelp()

            ' An existing row for the name held in udtMeas is opened. The check box then shows the
            ' stored active state without the handler writing it back, because bIsLoading is still
            ' set.
            If (udtMeas.ChartName <> vbNullString) Then
                If (CheckforMeasurementRecord() = True) Then
                    Call OpenMeasurementChart()
                    chkChartActive.Checked = udtMeas.ChartActive
                    Call OpenOptionalMeasurementChart()

                    bChartSaved = True

                    frmMain.sbChartName.Caption = "Chart: " & udtMeas.ChartName
                End If
            End If


            ' Entries 1 to 18 of txtMeasure follow the comma-separator setting; the fixed boxes
            ' after the loop are set by name.
            For intM As Integer = 1 To 18
                txtMeasure(intM).ReplacePeriod() = gbCommaSep
            Next intM

            txtShortLength.ReplacePeriod() = gbCommaSep
            txtKneeLength.ReplacePeriod() = gbCommaSep
            txtFloorLength.ReplacePeriod() = gbCommaSep
            txtInseamLength.ReplacePeriod() = gbCommaSep
            txtKneeDepth.ReplacePeriod() = gbCommaSep
            txtSideseamFloor.ReplacePeriod() = gbCommaSep
            txtUnderBust.ReplacePeriod() = gbCommaSep
            txtHighHipCir.ReplacePeriod() = gbCommaSep
            txtElbowLength.ReplacePeriod() = gbCommaSep
            txtWristLength.ReplacePeriod() = gbCommaSep


            txtMeas1.ReplacePeriod() = gbCommaSep
            txtMeas2.ReplacePeriod() = gbCommaSep
            txtMeas3.ReplacePeriod() = gbCommaSep
            txtMeas4.ReplacePeriod() = gbCommaSep
            txtMeas5.ReplacePeriod() = gbCommaSep
            txtMeas6.ReplacePeriod() = gbCommaSep
            txtMeas7.ReplacePeriod() = gbCommaSep
            txtMeas8.ReplacePeriod() = gbCommaSep
            txtMeas9.ReplacePeriod() = gbCommaSep
            txtMeas10.ReplacePeriod() = gbCommaSep

            ' Nothing changes in release mode; otherwise the three conversion buttons are shown.
            If (gbReleaseMode) Then

            Else
                btnInCM.Visible = True
                btnCmIn.Visible = True
                btnUnits.Visible = True
            End If

        Catch ex As Exception
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProc, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub


    ''' <summary>
    ''' Index n selects ChartType n + 1 and empties the screen before the list is refilled, so a
    ''' chart of one type is not left on screen under another.
    ''' </summary>
    Private Sub cmbChartType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbChartType.SelectedIndexChanged
        If (bIsLoading = False) Then
            udtMeas.ChartType = cmbChartType.SelectedIndex + 1

            Call ClearChart()
            Call LoadMeasurementChartListBox()
        End If
    End Sub


    ''' <summary>
    ''' Applied when focus leaves, so "A/B: test" becomes "AB test" before the name is used anywhere
    ''' else.
    ''' </summary>
    Private Sub txtChartName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChartName.Leave
        ' Allow letters, numbers, an underscore, and space
        Dim chartText As String = txtChartName.Text

        Dim newName As New StringBuilder
        For Each ch As Char In chartText
            If Char.IsLetterOrDigit(ch) Or ch = "_" Or ch = Chr(32) Then
                newName.Append(ch)
            End If
        Next ch

        txtChartName.Text = newName.ToString
    End Sub


    ''' <summary>
    ''' Any click, focus or selection change on the bra size combo points help at index 19.
    ''' </summary>
    Private Sub cmbBraSize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBraSize.Click, _
         cmbBraSize.GotFocus, cmbBraSize.SelectedIndexChanged

        If (bIsLoading = False) Then
            giMeasIndex = 19
            Call GetMeasuresHelp()
        End If
    End Sub


    ''' <summary>
    ''' The sender's Tag chooses slot 1–3. The slot name is the chart name + "_Photo" + slot +
    ''' ".png", so chart "Demo" in slot 3 gives "Demo_Photo3.png" even when a .jpg was picked.
    ''' Cancelling leaves the slot untouched.
    ''' </summary>
    Private Sub btnOpenPhoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen0.Click, _
          btnOpen1.Click, btnOpen2.Click

        Dim sPhotoPath As String = ""
        Dim sPhoto As String = ""
        Dim sRTFname As String = ""

        Dim sReportName As String = ""
        Dim sFilePath As String = ""

        Call GetReportsFilePath("Chart", sReportName, sFilePath)

        Try
            Dim iBtn As Integer = CInt(DirectCast(sender, DevExpress.XtraEditors.SimpleButton).Tag)

            With CD1
                .DefaultExt = ".bmp"
                .Filter = "Bitmap (*.bmp)|*.bmp|PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|JPEG (*.JPEG)|*.JPEG"
                .AddExtension = True
                .FileName = ""

                If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    sPhotoPath = CD1.FileName
                    sPhoto = ".png"
                    sRTFname = udtMeas.ChartName & "_Photo" & iBtn & sPhoto

                    If (sPhotoPath <> vbNullString) Then
                        Select Case iBtn
                            Case 1
                                udtMeas.Photo1 = sRTFname

                            Case 2
                                udtMeas.Photo2 = sRTFname

                            Case 3
                                udtMeas.Photo3 = sRTFname
                        End Select

                        ' OpenMeasPhoto receives the slot, the folder from GetReportsFilePath, the
                        ' new name and the picked file; the slot is then flagged in
                        ' gbUpdateMeasPhoto.
                        Call OpenMeasPhoto(iBtn, sFilePath, sRTFname, sPhotoPath)
                        gbUpdateMeasPhoto(iBtn) = True
                    End If
                End If
            End With

        Catch ex As Exception
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProc, ex)
        End Try
    End Sub


    ''' <summary>
    ''' The user is asked first because the file is removed from disk; CustomBox returning 2 is the
    ''' only answer that proceeds.
    ''' </summary>
    Private Sub btnClearPhoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear0.Click, _
              btnClear1.Click, btnClear2.Click

        Dim sRTFname As String = ""
        Dim sPhotoPath As String = ""

        Call GetReportsFilePath("Chart", sRTFname, sPhotoPath)

        Try
            sMsg = "This command cannot be undone. Clear photo?"
            iResponse = CustomBox(sMsg, 2)

            If (iResponse = 2) Then
                Dim iBtn As Integer = CInt(DirectCast(sender, DevExpress.XtraEditors.SimpleButton).Tag)

                Select Case iBtn
                    Case 1
                        picPhoto1.Image = Nothing
                        ' The file is deleted only when it exists and is not in use, yet the name
                        ' in udtMeas is emptied in all cases.
                        If (File.Exists(sPhotoPath & udtMeas.Photo1) = True And FileInUse(sPhotoPath & udtMeas.Photo1) = False) Then Kill(sPhotoPath & udtMeas.Photo1)
                        udtMeas.Photo1 = ""

                    Case 2
                        picPhoto2.Image = Nothing
                        If (File.Exists(sPhotoPath & udtMeas.Photo2) = True And FileInUse(sPhotoPath & udtMeas.Photo2) = False) Then Kill(sPhotoPath & udtMeas.Photo2)
                        udtMeas.Photo2 = ""

                    Case 3
                        picPhoto3.Image = Nothing
                        If (File.Exists(sPhotoPath & udtMeas.Photo3) = True And FileInUse(sPhotoPath & udtMeas.Photo3) = False) Then Kill(sPhotoPath & udtMeas.Photo3)
                        udtMeas.Photo3 = ""
                End Select

                ' The slot's picture in the array is cleared too, and the slot is flagged as
                ' changed.
                picMeasPhoto(iBtn).Image = Nothing
                gbUpdateMeasPhoto(iBtn) = True
            End If

        Catch ex As Exception
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProc, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Page 0 turns the toolbar commands on, page 2 turns them and Done/Home off, page 1 keeps the
    ''' current state, and page 3 rebuilds the summary view.
    ''' </summary>
    Private Sub tabMeas_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) _
        Handles tabMeas.SelectedPageChanged

        If (e.Page Is tabMeas.TabPages(0)) Then             ' Chart
            btnNew.Enabled = True
            btnOpen.Enabled = True
            btnSave.Enabled = True
            btnPrint.Enabled = True
            btnDelete.Enabled = True

            btnDone.Enabled = True
            btnHome.Enabled = True

        ElseIf (e.Page Is tabMeas.TabPages(1)) Then         ' Additional
            Exit Sub

        ElseIf (e.Page Is tabMeas.TabPages(2)) Then         ' Options
            btnNew.Enabled = False
            btnOpen.Enabled = False
            btnSave.Enabled = False
            btnPrint.Enabled = False
            btnDelete.Enabled = False

            btnDone.Enabled = False
            btnHome.Enabled = False

        ElseIf (e.Page Is tabMeas.TabPages(3)) Then         ' Summary
            ' Clearing to about:blank first means a missing file leaves an empty view, not an old
            ' summary.
            webChartSummary.Navigate("about:blank")

            Call GetHTMLPath("Chart", sHTMLName)

            ' With no chart loaded no new HTML is written, so an existing file from before is
            ' reused.
            If (gbChartLoadedFlag = True) Then
                Call PrintMeasurementsHTML(sHTMLName)
            End If

            If (File.Exists(sHTMLName) = True) Then
                webChartSummary.Navigate(sHTMLName)
            End If

            ' The summary also goes into the rich edit with page style and a chart-name footer, so
            ' it is ready for printing.
            If (File.Exists(sHTMLName) = True) Then
                Call RTFLoadDocument(sHTMLName)
                Call SetRTFPageStyle()
                Call RTFAddPaginationFooter(udtMeas.ChartName, True)
            End If
        End If
    End Sub


    ''' <summary>
    ''' The sender's Tag is the measurement index whose help is shown.
    ''' </summary>
    Private Sub TextBoxesGotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtCrotchLength.Enter, txtHeight.Enter, txtHip.Enter, txtWaist.Enter, txtNeck.Enter, _
            txtBWidth.Enter, txtChest.Enter, txtBicep.Enter, txtCb.Enter, txtBustRadius.Enter, _
            txtBustPt.Enter, txtBustCurve.Enter, txtBustMound.Enter, txtBustDepth.Enter, _
            txtBraBustPt.Enter, txtBraBustCir.Enter, txtShWrist.Enter, txtBSlope.Enter

        If (bIsLoading = False) Then
            Dim intIndex As Integer = CInt(DirectCast(sender, FocusedTextBox.FocusedTextBox).Tag)
            giMeasIndex = intIndex
            Call GetMeasuresHelp()
        End If
    End Sub


    ''' <summary>
    ''' The input check is skipped when the txtMeasure entry at the Tag index is empty.
    ''' </summary>
    Private Sub TextBoxesLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtHip.Leave, txtWaist.Leave, txtHeight.Leave, txtNeck.Leave, txtChest.Leave, _
            txtCrotchLength.Leave, txtBicep.Leave, txtCb.Leave, txtBustRadius.Leave, txtBustPt.Leave, _
            txtBustCurve.Leave, txtBustMound.Leave, txtBustDepth.Leave, txtBraBustPt.Leave, _
            txtBraBustCir.Leave, txtBWidth.Leave, txtShWrist.Leave, txtBSlope.Leave

        Dim bSkip As Boolean = False

        If (bIsLoading = False) Then
            Dim intIndex As Integer = CInt(DirectCast(sender, FocusedTextBox.FocusedTextBox).Tag)

            If (Not txtMeasure(intIndex) Is Nothing And txtMeasure(intIndex).Text = vbNullString) Then bSkip = True

            If (bSkip = False) Then
                Call CheckMeasurementInput()
            End If
        End If
    End Sub


    Private Sub TextBoxesChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCrotchLength.TextChanged, _
              txtHeight.TextChanged, txtHip.TextChanged, txtWaist.TextChanged, txtNeck.TextChanged, _
              txtBWidth.TextChanged, txtChest.TextChanged, txtBicep.TextChanged, txtCb.TextChanged, _
              txtBustRadius.TextChanged, txtBustPt.TextChanged, txtBustCurve.TextChanged, txtBustMound.TextChanged, _
              txtBustDepth.TextChanged, txtBraBustPt.TextChanged, txtBraBustCir.TextChanged, txtShWrist.TextChanged, _
              txtBSlope.TextChanged

        ' Edits mark the chart unsaved only in retail mode.
        If (bIsLoading = False And gbRetailMode = True) Then bChartSaved = False

    End Sub

    Private Sub chkChartActive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChartActive.CheckedChanged
        If (bIsLoading = False) Then udtMeas.ChartActive = chkChartActive.Checked

    End Sub

    ''' <summary>
    ''' The flag goes to udtShow, UpdateMeasurementChart runs, and then the list is reloaded.
    ''' </summary>
    Private Sub chkShowAllCharts_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowAllCharts.CheckedChanged
        If (bIsLoading = False) Then
            udtShow.ShowAllCharts = chkShowAllCharts.Checked

            Call UpdateMeasurementChart()
            Call LoadMeasurementChartListBox()
        End If
    End Sub

    ''' <summary>
    ''' Exactly one selected chart is opened; none prompts the user, and more than one is ignored.
    ''' </summary>
    Private Sub lstCharts_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCharts.DoubleClick

        If (lstCharts.SelectedItems.Count = 1) Then
            udtMeas.ChartName = lstCharts.SelectedItems(0).ToString
            Call OpenMeasurementChart()
            ' bIsLoading is false here, so setting Checked runs chkChartActive_CheckedChanged,
            ' which writes the same value back to udtMeas.ChartActive.
            chkChartActive.Checked = udtMeas.ChartActive
            Call OpenOptionalMeasurementChart()

            If (udtGlobal.MeasLabelDefaults) Then
                Call SetDefaultMeasurementLabels()
            End If

            bChartSaved = True

        ElseIf (lstCharts.SelectedItems.Count = 0) Then
            sMsg = "Please select a measurement chart from the list box."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub


    ''' <summary>
    ''' Each calc check box sets one Calc flag, moves help to a fixed index (18, 14, 16, 17 or 15)
    ''' and calls SetMeasureControls; all of them do nothing during load.
    ''' </summary>
    Private Sub chkBustRadius_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBustRadius.CheckedChanged
        If (bIsLoading = False) Then
            giMeasIndex = 18
            Calc.BustRadius = chkBustRadius.Checked
            Call SetMeasureControls()
        End If
    End Sub

    Private Sub chkBraBustCir_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBraBustCir.CheckedChanged
        If (bIsLoading = False) Then
            giMeasIndex = 14
            Calc.BraBustCir = chkBraBustCir.Checked
            Call SetMeasureControls()
        End If
    End Sub

    Private Sub chkBustMound_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBustMound.CheckedChanged
        If (bIsLoading = False) Then
            giMeasIndex = 16
            Calc.BustMound = chkBustMound.Checked
            Call SetMeasureControls()
        End If
    End Sub

    Private Sub chkBustCurve_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBustCurve.CheckedChanged
        If (bIsLoading = False) Then
            giMeasIndex = 17
            Calc.BustCurve = chkBustCurve.Checked
            Call SetMeasureControls()
        End If
    End Sub

    Private Sub chkBraBustPt_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBraBustPt.CheckedChanged
        If (bIsLoading = False) Then
            giMeasIndex = 15
            Calc.BraBustPt = chkBraBustPt.Checked
            Call SetMeasureControls()
        End If
    End Sub


    Private Sub btnUnits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnits.Click

        ' toggle units - 0 = IN, 1 = CM

        If (udtGlobal.iUnits = 0) Then
            ' Flag 0 switches to 1 with factor 2.54; any other flag switches to 0 with factor 1.
            udtGlobal.iUnits = 1
            udtGlobal.dUnits = 2.54
            btnUnits.Text = "CM"
        Else
            udtGlobal.iUnits = 0
            btnUnits.Text = "IN"
            udtGlobal.dUnits = 1 / 1
        End If

        ' udtMeas takes the new unit flag, and the chart list is refilled.
        udtMeas.Units = udtGlobal.iUnits

        Call LoadMeasurementChartListBox()

    End Sub


    ''' <summary>
    ''' Databases switch only on OK in the file dialog: gsStylesData becomes a connection string
    ''' made from the chosen file and the code from GetCodes, and settings and charts are then
    ''' reloaded.
    ''' </summary>
    Private Sub btnDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDB.Click
        ' Access a new database from a new computer or drive

        Dim code As String = ""
        Dim iIndex As Integer = 0
        Call GetCodes(code, iIndex)

        With CD1
            .DefaultExt = ".sdf"
            .Filter = "Databases (*.sdf)|*.sdf|Databases (*.db)|*.db"
            .AddExtension = True
            .FileName = ""

            If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                gsStylesData = "Data Source=" & CD1.FileName & ";Password=" & code & ";"

                Call LoadSettings()
                Call LoadMeasurementChartListBox()
            End If
        End With
    End Sub

End Class
