' Moves body measurements between the measurement form and the shared udtMeas record, converting
' between stored values and on-screen units by dividing or multiplying by udtGlobal.dUnits and
' rounding to udtGlobal.RoundUnits places. OpenMeasurementChart resets the screen and udtMeas,
' calls LoadMeasurementChart to fill udtMeas, then calls SetMeasures to show it; GetMeasures reads
' the boxes back into udtMeas. CheckMeasurementInput and CheckForValidData check what was typed,
' and ClearChart empties both the form and the record. The remaining routines work on separate
' global records: GetStretchReduction and GetDefaultStretchReduction turn a stretch type into a
' reduction factor, and GetUnderbustMeasurement derives a value from the bra cup size.
Option Explicit On
Option Strict Off

Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Drawing
Imports System.IO
Imports DevExpress.XtraRichEdit.Model

Module modMeasures

    ''' <summary>
    ''' Holds a file path that OpenMeasurementChart reuses: first the help page path from
    ''' GetHTMLPath, then the summary chart path.
    ''' </summary>
    Private sHTMLName As String = ""
    ''' <summary>
    ''' SetMeasures passes this and sImagePath to GetReportsFilePath and then uses sImagePath as the
    ''' folder prefix for the photo file names.
    ''' </summary>
    Private sReportPath As String = ""
    Private sImagePath As String = ""

    ''' <summary>
    ''' Copies the form into udtMeas, storing each measurement as the typed value divided by dUnits
    ''' and rounded. For example, with dUnits 2 and RoundUnits 1, a typed 35 is stored as 17.5.
    ''' </summary>
    Friend Sub GetMeasures()

        Try
            With udtMeas

                'Our chart name is returned with some spaces at the end.  We need to trim those off before they
                'go into the database.
                .ChartName = Trim(frmMeasure.txtChartName.Text)

                ' An empty box leaves the matching udtMeas field as it was. Text that CDbl cannot
                ' parse throws, and the Catch block runs; fields already assigned before that keep
                ' their new values.
                If txtMeasure(1).Text <> "" Then .ChestCir = Math.Round(CDbl(txtMeasure(1).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(2).Text <> "" Then .Cb = Math.Round(CDbl(txtMeasure(2).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(3).Text <> "" Then .BWidth = Math.Round(CDbl(txtMeasure(3).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(4).Text <> "" Then .BSlope = Math.Round(CDbl(txtMeasure(4).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(5).Text <> "" Then .NeckCir = Math.Round(CDbl(txtMeasure(5).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(6).Text <> "" Then .WaistCir = Math.Round(CDbl(txtMeasure(6).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(7).Text <> "" Then .HipCir = Math.Round(CDbl(txtMeasure(7).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(8).Text <> "" Then .CrotchLength = Math.Round(CDbl(txtMeasure(8).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(9).Text <> "" Then .ShWrist = Math.Round(CDbl(txtMeasure(9).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(10).Text <> "" Then .Bicep = Math.Round(CDbl(txtMeasure(10).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(11).Text <> "" Then .Height = Math.Round(CDbl(txtMeasure(11).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                .Age = Trim(cmbAge.Text)
                .DateEntered = frmMeasure.txtDate.Text
                .Notes = Trim(frmMeasure.rtfNotes.Text)


            End With

        Catch ex As System.Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Performs the reverse of GetMeasures, showing each stored value multiplied by dUnits and
    ''' rounded. Stored 17.5 with dUnits 2 shows as 35.
    ''' </summary>
    Friend Sub SetMeasures()

        'This sub is called when a new chart is displayed on the form.  It takes
        'the values in the recordset and fills the text boxes

        Try
            'Called when a new measurement chart has been selected from the database.
            With udtMeas

                txtMeasure(1).Text = Math.Round(CDbl(.ChestCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                txtMeasure(2).Text = Math.Round(CDbl(.Cb * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                txtMeasure(3).Text = Math.Round(CDbl(.BWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                txtMeasure(4).Text = Math.Round(CDbl(.BSlope * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                txtMeasure(5).Text = Math.Round(CDbl(.NeckCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                txtMeasure(6).Text = Math.Round(CDbl(.WaistCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                txtMeasure(7).Text = Math.Round(CDbl(.HipCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                txtMeasure(8).Text = Math.Round(CDbl(.CrotchLength * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                txtMeasure(9).Text = Math.Round(CDbl(.ShWrist * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                txtMeasure(10).Text = Math.Round(CDbl(.Bicep * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                txtMeasure(11).Text = Math.Round(CDbl(.Height * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                cmbAge.Text = .Age


                'Get the folder where the images associated with this measurement chart
                'are stored.
                Call GetReportsFilePath("Chart", sReportPath, sImagePath)

                ' Each photo loads only when a file name is set and the file exists. When it does
                ' not, the picture box keeps whatever image it already had, because SetMeasures
                ' never clears it.
                If udtMeas.Photo1 <> "" Then

                    If File.Exists(sImagePath & udtMeas.Photo1) Then
                        picMeasPhoto(1).Load(sImagePath & udtMeas.Photo1)
                        picMeasPhoto(1).SizeMode = PictureBoxSizeMode.Zoom
                    End If

                End If

                If udtMeas.Photo2 <> "" Then

                    If File.Exists(sImagePath & udtMeas.Photo2) Then
                        picMeasPhoto(2).Load(sImagePath & udtMeas.Photo2)
                        picMeasPhoto(2).SizeMode = PictureBoxSizeMode.Zoom
                    End If
                End If

                If udtMeas.Photo3 <> "" Then

                    If File.Exists(sImagePath & udtMeas.Photo3) Then
                        picMeasPhoto(3).Load(sImagePath & udtMeas.Photo3)
                        picMeasPhoto(3).SizeMode = PictureBoxSizeMode.Zoom
                    End If
                End If


                ' frmMeasure.chkChartActive is filled only here. GetMeasures does not read
                ' ChartActive back.
                frmMeasure.txtChartName.Text = .ChartName
                frmMeasure.rtfNotes.Text = .Notes
                frmMeasure.chkChartActive.Checked = .ChartActive

                ' An empty date, or one that cannot be parsed, is replaced on screen by today's
                ' date, but udtMeas.DateEntered is not changed.
                If udtMeas.DateEntered <> "" Then
                    Dim MyDate As Date
                    Dim bIsDate As Boolean = Date.TryParse(udtMeas.DateEntered, MyDate)

                    If bIsDate = True Then
                        If udtMeas.DateEntered IsNot Nothing Then
                            frmMeasure.txtDate.Text = udtMeas.DateEntered
                        End If
                    Else
                        frmMeasure.txtDate.Text = Today.ToShortDateString
                    End If

                Else
                    frmMeasure.txtDate.Text = Today.ToShortDateString
                End If

                ' Sets the three chart-group flags so that exactly one of them is True. "0 mo" to
                ' "18 mo" marks infant, "2 T" to "4 T" marks toddler, and any other text marks
                ' child, including an empty Age.
                Select Case .Age
                    ' These strings must match the entries that LoadAgeCombo adds, or a chart
                    ' falls through to the child group.
                    Case "0 mo", "3 mo", "6 mo", "9 mo", "12 mo", "18 mo"
                        gbInfantChart = True
                        gbToddlerChart = False
                        gbChildChart = False
                    Case "2 T", "3 T", "4 T"
                        gbInfantChart = False
                        gbToddlerChart = True
                        gbChildChart = False
                    Case Else
                        gbChildChart = True
                        gbToddlerChart = False
                        gbInfantChart = False
                End Select

            End With

        Catch ex As System.Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Warns when the box chosen by giMeasIndex is outside a plausible range. Each bound is given
    ''' in stored units and scaled by dUnits; with dUnits 2, chest (index 1) must lie between 20 and
    ''' 80. The message is only advisory, so the value is not changed or rejected.
    ''' </summary>
    Friend Sub CheckMeasurementInput()

        Dim iResponse As Integer

        Try

            Dim sMessage As String = "The measurement entered is likely incorrect.  Please check and re-enter."

            Select Case giMeasIndex

                Case 1
                    ' An empty or non-numeric box makes CDbl throw, so the check ends in
                    ' GeneralError instead of the warning.
                    If CDbl(txtMeasure(1).Text) < 10 * udtGlobal.dUnits Or CDbl(txtMeasure(1).Text) > 40 * udtGlobal.dUnits Then
                        iResponse = CustomBox(sMessage, 1)
                    End If
                Case 2
                    If CDbl(txtMeasure(2).Text) < 4 * udtGlobal.dUnits Or CDbl(txtMeasure(2).Text) > 20 * udtGlobal.dUnits Then
                        iResponse = CustomBox(sMessage, 1)
                    End If
                Case 3
                    If CDbl(txtMeasure(3).Text) < 4 * udtGlobal.dUnits Or CDbl(txtMeasure(3).Text) > 20 * udtGlobal.dUnits Then
                        iResponse = CustomBox(sMessage, 1)
                    End If
                Case 4
                    ' Indexes 4, 9 and 10 round their bounds to whole numbers with CInt, which
                    ' rounds halves to even. With dUnits 1.5 the upper bound here is CInt(22.5) =
                    ' 22, not 22.5.
                    If CDbl(txtMeasure(4).Text) < CInt(4 * udtGlobal.dUnits) Or CDbl(txtMeasure(4).Text) > CInt(15 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMessage, 1)
                    End If
                Case 5
                    If CDbl(txtMeasure(5).Text) < 5 * udtGlobal.dUnits Or CDbl(txtMeasure(5).Text) > 20 * udtGlobal.dUnits Then
                        iResponse = CustomBox(sMessage, 1)
                    End If
                Case 6
                    If CDbl(txtMeasure(6).Text) < 10 * udtGlobal.dUnits Or CDbl(txtMeasure(6).Text) > 40 * udtGlobal.dUnits Then
                        iResponse = CustomBox(sMessage, 1)
                    End If
                Case 7
                    If CDbl(txtMeasure(7).Text) < 10 * udtGlobal.dUnits Or CDbl(txtMeasure(7).Text) > 40 * udtGlobal.dUnits Then
                        iResponse = CustomBox(sMessage, 1)
                    End If
                Case 9
                    If CDbl(txtMeasure(9).Text) < CInt(3 * udtGlobal.dUnits) Or CDbl(txtMeasure(9).Text) > CInt(20 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMessage, 1)
                    End If
                Case 10
                    If CDbl(txtMeasure(10).Text) < CInt(2 * udtGlobal.dUnits) Or CDbl(txtMeasure(10).Text) > CInt(15 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMessage, 1)
                    End If
                Case 8
                    If CDbl(txtMeasure(8).Text) < 8 * udtGlobal.dUnits Or CDbl(txtMeasure(8).Text) > 35 * udtGlobal.dUnits Then
                        iResponse = CustomBox(sMessage, 1)
                    End If
                Case 11
                    If CDbl(txtMeasure(11).Text) < 15 * udtGlobal.dUnits Or CDbl(txtMeasure(11).Text) > 70 * udtGlobal.dUnits Then
                        iResponse = CustomBox(sMessage, 1)
                    End If

            End Select

        Catch ex As System.Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns False when any of the eleven measurement boxes or the age combo is empty or is
    ''' exactly the text "0". Text such as "0.0" or " 0" passes, because only these two strings are
    ''' compared and nothing is parsed. The order of the checks does not change the result, since
    ''' any single failure gives False.
    ''' </summary>
    Friend Function CheckForValidData() As Boolean

        CheckForValidData = True

        If txtMeasure(1).Text = "" Or txtMeasure(1).Text = "0" Then
            CheckForValidData = False

        ElseIf txtMeasure(2).Text = "" Or txtMeasure(2).Text = "0" Then
            CheckForValidData = False

        ElseIf txtMeasure(3).Text = "" Or txtMeasure(3).Text = "0" Then
            CheckForValidData = False

        ElseIf txtMeasure(4).Text = "" Or txtMeasure(4).Text = "0" Then
            CheckForValidData = False

        ElseIf txtMeasure(5).Text = "" Or txtMeasure(5).Text = "0" Then
            CheckForValidData = False

        ElseIf txtMeasure(6).Text = "" Or txtMeasure(6).Text = "0" Then
            CheckForValidData = False

        ElseIf txtMeasure(7).Text = "" Or txtMeasure(7).Text = "0" Then
            CheckForValidData = False

        ElseIf txtMeasure(8).Text = "" Or txtMeasure(8).Text = "0" Then
            CheckForValidData = False

        ElseIf txtMeasure(10).Text = "" Or txtMeasure(10).Text = "0" Then
            CheckForValidData = False

        ElseIf txtMeasure(9).Text = "" Or txtMeasure(9).Text = "0" Then
            CheckForValidData = False

        ElseIf txtMeasure(11).Text = "" Or txtMeasure(11).Text = "0" Then
            CheckForValidData = False

        ElseIf cmbAge.Text = "" Or cmbAge.Text = "0" Then
            CheckForValidData = False

        End If

    End Function

    ''' <summary>
    ''' Rebuilds the form for the current chart. The screen and udtMeas are blanked first so that
    ''' nothing from the previous chart survives. Unlike ClearChart, udtMeas.ChartName is not
    ''' blanked here.
    ''' </summary>
    Friend Sub OpenMeasurementChart()

        'Called when the form first opens to load the chart information.

        Try
            frmMeasure.txtChartName.Text = ""
            txtMeasure(1).Text = ""
            txtMeasure(2).Text = ""
            txtMeasure(3).Text = ""
            txtMeasure(4).Text = ""
            txtMeasure(5).Text = ""
            txtMeasure(6).Text = ""
            txtMeasure(7).Text = ""
            txtMeasure(8).Text = ""
            txtMeasure(9).Text = ""
            txtMeasure(10).Text = ""
            txtMeasure(11).Text = ""
            cmbAge.Text = ""

            picMeasPhoto(1).Image = Nothing
            picMeasPhoto(2).Image = Nothing
            picMeasPhoto(3).Image = Nothing
            frmMeasure.rtfNotes.Text = ""

            With udtMeas
                .ChestCir = 0
                .Cb = 0
                .BWidth = 0
                .BSlope = 0
                .NeckCir = 0
                .WaistCir = 0
                .HipCir = 0
                .CrotchLength = 0
                .ShWrist = 0
                .Bicep = 0
                .Height = 0
                .Age = ""
                .Photo1 = ""
                .Photo2 = ""
                .Photo3 = ""
                .DateEntered = ""
                .Notes = ""
                .Units = 0
            End With

            'Load values into the udtMeas structure
            Call LoadMeasurementChart()

            ' SetMeasures must follow LoadMeasurementChart, because it displays whatever udtMeas
            ' holds at this point.
            Call SetMeasures()

            ' Starts the input check at the first measurement box.
            giMeasIndex = 1

            Call GetHTMLPath("Measure", sHTMLName)
            ' The help page is generated after its path is resolved. A blank page is shown when
            ' the file is missing, so an old page does not stay on display.
            Call GenerateMeasuresHelpHTML()

            If File.Exists(sHTMLName) Then
                frmMeasure.webMeasures.Navigate(sHTMLName)
            Else
                frmMeasure.webMeasures.Navigate("about:blank")
            End If

            'Finally load the summary chart.
            sHTMLName = gsSystemPath + "\Charts\" & udtMeas.ChartName & "_Chart.htm"
            ' The summary file is named after the chart, so it must be built after
            ' udtMeas.ChartName has been loaded. If the file is missing, webChartSummary keeps its
            ' previous page.
            Call PrintMeasurementsHTML(sHTMLName)

            If File.Exists(sHTMLName) Then frmMeasure.webChartSummary.Navigate(sHTMLName)

            'Set the chart name in the status bar.
            frmMain.sbChartName.Caption = "Chart: " & udtMeas.ChartName

        Catch ex As System.Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the form and udtMeas to an empty state, including ChartName, the status bar caption
    ''' and the help browser. It also sets gbChartLoadedFlag to False so other code can tell that no
    ''' chart is loaded.
    ''' </summary>
    Friend Sub ClearChart()

        Try
            frmMeasure.txtChartName.Text = ""
            txtMeasure(1).Text = ""
            txtMeasure(2).Text = ""
            txtMeasure(3).Text = ""
            txtMeasure(4).Text = ""
            txtMeasure(5).Text = ""
            txtMeasure(6).Text = ""
            txtMeasure(7).Text = ""
            txtMeasure(8).Text = ""
            txtMeasure(9).Text = ""
            txtMeasure(10).Text = ""
            txtMeasure(11).Text = ""
            cmbAge.Text = ""
            frmMeasure.rtfNotes.Text = ""

            picMeasPhoto(1).Image = Nothing
            picMeasPhoto(2).Image = Nothing
            picMeasPhoto(3).Image = Nothing

            'Display help text
            frmMeasure.webMeasures.Navigate("about:blank")

            With udtMeas
                .ChartName = ""
                .ChestCir = 0
                .Cb = 0
                .BWidth = 0
                .BSlope = 0
                .NeckCir = 0
                .WaistCir = 0
                .HipCir = 0
                .CrotchLength = 0
                .ShWrist = 0
                .Bicep = 0
                .Height = 0
                .Age = ""
                .Photo1 = ""
                .Photo2 = ""
                .Photo3 = ""
                .DateEntered = ""
                .Notes = ""
                .Units = 0
            End With

            frmMain.sbChartName.Caption = ""

            'We will use this global to determine if a chart is loaded
            gbChartLoadedFlag = False

        Catch ex As System.Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Subtracts an offset from ChestCir that grows by one for each cup size, from 3 for "AA" up to
    ''' 20 for "Q", and rounds the result to a whole number. The cup size comes from
    ''' udtMeas.BraCupSize, not from a parameter. For example, ChestCir 34.5 with cup "B" gives
    ''' 29.5, and CInt rounds that half to the even value 30. A cup size not listed leaves the
    ''' default return value of 0.
    ''' </summary>
    Friend Function GetUnderbustMeasurement(ChestCir As Double) As Double

        Select Case udtMeas.BraCupSize

            Case "AA"
                GetUnderbustMeasurement = CInt(ChestCir - 3)

            Case "A"
                GetUnderbustMeasurement = CInt(ChestCir - 4)

            Case "B"
                GetUnderbustMeasurement = CInt(ChestCir - 5)

            Case "C"
                GetUnderbustMeasurement = CInt(ChestCir - 6)

            Case "D"
                GetUnderbustMeasurement = CInt(ChestCir - 7)

            Case "E"
                GetUnderbustMeasurement = CInt(ChestCir - 8)

            Case "F"
                GetUnderbustMeasurement = CInt(ChestCir - 9)

            Case "G"
                GetUnderbustMeasurement = CInt(ChestCir - 10)

            Case "H"
                GetUnderbustMeasurement = CInt(ChestCir - 11)

            Case "I"
                GetUnderbustMeasurement = CInt(ChestCir - 12)

            Case "J"
                GetUnderbustMeasurement = CInt(ChestCir - 13)

            Case "K"
                GetUnderbustMeasurement = CInt(ChestCir - 14)

            Case "L"
                GetUnderbustMeasurement = CInt(ChestCir - 15)

            Case "M"
                GetUnderbustMeasurement = CInt(ChestCir - 16)

            Case "N"
                GetUnderbustMeasurement = CInt(ChestCir - 17)

            Case "O"
                GetUnderbustMeasurement = CInt(ChestCir - 18)

            Case "P"
                GetUnderbustMeasurement = CInt(ChestCir - 19)

            Case "Q"
                GetUnderbustMeasurement = CInt(ChestCir - 20)

        End Select

    End Function

    ''' <summary>
    ''' Rebuilds the age list from scratch, so calling it twice does not duplicate entries. It then
    ''' shows the stored age.
    ''' </summary>
    Friend Sub LoadAgeCombo()
        Try

            'Clear the list box
            cmbAge.Properties.Items.Clear()

            ' The first six entries and the next three make up SetMeasures' infant and toddler
            ' groups. Every later entry is treated as a child age.
            cmbAge.Properties.Items.Add("0 mo")
            cmbAge.Properties.Items.Add("3 mo")
            cmbAge.Properties.Items.Add("6 mo")
            cmbAge.Properties.Items.Add("9 mo")
            cmbAge.Properties.Items.Add("12 mo")
            cmbAge.Properties.Items.Add("18 mo")
            cmbAge.Properties.Items.Add("2 T")
            cmbAge.Properties.Items.Add("3 T")
            cmbAge.Properties.Items.Add("4 T")
            cmbAge.Properties.Items.Add("5")
            cmbAge.Properties.Items.Add("6")
            cmbAge.Properties.Items.Add("6X")
            cmbAge.Properties.Items.Add("7")
            cmbAge.Properties.Items.Add("8")
            cmbAge.Properties.Items.Add("9")
            cmbAge.Properties.Items.Add("10")
            cmbAge.Properties.Items.Add("11")
            cmbAge.Properties.Items.Add("12")
            cmbAge.Properties.Items.Add("13")
            cmbAge.Properties.Items.Add("14")
            cmbAge.Properties.Items.Add("15")
            cmbAge.Properties.Items.Add("16")

            ' Setting Text after the list is filled shows the stored age even when it is not one
            ' of the listed items.
            cmbAge.Text = udtMeas.Age

        Catch ex As System.Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the ease values and the stretch reduction factor in udtSetting from its
    ''' StretchType. Types 0 and 1 show the ease values, types above 2 may zero them, and type 2
    ''' leaves the ease values untouched.
    ''' </summary>
    Friend Sub GetStretchReduction()

        Try
            'We only load the textboxes with the default ease values if the
            'stretch type is "0" and our chart is generated from measurements.
            'In this case, UseDefaultEase will be 1 (yes) or 0 (no)
            '1 means type 2 - we set everything to zero

            If udtSetting.StretchType < 2 Then
                'Occurs when UseDefaultEase = 1
                If gbLoadStyle = False Then
                    ' Defaults overwrite the chart's own ease values only when gbLoadStyle is
                    ' False. Otherwise the values already in udtSetting are kept and only
                    ' displayed.
                    udtSetting.ChestEase = udtDefault.ChestEase
                    udtSetting.WaistEase = udtDefault.WaistEase
                    udtSetting.HipEase = udtDefault.HipEase
                End If

                'Write the ease to the appropriate text boxes
                Select Case giGarmentType
                    ' Chest ease is shown only for garment types 2 to 5. Waist and hip ease below
                    ' are shown for every garment type.
                    Case 2, 3, 4, 5
                        If udtSetting.ChestEase = 0 Then
                            ' Each ease combo is written only when it exists, so this routine can
                            ' run before those controls are created. Nonzero ease is scaled by
                            ' dUnits and rounded, the same way SetMeasures scales measurements.
                            If cmbChestEase IsNot Nothing Then cmbChestEase.Text = "0"
                        Else
                            If cmbChestEase IsNot Nothing Then cmbChestEase.Text = Math.Round(CDbl(udtSetting.ChestEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                        End If
                End Select

                If udtSetting.WaistEase = 0 Then
                    If cmbWaistEase IsNot Nothing Then cmbWaistEase.Text = "0"
                Else
                    If cmbWaistEase IsNot Nothing Then cmbWaistEase.Text = Math.Round(CDbl(udtSetting.WaistEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                End If

                If udtSetting.HipEase = 0 Then
                    If cmbHipEase IsNot Nothing Then cmbHipEase.Text = "0"
                Else
                    If cmbHipEase IsNot Nothing Then cmbHipEase.Text = Math.Round(CDbl(udtSetting.HipEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
                End If

            ElseIf udtSetting.StretchType > 2 Then

                ' With ZeroEase set, the displayed and stored chest, waist and hip ease are all
                ' forced to 0. Without it, neither is changed.
                If udtDefault.ZeroEase = True Then
                    If cmbChestEase IsNot Nothing Then cmbChestEase.Text = "0"
                    If cmbWaistEase IsNot Nothing Then cmbWaistEase.Text = "0"
                    If cmbHipEase IsNot Nothing Then cmbHipEase.Text = "0"
                    udtSetting.ChestEase = 0
                    udtSetting.WaistEase = 0
                    udtSetting.HipEase = 0

                End If

            End If

            'Since zero ease is now a type of stretch, we need to adjust the stretch factor to
            'match the type.  That is what this code does.

            Select Case udtSetting.StretchType
                ' Maps the stretch type to a multiplier for measurements, where 1 means no
                ' reduction. For example, type 3 gives 0.96. Types 6 to 8 share 0.8, and unknown
                ' types fall back to 1. This table is repeated in GetDefaultStretchReduction, so a
                ' change must be made in both places.
                Case 0 'Type 1
                    udtSetting.StretchReduction = 1 'No reduction in measurement

                Case 1 'Slight stretch
                    udtSetting.StretchReduction = 0.99

                Case 2 'Moderate stretch
                    udtSetting.StretchReduction = 0.98

                Case 3 'Significant stretch
                    udtSetting.StretchReduction = 0.96

                Case 4 'Very significant stretch
                    udtSetting.StretchReduction = 0.94

                Case 5 'Extreme stretch
                    udtSetting.StretchReduction = 0.85

                Case 6, 7, 8 'Woven, Cut-Sew knit, Horizontal knit
                    udtSetting.StretchReduction = 0.8

                Case Else
                    udtSetting.StretchReduction = 1 'No reduction in measurement

            End Select

        Catch ex As System.Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the same type-to-factor table as GetStretchReduction, but to udtDefault. It has no
    ''' error handler and does not touch any ease values or controls.
    ''' </summary>
    Friend Sub GetDefaultStretchReduction()

        Select Case udtDefault.StretchType
            Case 0 'Type 1
                udtDefault.StretchReduction = 1 'No reduction in measurement

            Case 1 'Slight stretch
                udtDefault.StretchReduction = 0.99

            Case 2 'Moderate stretch
                udtDefault.StretchReduction = 0.98

            Case 3 'Significant stretch
                udtDefault.StretchReduction = 0.96

            Case 4 'Very significant stretch
                udtDefault.StretchReduction = 0.94

            Case 5 'Extreme stretch
                udtDefault.StretchReduction = 0.85

            Case 6, 7, 8 'Woven, Cut-Sew knit, Horizontal knit
                udtDefault.StretchReduction = 0.8

            Case Else
                udtDefault.StretchReduction = 1 'No reduction in measurement

        End Select

    End Sub

End Module
