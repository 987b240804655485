Imports System.IO

Module modMeasures
    ''' <summary>
    ''' These are module-wide and shared by every procedure. SetMeasures passes sReportPath and
    ''' sImagePath to GetReportsFilePath before the photos are loaded, and sHTMLName holds the last
    ''' chart summary path.
    ''' </summary>
    Dim sHTMLName As String = ""
    Dim sReportPath As String = ""
    Dim sImagePath As String = ""

#Region "Measurement Functions"

    '**************************************************************************************
    '* Name: GetMeasures()
    '* Type: Subroutine
    '* Purpose: Get the measures open on form from textboxes and put them in an UDT for use
    '* later.
    '**************************************************************************************
    Friend Sub GetMeasures()
        Dim sErrString As String

        ' A non-numeric box makes CDbl throw. Fields after it keep their old values, and
        ' GeneralError receives the method name.
        Try
            With frmMeasure
                udtMeas.ChartName = Trim(.txtChartName.Text)
                ' Boxes hold displayed units. The stored value is the box divided by dUnits,
                ' rounded to RoundUnits places, and Math.Round rounds half to even. Example: with
                ' dUnits 2 and RoundUnits 2, a box of 68.5 stores 34.25. An empty box leaves the
                ' earlier stored value in place rather than zeroing it.
                If txtMeasure(1).Text <> "" Then udtMeas.ChestCir = Math.Round(CDbl(txtMeasure(1).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(2).Text <> "" Then udtMeas.Cb = Math.Round(CDbl(txtMeasure(2).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(3).Text <> "" Then udtMeas.BWidth = Math.Round(CDbl(txtMeasure(3).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(4).Text <> "" Then udtMeas.BSlope = Math.Round(CDbl(txtMeasure(4).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(5).Text <> "" Then udtMeas.NeckCir = Math.Round(CDbl(txtMeasure(5).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(6).Text <> "" Then udtMeas.WaistCir = Math.Round(CDbl(txtMeasure(6).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(7).Text <> "" Then udtMeas.HipCir = Math.Round(CDbl(txtMeasure(7).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(8).Text <> "" Then udtMeas.CrotchLength = Math.Round(CDbl(txtMeasure(8).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(9).Text <> "" Then udtMeas.ShWrist = Math.Round(CDbl(txtMeasure(9).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(10).Text <> "" Then udtMeas.Bicep = Math.Round(CDbl(txtMeasure(10).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(11).Text <> "" Then udtMeas.Height = Math.Round(CDbl(txtMeasure(11).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(12).Text <> "" Then udtMeas.BustDepth = Math.Round(CDbl(txtMeasure(12).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(13).Text <> "" Then udtMeas.BustPoint = Math.Round(CDbl(txtMeasure(13).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                udtMeas.BraCupSize = Trim(cmbBraSize.Text)
                If txtMeasure(14).Text <> "" Then udtMeas.BraBustCir = Math.Round(CDbl(txtMeasure(14).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(15).Text <> "" Then udtMeas.BraBustPt = Math.Round(CDbl(txtMeasure(15).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(16).Text <> "" Then udtMeas.BustMound = Math.Round(CDbl(txtMeasure(16).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(17).Text <> "" Then udtMeas.BustCurve = Math.Round(CDbl(txtMeasure(17).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(18).Text <> "" Then udtMeas.BustRadius = Math.Round(CDbl(txtMeasure(18).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                ' The date is copied untrimmed and unchecked; SetMeasures tests it when the chart
                ' is shown.
                udtMeas.DateEntered = .txtDate.Text
                udtMeas.Notes = Trim(.rtfNotes.Text)
            End With
        Catch ex As Exception
            sErrString = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sErrString, ex)
        End Try

    End Sub
    '**************************************************************************************
    '* Name: SetMeasures()
    '* Type: Subroutine
    '* Purpose: Put the measurements from the UDT onto the measurement form.
    '**************************************************************************************
    Friend Sub SetMeasures()
        Dim sErrString As String

        ' Every box is filled, so a zero stored value shows as "0", which CheckForValidData treats
        ' as missing. Stored values are multiplied by dUnits here, the inverse of GetMeasures.
        Try
            'Set the measurements to the measurement form.
            txtMeasure(1).Text = Math.Round(udtMeas.ChestCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(2).Text = Math.Round(udtMeas.Cb * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(3).Text = Math.Round(udtMeas.BWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(4).Text = Math.Round(udtMeas.BSlope * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(5).Text = Math.Round(udtMeas.NeckCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(6).Text = Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(7).Text = Math.Round(udtMeas.HipCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(8).Text = Math.Round(udtMeas.CrotchLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(9).Text = Math.Round(udtMeas.ShWrist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(10).Text = Math.Round(udtMeas.Bicep * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(11).Text = Math.Round(udtMeas.Height * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbBraSize.Text = udtMeas.BraCupSize
            txtMeasure(12).Text = Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(13).Text = Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(14).Text = Math.Round(udtMeas.BraBustCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(15).Text = Math.Round(udtMeas.BraBustPt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(17).Text = Math.Round(udtMeas.BustCurve * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(16).Text = Math.Round(udtMeas.BustMound * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            txtMeasure(18).Text = Math.Round(udtMeas.BustRadius * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            'Get the paths
            GetReportsFilePath("Chart", sReportPath, sImagePath)

            'Check for pictures and refresh the picturebox.
            If udtMeas.Photo1 <> "" Then
                ' The file name is appended to sImagePath with no separator added. A missing file
                ' leaves whatever image the picturebox already holds; OpenMeasurementChart and
                ' ClearChart set the images to Nothing first.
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

            frmMeasure.txtChartName.Text = udtMeas.ChartName

            frmMeasure.rtfNotes.Text = udtMeas.Notes

            'The chart date should not be blank, test for a date and put today's date in if there isn't one.
            If udtMeas.DateEntered <> "" Then
                Dim dtTestDate As Date
                ' A date that fails to parse, or an empty DateEntered, is replaced with today's
                ' date. The replacement is only shown;
                ' udtMeas.DateEntered keeps its old text until GetMeasures reads the box.
                If Date.TryParse(udtMeas.DateEntered, dtTestDate) = True Then
                    If udtMeas.DateEntered <> "" Then
                        frmMeasure.txtDate.Text = udtMeas.DateEntered
                    End If
                Else
                    frmMeasure.txtDate.Text = Today.ToShortDateString
                End If
            Else
                frmMeasure.txtDate.Text = Today.ToShortDateString
            End If

        Catch ex As Exception
            sErrString = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralErrorNoDialog(sErrString, ex)
        End Try

    End Sub
    '**************************************************************************************
    '* Name: CheckMeasurementInput()
    '* Type: Subroutine
    '* Purpose: Check the input measurement to see if its reasonable.  Measurements which
    '* are highly improbable will cause a warning dialog to appear.  If the user clicks
    '* ok on the dialog, the value will stand.  If the user clicks cancel, the value 
    '* should be deleted.
    '**************************************************************************************
    Friend Sub CheckMeasurementInput()
        Dim sErrString As String
        Dim iReturn As Integer
        Dim sMessage As String = "The measurement entered is likely incorrect.  Please check and re-enter."

        Try
            ' giMeasIndex must be the index of the box just edited; an index outside 1 to 18
            ' checks nothing. An empty or non-numeric box makes CDbl throw, and that goes to
            ' GeneralErrorNoDialog without a warning.
            Select Case giMeasIndex

                Case 1  'Chest Circumference
                    ' The limits are whole numbers in stored units, scaled by dUnits and converted
                    ' with CInt, which rounds half to even. With dUnits 2.5, the limit 15 becomes
                    ' 38 and the limit 9 becomes 22. A value equal to a limit passes.
                    If CDbl(txtMeasure(1).Text) < CInt(28 * udtGlobal.dUnits) Or CDbl(txtMeasure(1).Text) > CInt(80 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 2  'Cb
                    If CDbl(txtMeasure(2).Text) < CInt(10 * udtGlobal.dUnits) Or CDbl(txtMeasure(2).Text) > CInt(20 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 3  'B Width
                    If CDbl(txtMeasure(3).Text) < CInt(10 * udtGlobal.dUnits) Or CDbl(txtMeasure(3).Text) > CInt(20 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 4  'B Slope
                    If CDbl(txtMeasure(4).Text) < CInt(15 * udtGlobal.dUnits) Or CDbl(txtMeasure(4).Text) > CInt(22 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 5  'Neck Circumference
                    If CDbl(txtMeasure(5).Text) < CInt(10 * udtGlobal.dUnits) Or CDbl(txtMeasure(5).Text) > CInt(20 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 6  'Waist Circumference
                    If CDbl(txtMeasure(6).Text) < CInt(20 * udtGlobal.dUnits) Or CDbl(txtMeasure(6).Text) > CInt(80 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 7  'Hip Circumference
                    If CDbl(txtMeasure(7).Text) < CInt(28 * udtGlobal.dUnits) Or CDbl(txtMeasure(7).Text) > CInt(80 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 8  'Crotch Length
                    If CDbl(txtMeasure(8).Text) < CInt(15 * udtGlobal.dUnits) Or CDbl(txtMeasure(8).Text) > CInt(35 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 9  'Shoulder to Wrist
                    If CDbl(txtMeasure(9).Text) < CInt(6 * udtGlobal.dUnits) Or CDbl(txtMeasure(9).Text) > CInt(30 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 10  'Bicep
                    If CDbl(txtMeasure(10).Text) < CInt(8 * udtGlobal.dUnits) Or CDbl(txtMeasure(10).Text) > CInt(25 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 11  'Total Height
                    If CDbl(txtMeasure(11).Text) < CInt(30 * udtGlobal.dUnits) Or CDbl(txtMeasure(11).Text) > CInt(75 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 12  'Bust Depth
                    If CDbl(txtMeasure(12).Text) < CInt(7 * udtGlobal.dUnits) Or CDbl(txtMeasure(12).Text) > CInt(15 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 13  'Bust Apex
                    If CDbl(txtMeasure(13).Text) < CInt(4 * udtGlobal.dUnits) Or CDbl(txtMeasure(13).Text) > CInt(14 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 14  'Bra Band Circumference
                    If CDbl(txtMeasure(14).Text) < CInt(30 * udtGlobal.dUnits) Or CDbl(txtMeasure(14).Text) > CInt(85 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 18 'Bust Radius
                    If CDbl(txtMeasure(18).Text) < CInt(3 * udtGlobal.dUnits) Or CDbl(txtMeasure(18).Text) > CInt(10 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 16 'Bust mound height
                    If CDbl(txtMeasure(16).Text) < CInt(9 * udtGlobal.dUnits) Or CDbl(txtMeasure(16).Text) > CInt(18 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 15 'Bra Band BP distance
                    If CDbl(txtMeasure(15).Text) < CInt(3 * udtGlobal.dUnits) Or CDbl(txtMeasure(15).Text) > CInt(10 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

                Case 17 'Bust Curve
                    If CDbl(txtMeasure(17).Text) < CInt(9 * udtGlobal.dUnits) Or CDbl(txtMeasure(17).Text) > CInt(25 * udtGlobal.dUnits) Then
                        iReturn = CustomBox(sMessage, 1)
                    End If

            End Select

        Catch ex As Exception

            sErrString = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralErrorNoDialog(sErrString, ex)

        End Try

    End Sub
    '**************************************************************************************
    '* Name: SetCalcCheckBoxes()
    '* Type: Subroutine
    '* Purpose: set the check boxes and the text boxes for any calculated measurements.  If
    '* the flags are True, the text boxes should be enabled.
    '**************************************************************************************
    Friend Sub SetCalcCheckBoxes()
        'Turn off any events on the form.
        gbCalcMeasures = False

        ' gbCalcMeasures is not set back to True anywhere in this routine.
        Dim bEnableText As Boolean

        ' A True flag means the value is entered by hand, so its box and label are enabled. False
        ' means CreateMeasurements fills the box with an estimate, so it is disabled.
        If Calc.BustRadius = True Then
            frmMeasure.chkBustRadius.Checked = True
            bEnableText = True
        Else
            frmMeasure.chkBustRadius.Checked = False
            bEnableText = False
        End If

        'Set the enabled status of the textbox and the label too.
        txtMeasure(18).Enabled = bEnableText
        frmMeasure.lblBustRadius.Enabled = bEnableText

        If Calc.BustMound = True Then
            frmMeasure.chkBustMound.Checked = True
            bEnableText = True
        Else
            frmMeasure.chkBustMound.Checked = False
            bEnableText = False
        End If

        'Set the enabled status of the textbox and the label too.
        txtMeasure(16).Enabled = bEnableText
        frmMeasure.lblBustMound.Enabled = bEnableText

        If Calc.BustCurve = True Then
            frmMeasure.chkBustCurve.Checked = True
            bEnableText = True
        Else
            frmMeasure.chkBustCurve.Checked = False
            bEnableText = False
        End If

        'Set the enabled status of the textbox and the label too.
        txtMeasure(17).Enabled = bEnableText
        frmMeasure.lblBustCurve.Enabled = bEnableText

        If Calc.BraBustCir = True Then
            frmMeasure.chkBraBustCir.Checked = True
            bEnableText = True
        Else
            frmMeasure.chkBraBustCir.Checked = False
            bEnableText = False
        End If

        'Set the enabled status of the textbox and the label too.
        txtMeasure(14).Enabled = bEnableText
        frmMeasure.lblBraBustCir.Enabled = bEnableText

        If Calc.BraBustPt = True Then
            frmMeasure.chkBraBustPt.Checked = True
            bEnableText = True
        Else
            frmMeasure.chkBraBustPt.Checked = False
            bEnableText = False
        End If

        'Set the enabled status of the textbox and the label too.
        txtMeasure(15).Enabled = bEnableText
        frmMeasure.lblBraBustPt.Enabled = bEnableText

    End Sub
    '**************************************************************************************
    '* Name: SetMeasureControls()
    '* Type: Subroutine
    '* Purpose: Set the enabled status of textboxes and labels on the measurement form
    '* from saved configuration data.
    '**************************************************************************************
    Friend Sub SetMeasureControls()
        ' Only indexes 14 to 18 change controls. Any other index still saves the configuration
        ' below.
        Select Case giMeasIndex
            Case 14
                'set the enabled status of the textbox and the label too.
                txtMeasure(14).Enabled = Calc.BraBustCir
                frmMeasure.lblBraBustCir.Enabled = Calc.BraBustCir
            Case 15
                'set the enabled status of the textbox and the label too.
                txtMeasure(15).Enabled = Calc.BraBustPt
                frmMeasure.lblBraBustPt.Enabled = Calc.BraBustPt
            Case 17
                'set the enabled status of the textbox and the label too.
                txtMeasure(17).Enabled = Calc.BustCurve
                frmMeasure.lblBustCurve.Enabled = Calc.BustCurve
            Case 16
                'set the enabled status of the textbox and the label too.
                txtMeasure(16).Enabled = Calc.BustMound
                frmMeasure.lblBustMound.Enabled = Calc.BustMound
            Case 18
                'set the enabled status of the textbox and the label too.
                txtMeasure(18).Enabled = Calc.BustRadius
                frmMeasure.lblBustRadius.Enabled = Calc.BustRadius
        End Select

        'Update the configuration settings file.
        UpdateConfigSettings()

    End Sub

    ''' <summary>
    ''' Returns False at the first box that is empty or exactly "0"; text such as "0.0" or " "
    ''' counts as present. Boxes 1 to 11 are always required. The cup size and boxes 12 to 18 are
    ''' required only when udtGlobal.BodyType is 0.
    ''' </summary>
    Friend Function CheckForValidData() As Boolean
        'Check for valid measurement data.  A minimum amount of mesurements have to be present.
        Dim bReturn As Boolean = True

        'Test several measurements that highly likely will be present.  If not, return false.
        If txtMeasure(1).Text = "" Or txtMeasure(1).Text = "0" Then
            bReturn = False
        ElseIf txtMeasure(2).Text = "" Or txtMeasure(2).Text = "0" Then
            bReturn = False
        ElseIf txtMeasure(3).Text = "" Or txtMeasure(3).Text = "0" Then
            bReturn = False
        ElseIf txtMeasure(4).Text = "" Or txtMeasure(4).Text = "0" Then
            bReturn = False
        ElseIf txtMeasure(5).Text = "" Or txtMeasure(5).Text = "0" Then
            bReturn = False
        ElseIf txtMeasure(6).Text = "" Or txtMeasure(6).Text = "0" Then
            bReturn = False
        ElseIf txtMeasure(7).Text = "" Or txtMeasure(7).Text = "0" Then
            bReturn = False
        ElseIf txtMeasure(8).Text = "" Or txtMeasure(8).Text = "0" Then
            bReturn = False
        ElseIf txtMeasure(10).Text = "" Or txtMeasure(10).Text = "0" Then
            bReturn = False
        ElseIf txtMeasure(9).Text = "" Or txtMeasure(9).Text = "0" Then
            bReturn = False
        ElseIf txtMeasure(11).Text = "" Or txtMeasure(11).Text = "0" Then
            bReturn = False

            'Check for female specific data.
        ElseIf udtGlobal.BodyType = 0 Then
            If cmbBraSize.Text = "" Or cmbBraSize.Text = "0" Then
                bReturn = False
            ElseIf txtMeasure(12).Text = "" Or txtMeasure(12).Text = "0" Then
                bReturn = False
            ElseIf txtMeasure(13).Text = "" Or txtMeasure(13).Text = "0" Then
                bReturn = False
            ElseIf txtMeasure(18).Text = "" Or txtMeasure(18).Text = "0" Then
                bReturn = False

                'Check for bra fitting specific data
            ElseIf txtMeasure(14).Text = "" Or txtMeasure(14).Text = "0" Then
                bReturn = False
            ElseIf txtMeasure(16).Text = "" Or txtMeasure(16).Text = "0" Then
                bReturn = False
            ElseIf txtMeasure(17).Text = "" Or txtMeasure(17).Text = "0" Then
                bReturn = False
            ElseIf txtMeasure(15).Text = "" Or txtMeasure(15).Text = "0" Then
                bReturn = False

                'Female data is all entered.
            Else
                'Exit the if.
            End If
        Else
            'Exit the if.
        End If

        CheckForValidData = bReturn

    End Function

    ''' <summary>
    ''' True only when all seven flags are True. BustDepth and BustApex are tested here, although
    ''' SetCalcCheckBoxes has no check box for them.
    ''' </summary>
    Friend Function CheckForCalcMeasures() As Boolean
        'This checks for 7 basic new calculations.  If the chart isn't complete, the user
        'should be advised to open the individual calculations dialogs and compute them.
        Dim bReturn As Boolean = True

        If Calc.BraBustCir = False Then
            bReturn = False
        ElseIf Calc.BraBustPt = False Then
            bReturn = False
        ElseIf Calc.BustMound = False Then
            bReturn = False
        ElseIf Calc.BustCurve = False Then
            bReturn = False
        ElseIf Calc.BustDepth = False Then
            bReturn = False
        ElseIf Calc.BustApex = False Then
            bReturn = False
        ElseIf Calc.BustRadius = False Then
            bReturn = False
        End If

        CheckForCalcMeasures = bReturn

    End Function
    '**************************************************************************************
    '* Name: OpenMeasurementChart()
    '* Type: Subroutine
    '* Purpose: Subroutine for managing the tasks required to open a new chart.
    '* tasks:
    '* clear old chart
    '* load new chart
    '* load new html
    '* set main form item to new chart
    '**************************************************************************************
    Friend Sub OpenMeasurementChart()
        Dim sErrString As String

        Try
            With frmMeasure
                'Clear the screen
                .txtChartName.Text = ""
                ' This clearing matches ClearChart except that udtMeas.ChartName is kept, and
                ' gbChartLoadedFlag and webMeasures are left alone. LoadMeasurementChart runs
                ' afterwards with the name still set.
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
                txtMeasure(12).Text = ""
                txtMeasure(13).Text = ""
                cmbBraSize.Text = ""
                txtMeasure(14).Text = ""
                txtMeasure(15).Text = ""
                txtMeasure(17).Text = ""
                txtMeasure(16).Text = ""
                txtMeasure(18).Text = ""
                picMeasPhoto(1).Image = Nothing
                picMeasPhoto(2).Image = Nothing
                picMeasPhoto(3).Image = Nothing
                .rtfNotes.Text = ""

                'clear out the measurement UDT
                udtMeas.ChestCir = 0.0
                udtMeas.Cb = 0.0
                udtMeas.BWidth = 0.0
                udtMeas.BSlope = 0.0
                udtMeas.NeckCir = 0.0
                udtMeas.WaistCir = 0.0
                udtMeas.HipCir = 0.0
                udtMeas.CrotchLength = 0.0
                udtMeas.ShWrist = 0.0
                udtMeas.Bicep = 0.0
                udtMeas.Height = 0.0
                udtMeas.BraCupSize = ""
                udtMeas.BustDepth = 0.0
                udtMeas.BustPoint = 0.0
                udtMeas.BustRadius = 0.0
                udtMeas.BraBustCir = 0.0
                udtMeas.BustMound = 0.0
                udtMeas.BustCurve = 0.0
                udtMeas.BraBustPt = 0.0
                udtMeas.Photo1 = ""
                udtMeas.Photo2 = ""
                udtMeas.Photo3 = ""
                udtMeas.DateEntered = ""
                udtMeas.Notes = ""
                udtMeas.Units = 0

                'Load the chart into the UI controls.
                LoadMeasurementChart()
                ' SetMeasures must follow LoadMeasurementChart so the boxes show the loaded values
                ' rather than the zeros set above.
                SetMeasures()

                'Now load the html into the web control
                giMeasIndex = 1
                GenerateMeasuresHelpHTML()
                If File.Exists(gsMeasHelpHTML) Then
                    .webMeasures.Navigate(gsMeasHelpHTML)
                Else
                    .webMeasures.Navigate("about:blank")
                End If

                'Load the chart output html to new chart and put it into the web control.
                sHTMLName = gsSystemPath & "\" & "Charts\" & udtMeas.ChartName & "_Chart.htm"

                'Print the new html file.
                PrintMeasurementsHTML(sHTMLName)

                ' The summary path above is built from the chart name with no checking of its
                ' characters, so a blank name gives "_Chart.htm". If the file is not there,
                ' webChartSummary keeps its previous page.
                If File.Exists(sHTMLName) Then
                    .webChartSummary.Navigate(sHTMLName)
                End If

                'Finally, set the toolbar item on main form to chart name.
                frmMain.sbChartName.Caption = "Chart: " & udtMeas.ChartName

            End With

        Catch ex As Exception
            sErrString = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sErrString, ex)
        End Try

    End Sub
    '**************************************************************************************
    '* Name: ClearChart()
    '* Type: Subroutine
    '* Purpose: Clear all the variables and screen controls related to the current chart.
    '*          Generally done before loading a new chart.
    '**************************************************************************************
    Friend Sub ClearChart()
        Dim sErrString As String

        Try
            With frmMeasure
                'Clear the chart screen
                .txtChartName.Text = ""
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
                txtMeasure(12).Text = ""
                txtMeasure(13).Text = ""
                cmbBraSize.Text = ""
                txtMeasure(14).Text = ""
                txtMeasure(15).Text = ""
                txtMeasure(17).Text = ""
                txtMeasure(16).Text = ""
                txtMeasure(18).Text = ""
                .rtfNotes.Text = ""
                picMeasPhoto(1).Image = Nothing
                picMeasPhoto(2).Image = Nothing
                picMeasPhoto(3).Image = Nothing

                'Clear the measures help screen
                .webMeasures.Navigate("about:blank")

                'Reset the udtMeas variables for the chart.
                udtMeas.ChartName = ""
                udtMeas.ChestCir = 0.0
                udtMeas.Cb = 0.0
                udtMeas.BWidth = 0.0
                udtMeas.BSlope = 0.0
                udtMeas.NeckCir = 0.0
                udtMeas.WaistCir = 0.0
                udtMeas.HipCir = 0.0
                udtMeas.CrotchLength = 0.0
                udtMeas.ShWrist = 0.0
                udtMeas.Bicep = 0.0
                udtMeas.Height = 0.0
                udtMeas.BraCupSize = ""
                udtMeas.BustDepth = 0.0
                udtMeas.BustPoint = 0.0
                udtMeas.BustRadius = 0.0
                udtMeas.BraBustCir = 0.0
                udtMeas.BustMound = 0.0
                udtMeas.BustCurve = 0.0
                udtMeas.BraBustPt = 0.0
                udtMeas.Photo1 = ""
                udtMeas.Photo2 = ""
                udtMeas.Photo3 = ""
                udtMeas.DateEntered = ""
                udtMeas.Notes = ""
                udtMeas.Units = 0

                'Set up flags.
                frmMain.sbChartName.Caption = ""
                ' Marks that no chart is open.
                gbChartLoadedFlag = False

            End With

        Catch ex As Exception
            sErrString = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralErrorNoDialog(sErrString, ex)
        End Try

    End Sub
    '**************************************************************************************
    '* Name: CreateMeasurements()
    '* Type: Subroutine
    '* Purpose: If any measurements are missing, there is a formula for creating them based
    '* upon other measurements. 
    '**************************************************************************************
    Friend Sub CreateMeasurements()
        Dim sErrString As String

        Try
            ' Each required box is read with CDbl, so an empty or non-numeric entry in boxes 1 to
            ' 8, 11 or 13 throws. That skips every estimate below and leaves gbCalcMeasures
            ' unchanged. Unlike GetMeasures, these values are not rounded before storing.
            udtMeas.ChestCir = CDbl(txtMeasure(1).Text) / udtGlobal.dUnits
            udtMeas.Cb = CDbl(txtMeasure(2).Text) / udtGlobal.dUnits
            udtMeas.BWidth = CDbl(txtMeasure(3).Text) / udtGlobal.dUnits
            udtMeas.BSlope = CDbl(txtMeasure(4).Text) / udtGlobal.dUnits
            udtMeas.NeckCir = CDbl(txtMeasure(5).Text) / udtGlobal.dUnits
            udtMeas.WaistCir = CDbl(txtMeasure(6).Text) / udtGlobal.dUnits
            udtMeas.HipCir = CDbl(txtMeasure(7).Text) / udtGlobal.dUnits
            udtMeas.CrotchLength = CDbl(txtMeasure(8).Text) / udtGlobal.dUnits
            udtMeas.Height = CDbl(txtMeasure(11).Text) / udtGlobal.dUnits
            udtMeas.BraCupSize = Trim(cmbBraSize.Text)
            udtMeas.BustPoint = CDbl(txtMeasure(13).Text) / udtGlobal.dUnits

            'The bra band is a weird animal.  In RTW, it frequently is two sizes smaller (4 inches) than bust.
            ' (ie, 34"B in a primary bra line would have a 30" band measurement).  For a made-to-measure
            ' bra (MTM), the underbust measurement has to be found before the band can be computed.
            ' A guide on the reasonable underbust measurement is shown below.

            '   UNDERBUST GUIDE
            '---------------------
            '   Nominal cup size    Underbust adjustment
            '          AA                 3 inches
            '           A                 4 inches
            '           B                 5 inches
            '           C                 6 inches
            '           D                 7 inches
            '           E                 8 inches
            '           F                 9 inches
            '           G                 10 inches
            '           H                 11 inches
            '           I                 12 inches
            '           J                 13 inches
            '           K                 14 inches
            '           L                 15 inches
            '           M                 16 inches
            '           N                 17 inches
            '           O                 18 inches
            '           P                 19 inches
            '           Q                 20 inches

            udtMeas.UnderBust = GetUnderbustMeasurement(udtMeas.ChestCir)

            'missing measurements, need Bra Band Circumference, BraBustPoint, BustCurve, BustMound, Bust Radius
            '
            ' Bra Band Circumference = ChestCir + 1.0 + (ChestCir - UnderBust)/8.  Increasing percentage of 
            ' chest as cup size increases.  This will give band circumference the flare to the outer edge 
            ' of the bust (lateral side).
            If Calc.BraBustCir = False Then
                ' The constants in these estimates are in stored units, added before multiplying
                ' by dUnits for display. Example: ChestCir 36 with cup "C" gives UnderBust 30, so
                ' the band is 36 + 1.0 + 6 * 0.125 = 37.75.
                udtMeas.BraBustCir = udtMeas.ChestCir + 1.0 + (udtMeas.ChestCir - udtMeas.UnderBust) * 0.125
                ' The box shows the estimate through RoundQtr, while udtMeas keeps the unrounded
                ' value.
                txtMeasure(14).Text = RoundQtr(udtMeas.BraBustCir * udtGlobal.dUnits)
            Else
                ' A True calc flag means the user's own entry is used instead of the estimate. An
                ' empty box throws here and stops the remaining estimates.
                udtMeas.BraBustCir = CDbl(txtMeasure(14).Text) / udtGlobal.dUnits
            End If

            'Bra Band Point = Bust Point/1.6   This distance should be proportional to the bust point.
            If Calc.BraBustPt = False Then
                ' Example: a bust point of 8 gives a band point of 5.
                udtMeas.BraBustPt = udtMeas.BustPoint / 1.6
                txtMeasure(15).Text = RoundQtr(udtMeas.BraBustPt * udtGlobal.dUnits)
            Else
                udtMeas.BraBustPt = CDbl(txtMeasure(15).Text) / udtGlobal.dUnits
            End If

            'Bust Mound = 10+(ChestCir - UnderBust)/4.   Increasing percentage of Chest.
            If Calc.BustMound = False Then
                ' ChestCir - UnderBust always equals the cup adjustment from
                ' GetUnderbustMeasurement, so this estimate depends only on the cup. Cup "C" gives
                ' 10 + 6 * 0.25 = 11.5.
                udtMeas.BustMound = 10.0 + (udtMeas.ChestCir - udtMeas.UnderBust) * 0.25
                txtMeasure(16).Text = RoundQtr(udtMeas.BustMound * udtGlobal.dUnits)
            Else
                udtMeas.BustMound = CDbl(txtMeasure(16).Text) / udtGlobal.dUnits
            End If

            'Bust Curve = 14+(ChestCir - UnderBust)/4  Increasing with Bust Mound with a 4
            ' inch nominal difference.
            If Calc.BustCurve = False Then
                ' Always exactly 4 more than the estimated bust mound, e.g. 15.5 for cup "C".
                udtMeas.BustCurve = 14.0 + (udtMeas.ChestCir - udtMeas.UnderBust) * 0.25
                txtMeasure(17).Text = RoundQtr(udtMeas.BustCurve * udtGlobal.dUnits)
            Else
                udtMeas.BustCurve = CDbl(txtMeasure(17).Text) / udtGlobal.dUnits
            End If

            'BustRadius = 3.5+(ChestCir - UnderBust)/8  This is just a guess at a reasonable
            ' measurement.
            If Calc.BustRadius = False Then
                ' Cup "C" gives 3.5 + 6 * 0.125 = 4.25. A blank or unlisted cup uses the 4
                ' adjustment, giving 4.0.
                udtMeas.BustRadius = 3.5 + (udtMeas.ChestCir - udtMeas.UnderBust) * 0.125
                txtMeasure(18).Text = RoundQtr(udtMeas.BustRadius * udtGlobal.dUnits)
            Else
                udtMeas.BustRadius = CDbl(txtMeasure(18).Text) / udtGlobal.dUnits
            End If

            ' Reached only when every conversion above succeeded.
            gbCalcMeasures = False

        Catch ex As Exception
            sErrString = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralErrorNoDialog(sErrString, ex)
        End Try

    End Sub
    '**************************************************************************************
    '* Name: GetUnderbustMeasurement()
    '* Type: Function
    '* Purpose: Give a reasonable underbust estimate based upon the bra cup.
    '**************************************************************************************
    Friend Function GetUnderbustMeasurement(ChestCir As Double) As Double

        ' Matching uses the exact trimmed cup text. Under the default binary comparison a
        ' lowercase letter falls to Case Else. Each cup step adds one stored unit to the drop:
        ' chest 38 with "D" gives 31.
        Select Case udtMeas.BraCupSize
            Case "AA"
                Return udtMeas.ChestCir - 3.0
            Case "A"
                Return udtMeas.ChestCir - 4.0
            Case "B"
                Return udtMeas.ChestCir - 5.0
            Case "C"
                Return udtMeas.ChestCir - 6.0
            Case "D"
                Return udtMeas.ChestCir - 7.0
            Case "E"
                Return udtMeas.ChestCir - 8.0
            Case "F"
                Return udtMeas.ChestCir - 9.0
            Case "G"
                Return udtMeas.ChestCir - 10.0
            Case "H"
                Return udtMeas.ChestCir - 11.0
            Case "I"
                Return udtMeas.ChestCir - 12.0
            Case "J"
                Return udtMeas.ChestCir - 13.0
            Case "K"
                Return udtMeas.ChestCir - 14.0
            Case "L"
                Return udtMeas.ChestCir - 15.0
            Case "M"
                Return udtMeas.ChestCir - 16.0
            Case "N"
                Return udtMeas.ChestCir - 17.0
            Case "O"
                Return udtMeas.ChestCir - 18.0
            Case "P"
                Return udtMeas.ChestCir - 19.0
            Case "Q"
                Return udtMeas.ChestCir - 20.0
            Case Else
                'If there is no cup size selected, return nominal 4 inches
                Return udtMeas.ChestCir - 4

        End Select

    End Function
    '**************************************************************************************
    '* Name: LoadBraSizeCombo()
    '* Type: Subroutine
    '* Purpose: Load the bra size combo with the standard values.
    '**************************************************************************************
    Friend Sub LoadBraSizeCombo()
        Dim sErrString As String

        Try
            ' Clearing first keeps repeat calls from duplicating items.
            cmbBraSize.Properties.Items.Clear()
            ' The list stops at "O". "P" and "Q", which GetUnderbustMeasurement handles, are not
            ' offered here.
            cmbBraSize.Properties.Items.Add("AA")
            cmbBraSize.Properties.Items.Add("A")
            cmbBraSize.Properties.Items.Add("B")
            cmbBraSize.Properties.Items.Add("C")
            cmbBraSize.Properties.Items.Add("D")
            cmbBraSize.Properties.Items.Add("E")
            cmbBraSize.Properties.Items.Add("F")
            cmbBraSize.Properties.Items.Add("G")
            cmbBraSize.Properties.Items.Add("H")
            cmbBraSize.Properties.Items.Add("I")
            cmbBraSize.Properties.Items.Add("J")
            cmbBraSize.Properties.Items.Add("K")
            cmbBraSize.Properties.Items.Add("L")
            cmbBraSize.Properties.Items.Add("M")
            cmbBraSize.Properties.Items.Add("N")
            cmbBraSize.Properties.Items.Add("O")
            cmbBraSize.Properties.Items.Add("P")
            cmbBraSize.Properties.Items.Add("Q")
            ' Set after the items are loaded so the stored cup shows in the combo.
            cmbBraSize.Text = udtMeas.BraCupSize
        Catch ex As Exception
            sErrString = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralErrorNoDialog(sErrString, ex)
        End Try

    End Sub

#End Region

End Module
