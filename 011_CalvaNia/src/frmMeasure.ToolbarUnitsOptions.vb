' Handles the chart screen's toolbar, photo saving, unit conversion and the optional-measurement
' page. Saving reads the boxes into udtMeas and udtOptionalChart. For each of the two records it
' then updates an existing row or inserts a new one, and at the end it sets gbChartLoadedFlag and
' bChartSaved, which Print and Done read later. New, Delete and Save all finish by clearing the
' screen or reloading the chart list through shared helpers. The option handlers do nothing while
' bIsLoading is set, so filling the screen does not write back into the global settings.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class frmMeasure
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Toolbar"

    ''' <summary>
    ''' New only clears the screen and marks it unsaved; nothing is written or deleted.
    ''' </summary>
    Private Sub btnNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNew.ItemClick
        Call ClearChart()
        bChartSaved = False
    End Sub

    Private Sub btnOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOpen.ItemClick
        ' This hands straight on to the chart list's double-click handler, so the toolbar and the
        ' list open a chart through the same code, and the toolbar's event arguments are passed on
        ' unchanged.
        Call lstCharts_DoubleClick(sender, e)
    End Sub

    ''' <summary>
    ''' Reads the screen into udtMeas and udtOptionalChart and writes the chart and its optional
    ''' measurements (new rows for a new name). A chart without a name is not written.
    ''' </summary>
    Private Sub btnSave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSave.ItemClick
        Try
            ' GetMeasures must run first, because the name check below reads udtMeas.ChartName,
            ' which it fills from the screen.
            Call GetMeasures()
            If udtMeas.ChartName = "" Then
                txtChartName.Focus()
                Exit Sub
            End If
            ' The optional boxes are read only once a name is known. A non-numeric entry makes
            ' CDbl throw inside GetOptionalMeasures, and the Catch below reports it before either
            ' record is written.
            Call GetOptionalMeasures()
            udtMeas.ChartActive = chkChartActive.Checked
            udtMeas.SeatedFigure = chkSeated.Checked
            ' The chart records the unit setting in force at save time, taken from the global
            ' setting rather than from any box on this screen.
            udtMeas.Units = udtGlobal.iUnits

            ' Each record is checked on its own. A chart whose main row exists but whose optional
            ' row does not gets an update and an insert in the same save.
            If CheckforMeasurementRecord() = True Then
                Call UpdateMeasurementChart()
            Else
                Call SaveMeasurementChart()
            End If

            If CheckForOptionalMeasurementRecord() = True Then
                Call UpdateOptionalMeasurementChart()
            Else
                Call SaveOptionalMeasurementChart()
            End If

            ' The labels of the extra measurements become the defaults of new charts.
            If udtGlobal.MeasLabelDefaults Then
                ' These defaults are copied after both chart writes and just before
                ' UpdateConfigSettings, from the same label boxes that GetOptionalMeasures already
                ' copied into MeasText1 to MeasText10.
                With udtOptionalChart
                    .DMeasText1 = lblMeas1.Text
                    .DMeasText2 = lblMeas2.Text
                    .DMeasText3 = lblMeas3.Text
                    .DMeasText4 = lblMeas4.Text
                    .DMeasText5 = lblMeas5.Text
                    .DMeasText6 = lblMeas6.Text
                    .DMeasText7 = lblMeas7.Text
                    .DMeasText8 = lblMeas8.Text
                    .DMeasText9 = lblMeas9.Text
                    .DMeasText10 = lblMeas10.Text
                End With
                Call UpdateConfigSettings()
            End If

            ' These flags make Print produce the filled chart instead of the blank form, and they
            ' let Done go to the garment screen. They are reached only when every step above
            ' succeeded, because any exception jumps to the Catch.
            gbChartLoadedFlag = True
            bChartSaved = True
            frmMain.sbChartName.Caption = "Chart: " & udtMeas.ChartName
            ' The list is reloaded last so that a newly inserted chart name appears in it.
            Call LoadMeasurementChartListBox()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub btnDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDelete.ItemClick
        sMsg = "This command cannot be undone. Delete chart " & udtMeas.ChartName & "?"
        ' Only a response of 2 goes on to delete; any other answer leaves both records and the
        ' screen as they are.
        iResponse = CustomBox(sMsg, 2)
        If (iResponse = 2) Then
            ' The main and the optional records are removed together. The screen is then cleared
            ' and the list reloaded so the deleted name drops out of it.
            Call DeleteMeasurementRecord()
            Call DeleteOptionalMeasurementRecord()
            Call ClearChart()
            bChartSaved = False
            Call LoadMeasurementChartListBox()
        End If
    End Sub

    ''' <summary>
    ''' Prints the chart summary through the RTF print module; a blank chart to fill in by hand
    ''' when no chart is loaded.
    ''' </summary>
    Private Sub btnPrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrint.ItemClick
        Try
            ' GetHTMLPath fills sHTMLName by reference. The HTML file is written first and then
            ' loaded into the RTF module, so printing always goes through the file on disk.
            Call GetHTMLPath("Chart", sHTMLName)
            If gbChartLoadedFlag Then
                Call PrintMeasurementsHTML(sHTMLName)
            Else
                Call PrintBlankMeasurementChartHTML(sHTMLName)
            End If
            ' When no file was written, nothing is printed and no message is shown. Otherwise the
            ' page style is set on the loaded document and the pagination footer is added just
            ' before printing.
            If File.Exists(sHTMLName) Then
                Call RTFLoadDocument(sHTMLName)
                Call SetRTFPageStyle()
                Call RTFAddPaginationFooter(udtMeas.ChartName, True)
                Call PrintRTFDocument(True)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub btnEditor_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEditor.ItemClick
        ' This writes the same chart HTML that Print uses, whether or not gbChartLoadedFlag is
        ' set. It then hands the file on: gsReportDocLoad names the file to open, and
        ' gsReportDocSave is built from the report folder and the chart name.
        Call GetHTMLPath("Chart", sHTMLName)
        Call PrintMeasurementsHTML(sHTMLName)
        Call GetReportsFilePath("Chart", sReportPath, sImagePath)
        gsReportDocLoad = sHTMLName
        gsReportDocSave = sReportPath & udtMeas.ChartName
        ' The form is hidden and its name stored in gsPrevFormLoadedFlag before the report screen
        ' is shown.
        HideForm()
        gsPrevFormLoadedFlag = Me.Name
        ShowForm("frmReport")
    End Sub

    Private Sub btnHelp_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Done goes back to the garment screen with the chart now loaded, or home when none was
    ''' open; Home always goes home.
    ''' </summary>
    Private Sub btnDone_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDone.ItemClick, btnHome.ItemClick
        ' This is set before either branch runs, so it holds this form's name whichever path is
        ' taken.
        gsPrevFormLoadedFlag = Me.Name
        ' All three conditions must hold: the button was Done and not Home, a garment type above 0
        ' was chosen, and a chart is loaded. For example, Done with giGarmentType 0 goes to the
        ' welcome screen just as Home does.
        If e.Item Is btnDone And giGarmentType > 0 And gbChartLoadedFlag Then
            ChangeGarmentType()
        Else
            UnloadPrevFormLoaded()
            gsFormFlag = "frmWelcome"
            ShowForm(gsFormFlag)
        End If
    End Sub

#End Region

#Region "Photos and units"

    ''' <summary>
    ''' Writes the photo in the slot (the button's Tag) to the chart's photo file and the chart row.
    ''' </summary>
    Private Sub btnSavePhoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave1.Click, btnSave2.Click, btnSave3.Click
        ' Both strings start empty. GetReportsFilePath fills sPhotoPath by reference, and sPhoto
        ' stays empty for any Tag other than 1, 2 or 3.
        Dim sPhotoPath As String = ""
        Dim sPhoto As String = ""

        Call GetReportsFilePath("Chart", sReportPath, sPhotoPath)
        Try
            ' The Tag picks the slot. It indexes picMeasPhoto and gbUpdateMeasPhoto and builds the
            ' column name, so Tag 2 uses udtMeas.Photo2 and the column Image2Data.
            Dim iBtn As Integer = CInt(DirectCast(sender, DevExpress.XtraEditors.SimpleButton).Tag)
            Select Case iBtn
                Case 1
                    sPhoto = udtMeas.Photo1
                Case 2
                    sPhoto = udtMeas.Photo2
                Case 3
                    sPhoto = udtMeas.Photo3
            End Select

            ' Nothing happens when the picture box is empty or the slot has no file name. If the
            ' file is busy, the PNG is not written, but the database copy is still saved and the
            ' slot's update flag is cleared.
            If picMeasPhoto(iBtn).Image IsNot Nothing And sPhoto <> "" Then
                If Not FileInUse(sPhotoPath & sPhoto) Then picMeasPhoto(iBtn).Image.Save(sPhotoPath & sPhoto, Imaging.ImageFormat.Png)
                Call SaveMeasImageToDB("Image" & iBtn & "Data", sPhoto)
                gbUpdateMeasPhoto(iBtn) = False
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub btnInCM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInCM.Click
        ' For example, 10 in a box becomes 25.4.
        Call ConvertMeasureBoxes(2.54)
    End Sub

    Private Sub btnCmIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmIn.Click
        ' 25.4 becomes 10 again; using the reciprocal keeps both directions in one routine.
        Call ConvertMeasureBoxes(1 / 2.54)
    End Sub

    ''' <summary>
    ''' Multiplies every measurement box holding a number by dFactor (inches to centimetres and
    ''' back).
    ''' </summary>
    Private Sub ConvertMeasureBoxes(ByVal dFactor As Double)
        Dim dValue As Double
        ' The loop covers boxes 1 to 18 of txtMeasure; an empty slot or non-numeric text is left
        ' alone. Values are rounded to two places on each pass, so 1.31 becomes 3.3274, shown as
        ' 3.33, and converts back to 1.3110, shown as 1.31. Only the text changes;
        ' udtGlobal.iUnits is not touched.
        For intM As Integer = 1 To 18
            If txtMeasure(intM) IsNot Nothing AndAlso Double.TryParse(txtMeasure(intM).Text, dValue) Then
                txtMeasure(intM).Text = Math.Round(dValue * dFactor, 2).ToString
            End If
        Next intM
    End Sub

#End Region

#Region "Options"

    Private Sub chkSaveLabels_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSaveLabels.CheckedChanged
        ' The test stops the stored value from being written back while loading fills the box.
        ' After loading, each change goes straight into the global setting that btnSave_ItemClick
        ' reads.
        If (bIsLoading = False) Then udtGlobal.MeasLabelDefaults = chkSaveLabels.Checked
    End Sub

    Private Sub chkSeated_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSeated.CheckedChanged
        If (bIsLoading = False) Then
            ' Only in retail mode does this change mark the chart unsaved.
            udtMeas.SeatedFigure = chkSeated.Checked
            If (gbRetailMode = True) Then bChartSaved = False
        End If
    End Sub

    Private Sub chkSeated_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSeated.GotFocus
        If (bIsLoading = False) Then
            ' The index is set first because GetMeasuresHelp takes no argument, and this global is
            ' the only input set here.
            giMeasIndex = mSeatedFigure
            Call GetMeasuresHelp()
        End If
    End Sub

    ''' <summary>
    ''' The optional measurement boxes and the extra measurements show the help of their
    ''' measurement (the Tag) on the optional page.
    ''' </summary>
    Private Sub OptionalBoxesGotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtShortLength.Enter, txtKneeLength.Enter, txtFloorLength.Enter, txtInseamLength.Enter, txtKneeDepth.Enter, _
            txtSideseamFloor.Enter, txtUnderBust.Enter, txtHighHipCir.Enter, txtElbowLength.Enter, txtWristLength.Enter, _
            lblMeas1.Enter, lblMeas2.Enter, lblMeas3.Enter, lblMeas4.Enter, lblMeas5.Enter, _
            lblMeas6.Enter, lblMeas7.Enter, lblMeas8.Enter, lblMeas9.Enter, lblMeas10.Enter, _
            txtMeas1.Enter, txtMeas2.Enter, txtMeas3.Enter, txtMeas4.Enter, txtMeas5.Enter, _
            txtMeas6.Enter, txtMeas7.Enter, txtMeas8.Enter, txtMeas9.Enter, txtMeas10.Enter

        If (bIsLoading = False) Then
            ' Every control in the Handles list, the lblMeas boxes included, is cast to
            ' FocusedTextBox, and its Tag gives the measurement number.
            Dim iMeas As Integer = CInt(DirectCast(sender, FocusedTextBox.FocusedTextBox).Tag)
            Call GenerateOptionalMeasuresHelpHTML(iMeas)
            ' GenerateOptionalMeasuresHelpHTML writes that number's help to gsMeasHelpHTML. The
            ' browser moves only when the file exists.
            If File.Exists(gsMeasHelpHTML) Then webOptional.Navigate(gsMeasHelpHTML)
        End If
    End Sub

    ''' <summary>
    ''' Reads the optional measurement boxes into udtOptionalChart; an empty box keeps the value.
    ''' </summary>
    Private Sub GetOptionalMeasures()
        With udtOptionalChart
            ' The first six lengths are stored as whole numbers by CInt, which rounds halves to
            ' even. With dUnits of 1, 20.5 is stored as 20 and 21.5 as 22. The other measurements
            ' keep their fractions.
            If txtShortLength.Text <> "" Then .ShortLength = CInt(CDbl(txtShortLength.Text) / udtGlobal.dUnits)
            If txtKneeLength.Text <> "" Then .KneeLength = CInt(CDbl(txtKneeLength.Text) / udtGlobal.dUnits)
            If txtFloorLength.Text <> "" Then .FloorLength = CInt(CDbl(txtFloorLength.Text) / udtGlobal.dUnits)
            If txtInseamLength.Text <> "" Then .InseamLength = CInt(CDbl(txtInseamLength.Text) / udtGlobal.dUnits)
            If txtKneeDepth.Text <> "" Then .KneeDepth = CInt(CDbl(txtKneeDepth.Text) / udtGlobal.dUnits)
            If txtSideseamFloor.Text <> "" Then .SideseamFloor = CInt(CDbl(txtSideseamFloor.Text) / udtGlobal.dUnits)
            If txtUnderBust.Text <> "" Then .UnderBust = CDbl(txtUnderBust.Text) / udtGlobal.dUnits
            If txtHighHipCir.Text <> "" Then .HighHipCir = CDbl(txtHighHipCir.Text) / udtGlobal.dUnits
            If txtElbowLength.Text <> "" Then .ElbowLength = CDbl(txtElbowLength.Text) / udtGlobal.dUnits
            If txtWristLength.Text <> "" Then .WristLength = CDbl(txtWristLength.Text) / udtGlobal.dUnits
            If txtMeas1.Text <> "" Then .Meas1 = CDbl(txtMeas1.Text) / udtGlobal.dUnits
            If txtMeas2.Text <> "" Then .Meas2 = CDbl(txtMeas2.Text) / udtGlobal.dUnits
            If txtMeas3.Text <> "" Then .Meas3 = CDbl(txtMeas3.Text) / udtGlobal.dUnits
            If txtMeas4.Text <> "" Then .Meas4 = CDbl(txtMeas4.Text) / udtGlobal.dUnits
            If txtMeas5.Text <> "" Then .Meas5 = CDbl(txtMeas5.Text) / udtGlobal.dUnits
            If txtMeas6.Text <> "" Then .Meas6 = CDbl(txtMeas6.Text) / udtGlobal.dUnits
            If txtMeas7.Text <> "" Then .Meas7 = CDbl(txtMeas7.Text) / udtGlobal.dUnits
            If txtMeas8.Text <> "" Then .Meas8 = CDbl(txtMeas8.Text) / udtGlobal.dUnits
            If txtMeas9.Text <> "" Then .Meas9 = CDbl(txtMeas9.Text) / udtGlobal.dUnits
            If txtMeas10.Text <> "" Then .Meas10 = CDbl(txtMeas10.Text) / udtGlobal.dUnits
            ' The labels are always copied, empty ones included, unlike the numbers above, which
            ' are skipped when blank.
            .MeasText1 = lblMeas1.Text
            .MeasText2 = lblMeas2.Text
            .MeasText3 = lblMeas3.Text
            .MeasText4 = lblMeas4.Text
            .MeasText5 = lblMeas5.Text
            .MeasText6 = lblMeas6.Text
            .MeasText7 = lblMeas7.Text
            .MeasText8 = lblMeas8.Text
            .MeasText9 = lblMeas9.Text
            .MeasText10 = lblMeas10.Text
        End With
    End Sub

#End Region

End Class
