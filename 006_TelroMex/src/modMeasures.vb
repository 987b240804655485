''' <summary>
''' Moves a body-measurement chart between the measurement form's controls and the shared udtMeas
''' record. On the way in each box is divided by udtGlobal.dUnits, and on the way out each stored
''' value is multiplied by it, both rounded to udtGlobal.RoundUnits places. OpenMeasurementChart and
''' ClearChart reset both the controls and udtMeas; OpenMeasurementChart then calls
''' LoadMeasurementChart and SetMeasures to refill the form and builds the help and chart-summary
''' pages. Range checks keyed on giMeasIndex, a completeness check and the Calc flags decide what is
''' accepted and which boxes are editable, and CreateMeasurements derives bust values from chest
''' size and bra cup whenever the matching Calc flag is False. Boxes 12 to 18 and the bra cup apply
''' only when udtGlobal.BodyType is 0, and the age combo only when it is 2.
''' </summary>
Module modMeasures
    '************************************************************
    'Purpose: Handles input and output of measures
    '************************************************************
    ' strings
    Private sMsg As String = ""
    ''' <summary>
    ''' CheckMeasurementInput and CheckChildMeasurementInput declare their own sMsg and iResponse,
    ''' which hide these module-level fields inside those methods.
    ''' </summary>
    Private iResponse As Integer = 0
    Private sHTMLName As String = ""
    ''' <summary>
    ''' Both paths are filled by GetReportsFilePath in SetMeasures; sImagePath is then used to
    ''' locate the photo files.
    ''' </summary>
    Private sReportPath As String = ""
    Private sImagePath As String = ""
    ''' <summary>
    ''' Copies the form into udtMeas. Each numeric box is divided by udtGlobal.dUnits and rounded to
    ''' udtGlobal.RoundUnits decimals; for example, with dUnits 2 and RoundUnits 1 a typed 73 is
    ''' stored as 36.5. An empty box leaves the previous udtMeas value in place rather than zeroing
    ''' it. Text that is not a number makes the implicit string-to-Double conversion throw, which
    ''' jumps to the Catch, so boxes after the failing one are not copied.
    ''' </summary>
    Friend Sub GetMeasures()
        Try
            'read all of the measures from the text boxes, convert them from the user selected units,
            'round them and store in the measurement variables
            udtMeas.ChartName = Trim(frmMeasure.txtChartName.Text)
            ' Index 1 is chest circumference; the same divide-and-round pattern repeats for every
            ' box up to index 11.
            If txtMeasure(1).Text <> "" Then udtMeas.ChestCir = (Math.Round((txtMeasure(1).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
            If txtMeasure(2).Text <> "" Then udtMeas.Cb = (Math.Round((txtMeasure(2).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
            If txtMeasure(3).Text <> "" Then udtMeas.BWidth = (Math.Round((txtMeasure(3).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
            If txtMeasure(4).Text <> "" Then udtMeas.BSlope = (Math.Round((txtMeasure(4).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
            If txtMeasure(5).Text <> "" Then udtMeas.NeckCir = (Math.Round((txtMeasure(5).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
            If txtMeasure(6).Text <> "" Then udtMeas.WaistCir = (Math.Round((txtMeasure(6).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
            If txtMeasure(7).Text <> "" Then udtMeas.HipCir = (Math.Round((txtMeasure(7).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
            If txtMeasure(8).Text <> "" Then udtMeas.CrotchLength = (Math.Round((txtMeasure(8).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
            If txtMeasure(9).Text <> "" Then udtMeas.ShWrist = (Math.Round((txtMeasure(9).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
            If txtMeasure(10).Text <> "" Then udtMeas.Bicep = (Math.Round((txtMeasure(10).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
            If txtMeasure(11).Text <> "" Then udtMeas.Height = (Math.Round((txtMeasure(11).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
            ' Indices 12 to 18 and the bra cup are read only for BodyType 0; for other body types
            ' those udtMeas fields keep whatever they held before.
            If udtGlobal.BodyType = 0 Then
                If txtMeasure(12).Text <> "" Then udtMeas.BustDepth = (Math.Round((txtMeasure(12).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
                If txtMeasure(13).Text <> "" Then udtMeas.BustPoint = (Math.Round((txtMeasure(13).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
                ' The cup is trimmed so that GetUnderbustMeasurement's exact match on letters such
                ' as "C" is not spoiled by surrounding spaces.
                udtMeas.BraCupSize = Trim(cmbBraSize.Text)
                If txtMeasure(14).Text <> "" Then udtMeas.BraBustCir = (Math.Round((txtMeasure(14).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
                If txtMeasure(15).Text <> "" Then udtMeas.BraBustPt = (Math.Round((txtMeasure(15).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
                If txtMeasure(16).Text <> "" Then udtMeas.BustMound = (Math.Round((txtMeasure(16).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
                If txtMeasure(17).Text <> "" Then udtMeas.BustCurve = (Math.Round((txtMeasure(17).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
                If txtMeasure(18).Text <> "" Then udtMeas.BustRadius = (Math.Round((txtMeasure(18).Text / udtGlobal.dUnits), udtGlobal.RoundUnits))
            End If
            ' Age is read only for BodyType 2, the same condition under which CheckForValidData
            ' requires it.
            If udtGlobal.BodyType = 2 Then
                udtMeas.Age = Trim(cmbAge.Text)
            End If
            ' The date text is stored as typed, without trimming; SetMeasures shows today's date
            ' instead when the stored value is empty.
            udtMeas.DateEntered = frmMeasure.txtDate.Text
            udtMeas.Notes = Trim(frmMeasure.rtfNotes.Text)
            udtMeas.SeatedFigure = chkSeatedFigure.Checked
        Catch ex As Exception
            ' Looks up this method's name by reflection so the error handler can report where the
            ' failure happened.
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Reverse of GetMeasures: each stored value is multiplied by dUnits and rounded, so 36.5 with
    ''' dUnits 2 and RoundUnits 1 shows as 73. Unlike GetMeasures, it writes every box even when the
    ''' stored value is 0, which shows "0", the text CheckForValidData treats as missing. After the
    ''' numbers it fills in the photos, chart name, notes and date.
    ''' </summary>
    Friend Sub SetMeasures()
        Try
            'convert array of measures to the active units as set by the user and place in text boxes on the form
            txtMeasure(1).Text = (Math.Round(udtMeas.ChestCir * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
            txtMeasure(2).Text = (Math.Round(udtMeas.Cb * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
            txtMeasure(3).Text = (Math.Round(udtMeas.BWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
            txtMeasure(4).Text = (Math.Round(udtMeas.BSlope * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
            txtMeasure(5).Text = (Math.Round(udtMeas.NeckCir * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
            txtMeasure(6).Text = (Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
            txtMeasure(7).Text = (Math.Round(udtMeas.HipCir * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
            txtMeasure(8).Text = (Math.Round(udtMeas.CrotchLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
            txtMeasure(9).Text = (Math.Round(udtMeas.ShWrist * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
            txtMeasure(10).Text = (Math.Round(udtMeas.Bicep * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
            txtMeasure(11).Text = (Math.Round(udtMeas.Height * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
            ' The seated-figure box is set for every body type, before the body-type branches.
            chkSeatedFigure.Checked = udtMeas.SeatedFigure
            ' Bust boxes and the bra cup are written only for BodyType 0; for other types those
            ' controls keep whatever text they already had.
            If udtGlobal.BodyType = 0 Then
                cmbBraSize.Text = udtMeas.BraCupSize
                txtMeasure(12).Text = (Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
                txtMeasure(13).Text = (Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
                txtMeasure(14).Text = (Math.Round(udtMeas.BraBustCir * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
                txtMeasure(15).Text = (Math.Round(udtMeas.BraBustPt * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
                txtMeasure(17).Text = (Math.Round(udtMeas.BustCurve * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
                txtMeasure(16).Text = (Math.Round(udtMeas.BustMound * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
                txtMeasure(18).Text = (Math.Round(udtMeas.BustRadius * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString()
            End If
            If udtGlobal.BodyType = 2 Then
                cmbAge.Text = udtMeas.Age
            End If
            ' Fills the module-level sReportPath and sImagePath for this chart; each stored photo
            ' name is joined to sImagePath with no separator added here.
            Call GetReportsFilePath("Chart", sReportPath, sImagePath)
            ' A photo is loaded only when a name is stored and the file exists; otherwise the
            ' picture box keeps its current image, which is why OpenMeasurementChart clears all
            ' three boxes first.
            If udtMeas.Photo1 <> "" Then
                If System.IO.File.Exists(sImagePath & udtMeas.Photo1) Then
                    picMeasPhoto(1).Load(sImagePath & udtMeas.Photo1)
                    ' Zoom scales the loaded image to fit the box while keeping its aspect ratio.
                    picMeasPhoto(1).SizeMode = PictureBoxSizeMode.Zoom
                End If
            End If
            If udtMeas.Photo2 <> "" Then
                If System.IO.File.Exists(sImagePath & udtMeas.Photo2) Then
                    picMeasPhoto(2).Load(sImagePath & udtMeas.Photo2)
                    picMeasPhoto(2).SizeMode = PictureBoxSizeMode.Zoom
                End If
            End If
            If udtMeas.Photo3 <> "" Then
                If System.IO.File.Exists(sImagePath & udtMeas.Photo3) Then
                    picMeasPhoto(3).Load(sImagePath & udtMeas.Photo3)
                    picMeasPhoto(3).SizeMode = PictureBoxSizeMode.Zoom
                End If
            End If
            frmMeasure.txtChartName.Text = udtMeas.ChartName
            frmMeasure.rtfNotes.Text = udtMeas.Notes
            ' A Nothing string compares equal to "" in VB, so both Nothing and an empty date reach
            ' the Else branch and the form shows today's date.
            If udtMeas.DateEntered <> "" Then
                If udtMeas.DateEntered IsNot Nothing Then frmMeasure.txtDate.Text = udtMeas.DateEntered
            Else
                frmMeasure.txtDate.Text = Today.ToString
            End If
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Range-checks only the box selected by giMeasIndex against fixed limits scaled by dUnits and
    ''' passes a warning to CustomBox when the value falls outside them; nothing is changed or
    ''' returned. CInt rounds each scaled limit to a whole number, with halves going to even. For
    ''' example, with dUnits 2.5 the chest range 28 to 80 becomes 70 to 200, and a limit of 15
    ''' becomes 38. The box text is converted to Double for the comparison, so an empty or
    ''' non-numeric box throws and ends in the Catch without a warning.
    ''' </summary>
    Friend Sub CheckMeasurementInput()
        Dim sMsg As String = ""
        Dim iResponse As Integer = 0
        Try
            'range limits are given in inches and converted to the active units
            sMsg = "The measurement entered is likely incorrect.  Please check and re-enter."
            ' Only indices 1 to 18 have a Case, and any other index passes without a check; the
            ' order of the Cases does not matter because each index appears once.
            Select Case giMeasIndex
                Case 1 'chest circumference
                    ' Values below the lower limit or above the upper limit are flagged, and both
                    ' limits themselves are accepted.
                    If txtMeasure(1).Text < CInt(28 * udtGlobal.dUnits) Or txtMeasure(1).Text > CInt(80 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 2 'Cb
                    ' Indices 2, 3 and 5 share the same 10 to 20 range before scaling.
                    If txtMeasure(2).Text < CInt(10 * udtGlobal.dUnits) Or txtMeasure(2).Text > CInt(20 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 3 'bust width
                    If txtMeasure(3).Text < CInt(10 * udtGlobal.dUnits) Or txtMeasure(3).Text > CInt(20 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 4 'back slope
                    If txtMeasure(4).Text < CInt(15 * udtGlobal.dUnits) Or txtMeasure(4).Text > CInt(22 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 5 'neck circumference
                    If txtMeasure(5).Text < CInt(10 * udtGlobal.dUnits) Or txtMeasure(5).Text > CInt(20 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 6 'waist circumference
                    If txtMeasure(6).Text < CInt(20 * udtGlobal.dUnits) Or txtMeasure(6).Text > CInt(80 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 7 'hip circumference
                    If txtMeasure(7).Text < CInt(28 * udtGlobal.dUnits) Or txtMeasure(7).Text > CInt(80 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 8 'crotch length
                    If txtMeasure(8).Text < CInt(15 * udtGlobal.dUnits) Or txtMeasure(8).Text > CInt(35 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 9 'shoulder to wrist
                    If txtMeasure(9).Text < CInt(6 * udtGlobal.dUnits) Or txtMeasure(9).Text > CInt(30 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 10 'bicep
                    If txtMeasure(10).Text < CInt(8 * udtGlobal.dUnits) Or txtMeasure(10).Text > CInt(25 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 11 'height
                    If txtMeasure(11).Text < CInt(30 * udtGlobal.dUnits) Or txtMeasure(11).Text > CInt(75 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 12 'bust depth
                    If txtMeasure(12).Text < CInt(7 * udtGlobal.dUnits) Or txtMeasure(12).Text > CInt(15 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 13 'bust point
                    If txtMeasure(13).Text < CInt(4 * udtGlobal.dUnits) Or txtMeasure(13).Text > CInt(14 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 14 'bra bust circumference
                    If txtMeasure(14).Text < CInt(30 * udtGlobal.dUnits) Or txtMeasure(14).Text > CInt(85 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 18 'bust radius
                    ' Bust radius and bra bust point (index 15) share the 3 to 10 range before
                    ' scaling.
                    If txtMeasure(18).Text < CInt(3 * udtGlobal.dUnits) Or txtMeasure(18).Text > CInt(10 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 16 'bust mound
                    If txtMeasure(16).Text < CInt(9 * udtGlobal.dUnits) Or txtMeasure(16).Text > CInt(18 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 15 'bra bust point
                    If txtMeasure(15).Text < CInt(3 * udtGlobal.dUnits) Or txtMeasure(15).Text > CInt(10 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 17 'bust curve
                    If txtMeasure(17).Text < CInt(9 * udtGlobal.dUnits) Or txtMeasure(17).Text > CInt(25 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
            End Select
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same flow as CheckMeasurementInput but with wider ranges: chest, for example,
    ''' accepts 15 to 40 here, compared with 28 to 80 there. Indices 4 and 12 to 18 have no Case in
    ''' this method, so back slope and the bust boxes are never range-checked by it.
    ''' </summary>
    Friend Sub CheckChildMeasurementInput()
        Dim sMsg As String = ""
        Dim iResponse As Integer = 0
        Try
            'infant from birth to 18 months
            'toddler 19 months to 5 yrs
            'child 6-9 yrs
            'girl 10-16 yrs
            'boy 10-18 yrs
            'range limits are given in inches and converted to the active units
            sMsg = "The measurement entered is likely incorrect.  Please check and re-enter."
            ' Cases are listed out of numeric order; matching is by value only, so the order has
            ' no effect.
            Select Case giMeasIndex
                Case 1 'chest circumference
                    If txtMeasure(1).Text < CInt(15 * udtGlobal.dUnits) Or txtMeasure(1).Text > CInt(40 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 3 'bust width
                    If txtMeasure(3).Text < CInt(6 * udtGlobal.dUnits) Or txtMeasure(3).Text > CInt(20 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 5 'neck circumference
                    If txtMeasure(5).Text < CInt(7 * udtGlobal.dUnits) Or txtMeasure(5).Text > CInt(20 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 6 'waist circumference
                    If txtMeasure(6).Text < CInt(15 * udtGlobal.dUnits) Or txtMeasure(6).Text > CInt(80 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 7 'hip circumference
                    If txtMeasure(7).Text < CInt(15 * udtGlobal.dUnits) Or txtMeasure(7).Text > CInt(80 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 8 'crotch length
                    If txtMeasure(8).Text < CInt(10 * udtGlobal.dUnits) Or txtMeasure(8).Text > CInt(35 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 11 'height
                    If txtMeasure(11).Text < CInt(18 * udtGlobal.dUnits) Or txtMeasure(11).Text > CInt(70 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 2 'Cb
                    If txtMeasure(2).Text < CInt(5 * udtGlobal.dUnits) Or txtMeasure(2).Text > CInt(20 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 10 'bicep
                    If txtMeasure(10).Text < CInt(3 * udtGlobal.dUnits) Or txtMeasure(10).Text > CInt(25 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
                Case 9 'shoulder to wrist
                    ' Shoulder to wrist keeps the same 6 to 30 range as in CheckMeasurementInput.
                    If txtMeasure(9).Text < CInt(6 * udtGlobal.dUnits) Or txtMeasure(9).Text > CInt(30 * udtGlobal.dUnits) Then
                        iResponse = CustomBox(sMsg, 1)
                    End If
            End Select
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors five Calc flags onto their check boxes and enables each matching text box and label
    ''' only when its flag is True. True is the case in which CreateMeasurements reads that value
    ''' from the box instead of deriving it. BustDepth and BustPoint have no check box here. There
    ''' is no error handler, so any exception goes to the caller.
    ''' </summary>
    Friend Sub SetCalcCheckBoxes()
        'set the calculated check boxes and appropriate text boxes based on the current settings
        gbCalcMeasures = False
        ' Holds the current flag so that the text box and its label below get the same enabled
        ' state.
        Dim blCheck As Boolean
        'bust radius
        If Calc.BustRadius = True Then
            frmMeasure.chkBustRadius.Checked = True
            blCheck = True
        Else
            frmMeasure.chkBustRadius.Checked = False
            blCheck = False
        End If
        ' Index 18 is bust radius; a False flag greys the box out because CreateMeasurements will
        ' overwrite it with a derived value.
        txtMeasure(18).Enabled = blCheck
        frmMeasure.lblBustRadius.Enabled = blCheck
        ' bust mound
        If Calc.BustMound = True Then
            frmMeasure.chkBustMound.Checked = True
            blCheck = True
        Else
            frmMeasure.chkBustMound.Checked = False
            blCheck = False
        End If
        ' Indices 16, 17, 14 and 15 follow the same pattern as bust radius for mound, curve, bra
        ' bust circumference and bra bust point.
        txtMeasure(16).Enabled = blCheck
        frmMeasure.lblBustMound.Enabled = blCheck
        ' bust curve
        If Calc.BustCurve = True Then
            frmMeasure.chkBustCurve.Checked = True
            blCheck = True
        Else
            frmMeasure.chkBustCurve.Checked = False
            blCheck = False
        End If
        txtMeasure(17).Enabled = blCheck
        frmMeasure.lblBustCurve.Enabled = blCheck
        'bra bust circumference
        If Calc.BraBustCir = True Then
            frmMeasure.chkBraBustCir.Checked = True
            blCheck = True
        Else
            frmMeasure.chkBraBustCir.Checked = False
            blCheck = False
        End If
        txtMeasure(14).Enabled = blCheck
        frmMeasure.lblBraBustCir.Enabled = blCheck
        'Bra bust point
        If Calc.BraBustPt = True Then
            frmMeasure.chkBraBustPt.Checked = True
            blCheck = True
        Else
            frmMeasure.chkBraBustPt.Checked = False
            blCheck = False
        End If
        txtMeasure(15).Enabled = blCheck
        frmMeasure.lblBraBustPt.Enabled = blCheck
    End Sub
    ''' <summary>
    ''' Re-applies the single Calc flag chosen by giMeasIndex (14 to 18) to its text box and label,
    ''' without touching the check boxes.
    ''' </summary>
    Friend Sub SetMeasureControls()
        'this sub enables or disables the controls on the form
        Select Case giMeasIndex
            Case 14 ' bra bust circumference
                txtMeasure(14).Enabled = Calc.BraBustCir
                frmMeasure.lblBraBustCir.Enabled = Calc.BraBustCir
            Case 15 '  bra bust point
                txtMeasure(15).Enabled = Calc.BraBustPt
                frmMeasure.lblBraBustPt.Enabled = Calc.BraBustPt
            Case 17 'bust curve
                txtMeasure(17).Enabled = Calc.BustCurve
                frmMeasure.lblBustCurve.Enabled = Calc.BustCurve
            Case 16 'bust mound
                txtMeasure(16).Enabled = Calc.BustMound
                frmMeasure.lblBustMound.Enabled = Calc.BustMound
            Case 18 'bust radius
                txtMeasure(18).Enabled = Calc.BustRadius
                frmMeasure.lblBustRadius.Enabled = Calc.BustRadius
        End Select
        ' UpdateSettings runs on every call, including when giMeasIndex matched no Case.
        Call UpdateSettings()
    End Sub
    ''' <summary>
    ''' Returns False at the first required field that is empty or "0"; values are not
    ''' range-checked. Boxes 1 to 11 are required for every body type, the age also for BodyType 2,
    ''' and the bra cup plus boxes 12 to 18 for BodyType 0. The True assigned to the function name
    ''' at the start is what the caller receives when no Return runs.
    ''' </summary>
    Friend Function CheckForValidData() As Boolean
        CheckForValidData = True
        ' check all of the text boxes to make sure they contain data
        If txtMeasure(1).Text = "" Or txtMeasure(1).Text = "0" Then
            Return False
        ElseIf txtMeasure(2).Text = "" Or txtMeasure(2).Text = "0" Then
            Return False
        ElseIf txtMeasure(3).Text = "" Or txtMeasure(3).Text = "0" Then
            Return False
        ElseIf txtMeasure(4).Text = "" Or txtMeasure(4).Text = "0" Then
            Return False
        ElseIf txtMeasure(5).Text = "" Or txtMeasure(5).Text = "0" Then
            Return False
        ElseIf txtMeasure(6).Text = "" Or txtMeasure(6).Text = "0" Then
            Return False
        ElseIf txtMeasure(7).Text = "" Or txtMeasure(7).Text = "0" Then
            Return False
        ElseIf txtMeasure(8).Text = "" Or txtMeasure(8).Text = "0" Then
            Return False
        ElseIf txtMeasure(10).Text = "" Or txtMeasure(10).Text = "0" Then
            Return False
        ElseIf txtMeasure(9).Text = "" Or txtMeasure(9).Text = "0" Then
            Return False
        ElseIf txtMeasure(11).Text = "" Or txtMeasure(11).Text = "0" Then
            Return False
        Else
            ' An age must be chosen for BodyType 2; the "0" test matches the one used for the
            ' numeric boxes.
            If udtGlobal.BodyType = 2 Then
                If cmbAge.Text = "" Or cmbAge.Text = "0" Then
                    Return False
                End If
            End If
            ' For BodyType 0 the derived boxes 14 to 18 must also hold values, so either
            ' CreateMeasurements filled them or the user typed them before this check can pass.
            If udtGlobal.BodyType = 0 Then
                'need to have a bra size, measure and all calculated measures
                If cmbBraSize.Text = "" Or cmbBraSize.Text = "0" Then
                    Return False
                ElseIf txtMeasure(12).Text = "" Or txtMeasure(12).Text = "0" Then
                    Return False
                ElseIf txtMeasure(13).Text = "" Or txtMeasure(13).Text = "0" Then
                    Return False
                ElseIf txtMeasure(18).Text = "" Or txtMeasure(18).Text = "0" Then
                    Return False
                ElseIf txtMeasure(14).Text = "" Or txtMeasure(14).Text = "0" Then
                    Return False
                ElseIf txtMeasure(16).Text = "" Or txtMeasure(16).Text = "0" Then
                    Return False
                ElseIf txtMeasure(17).Text = "" Or txtMeasure(17).Text = "0" Then
                    Return False
                ElseIf txtMeasure(15).Text = "" Or txtMeasure(15).Text = "0" Then
                    Return False
                Else
                End If
            Else
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns True only when all seven Calc flags are True, meaning every bust value is taken from
    ''' the form; the first False flag makes the result False. The check includes BustDepth and
    ''' BustPoint, which SetCalcCheckBoxes does not show.
    ''' </summary>
    Friend Function CheckForCalcMeasures() As Boolean
        'all of the calculated measures must be set
        CheckForCalcMeasures = True
        If Calc.BraBustCir = False Then
            CheckForCalcMeasures = False
        ElseIf Calc.BraBustPt = False Then
            CheckForCalcMeasures = False
        ElseIf Calc.BustMound = False Then
            CheckForCalcMeasures = False
        ElseIf Calc.BustCurve = False Then
            CheckForCalcMeasures = False
        ElseIf Calc.BustDepth = False Then
            CheckForCalcMeasures = False
        ElseIf Calc.BustPoint = False Then
            CheckForCalcMeasures = False
        ElseIf Calc.BustRadius = False Then
            CheckForCalcMeasures = False
        End If
    End Function
    ''' <summary>
    ''' Resets every control and every udtMeas field except ChartName, then calls
    ''' LoadMeasurementChart and SetMeasures to refill the form. It then sets giMeasIndex back to 1,
    ''' rebuilds the help page and writes a chart-summary HTML file named after the chart. The
    ''' udtMeas.ChartName in effect after loading also sets the status caption. Any exception stops
    ''' the remaining steps and goes to GeneralError.
    ''' </summary>
    Friend Sub OpenMeasurementChart()
        Try
            'clear out the old controls
            frmMeasure.txtChartName.Text = ""
            'clear out the input controls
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
            cmbAge.Text = ""
            txtMeasure(14).Text = ""
            txtMeasure(15).Text = ""
            txtMeasure(17).Text = ""
            txtMeasure(16).Text = ""
            txtMeasure(18).Text = ""
            ' Images are cleared because SetMeasures leaves a picture box unchanged when a photo
            ' file is missing.
            picMeasPhoto(1).Image = Nothing
            picMeasPhoto(2).Image = Nothing
            picMeasPhoto(3).Image = Nothing
            frmMeasure.rtfNotes.Text = ""

            'reset the values in the udtMeas structure
            udtMeas.ChestCir = 0
            udtMeas.Cb = 0
            udtMeas.BWidth = 0
            udtMeas.BSlope = 0
            udtMeas.NeckCir = 0
            udtMeas.WaistCir = 0
            udtMeas.HipCir = 0
            udtMeas.CrotchLength = 0
            udtMeas.ShWrist = 0
            udtMeas.Bicep = 0
            udtMeas.Height = 0
            udtMeas.Age = ""
            udtMeas.BraCupSize = ""
            udtMeas.BustDepth = 0
            udtMeas.BustPoint = 0
            udtMeas.BustRadius = 0
            udtMeas.BraBustCir = 0
            udtMeas.BustMound = 0
            udtMeas.BustCurve = 0
            udtMeas.BraBustPt = 0
            udtMeas.Photo1 = ""
            udtMeas.Photo2 = ""
            udtMeas.Photo3 = ""
            udtMeas.DateEntered = ""
            udtMeas.Notes = ""
            udtMeas.Units = 0
            udtMeas.SeatedFigure = False

            'open the measurement chart and fill the controls
            Call LoadMeasurementChart()
            ' SetMeasures must run after LoadMeasurementChart so the controls show the loaded
            ' values; it also loads the photos and defaults an empty date to today.
            Call SetMeasures()
            'start with the first measurement
            giMeasIndex = 1
            'display the measurement help website for the first measurement
            Call GenerateMeasuresHelpHTML()
            'tell the web browser control to load the website file
            If System.IO.File.Exists(gsMeasHelpHTML) Then
                frmMeasure.webMeasures.Navigate(gsMeasHelpHTML)
            Else
                frmMeasure.webMeasures.Navigate("about:blank")
            End If
            ' For example, a chart named Sample gives gsSystemPath followed by
            ' \Charts\Sample_Chart.htm; the chart name is inserted as-is.
            gsPrintChartHTML = gsSystemPath & "\Charts\" & udtMeas.ChartName & "_Chart.htm"
            'build a chart summary HTML in the Charts directory
            Call PrintMeasurementsHTML(gsPrintChartHTML)
            ' The summary is shown only if PrintMeasurementsHTML actually wrote the file;
            ' otherwise the summary browser keeps its previous page.
            If System.IO.File.Exists(gsPrintChartHTML) Then
                'load the html page which is stored in a temp file in the charts directory
                frmMeasure.webChartSummary.Navigate(gsPrintChartHTML)
            End If
            frmMain.sbChartName.Caption = "Chart Name:  " & udtMeas.ChartName
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Empties the form and udtMeas, including the chart name, and clears gbChartLoadedFlag and the
    ''' status caption; unlike OpenMeasurementChart, it loads nothing afterwards. It also unchecks
    ''' the seated-figure box and blanks the help browser, but it does not touch the chart-summary
    ''' browser.
    ''' </summary>
    Friend Sub ClearChart()
        Try
            frmMeasure.txtChartName.Text = ""
            'clear out the input controls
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
            cmbAge.Text = ""
            txtMeasure(14).Text = ""
            txtMeasure(15).Text = ""
            txtMeasure(17).Text = ""
            txtMeasure(16).Text = ""
            txtMeasure(18).Text = ""
            frmMeasure.rtfNotes.Text = ""
            chkSeatedFigure.Checked = False
            picMeasPhoto(1).Image = Nothing
            picMeasPhoto(2).Image = Nothing
            picMeasPhoto(3).Image = Nothing
            'clear the website
            frmMeasure.webMeasures.Navigate("about:blank")

            'reset the values in the udtMeas structure
            udtMeas.ChartName = ""
            udtMeas.ChestCir = 0
            udtMeas.Cb = 0
            udtMeas.BWidth = 0
            udtMeas.BSlope = 0
            udtMeas.NeckCir = 0
            udtMeas.WaistCir = 0
            udtMeas.HipCir = 0
            udtMeas.CrotchLength = 0
            udtMeas.ShWrist = 0
            udtMeas.Bicep = 0
            udtMeas.Height = 0
            udtMeas.Age = ""
            udtMeas.BraCupSize = ""
            udtMeas.BustDepth = 0
            udtMeas.BustPoint = 0
            udtMeas.BustRadius = 0
            udtMeas.BraBustCir = 0
            udtMeas.BustMound = 0
            udtMeas.BustCurve = 0
            udtMeas.BraBustPt = 0
            udtMeas.Photo1 = ""
            udtMeas.Photo2 = ""
            udtMeas.Photo3 = ""
            udtMeas.DateEntered = ""
            udtMeas.Notes = ""
            udtMeas.Units = 0
            udtMeas.SeatedFigure = False
            frmMain.sbChartName.Caption = ""
            gbChartLoadedFlag = False
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Reads the base boxes into udtMeas without rounding. Then, for each of the five bust values,
    ''' it either derives the value from chest and cup (flag False) and writes the rounded result
    ''' back into its box, or reads the user's entry from the box (flag True). For chest 36, cup C
    ''' and bust point 8: UnderBust 30, difference 6, BraBustCir 37 + 0.75 = 37.75, BraBustPt 5,
    ''' BustMound 11.5, BustCurve 15.5, BustRadius 4.25. An empty or non-numeric box throws and
    ''' skips every later step.
    ''' </summary>
    Friend Sub CreateMeasurements()
        Try
            'get the existing measures in the form and convert them to store in measure structure
            udtMeas.ChestCir = txtMeasure(1).Text / udtGlobal.dUnits
            udtMeas.Cb = txtMeasure(2).Text / udtGlobal.dUnits
            udtMeas.BWidth = txtMeasure(3).Text / udtGlobal.dUnits
            udtMeas.BSlope = txtMeasure(4).Text / udtGlobal.dUnits
            udtMeas.NeckCir = txtMeasure(5).Text / udtGlobal.dUnits
            udtMeas.WaistCir = txtMeasure(6).Text / udtGlobal.dUnits
            udtMeas.HipCir = txtMeasure(7).Text / udtGlobal.dUnits
            udtMeas.CrotchLength = txtMeasure(8).Text / udtGlobal.dUnits
            udtMeas.Height = txtMeasure(11).Text / udtGlobal.dUnits
            ' The cup must be stored before GetUnderbustMeasurement runs, because that function
            ' reads udtMeas.BraCupSize and udtMeas.ChestCir directly; boxes 9, 10 and 12 are not
            ' read in this method.
            udtMeas.BraCupSize = Trim(cmbBraSize.Text)
            udtMeas.BustPoint = txtMeasure(13).Text / udtGlobal.dUnits

            ' ChestCir minus UnderBust always equals the cup offset (3 for AA up to 20 for Q), so
            ' the mound, curve and radius formulas depend only on the cup, while BraBustCir also
            ' grows with the chest.
            udtMeas.UnderBust = GetUnderbustMeasurement(udtMeas.ChestCir)
            If Calc.BraBustCir = False Then
                udtMeas.BraBustCir = (udtMeas.ChestCir + 1) + ((udtMeas.ChestCir - udtMeas.UnderBust) * 0.125)
                ' udtMeas keeps the unrounded value; only the displayed text is converted to
                ' display units and passed through RoundQtr.
                txtMeasure(14).Text = RoundQtr(udtMeas.BraBustCir * udtGlobal.dUnits)
            Else
                udtMeas.BraBustCir = txtMeasure(14).Text / udtGlobal.dUnits
            End If
            If Calc.BraBustPt = False Then
                ' Bra bust point is bust point divided by 1.6, so 9.6 gives 6.
                udtMeas.BraBustPt = udtMeas.BustPoint / 1.6
                txtMeasure(15).Text = RoundQtr(udtMeas.BraBustPt * udtGlobal.dUnits)
            Else
                udtMeas.BraBustPt = txtMeasure(15).Text / udtGlobal.dUnits
            End If
            If Calc.BustMound = False Then
                udtMeas.BustMound = 10 + ((udtMeas.ChestCir - udtMeas.UnderBust) * 0.25)
                txtMeasure(16).Text = RoundQtr(udtMeas.BustMound * udtGlobal.dUnits)
            Else
                udtMeas.BustMound = txtMeasure(16).Text / udtGlobal.dUnits
            End If
            If Calc.BustCurve = False Then
                udtMeas.BustCurve = 14 + ((udtMeas.ChestCir - udtMeas.UnderBust) * 0.25)
                txtMeasure(17).Text = RoundQtr(udtMeas.BustCurve * udtGlobal.dUnits)
            Else
                udtMeas.BustCurve = txtMeasure(17).Text / udtGlobal.dUnits
            End If
            If Calc.BustRadius = False Then
                udtMeas.BustRadius = 3.5 + ((udtMeas.ChestCir - udtMeas.UnderBust) * 0.125)
                txtMeasure(18).Text = RoundQtr(udtMeas.BustRadius * udtGlobal.dUnits)
            Else
                udtMeas.BustRadius = txtMeasure(18).Text / udtGlobal.dUnits
            End If
            ' Reached only when every conversion above succeeded.
            gbCalcMeasures = False
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Subtracts a cup-dependent offset from udtMeas.ChestCir: 3 for AA, then one more per letter
    ''' from A (4) to Q (20). The ChestCir argument is not used, so the result reflects udtMeas at
    ''' the time of the call. Matching is exact and case-sensitive: an empty, lower-case or unknown
    ''' cup falls to Case Else and gets the same offset as A, so chest 36 with cup "c" gives 32.
    ''' </summary>
    Friend Function GetUnderbustMeasurement(ChestCir As Double) As Double
        'generic underbust measurement
        Select Case udtMeas.BraCupSize
            Case "AA"
                Return udtMeas.ChestCir - 3
            Case "A"
                Return udtMeas.ChestCir - 4
            Case "B"
                Return udtMeas.ChestCir - 5
            Case "C"
                Return udtMeas.ChestCir - 6
            Case "D"
                Return udtMeas.ChestCir - 7
            Case "E"
                Return udtMeas.ChestCir - 8
            Case "F"
                Return udtMeas.ChestCir - 9
            Case "G"
                Return udtMeas.ChestCir - 10
            Case "H"
                Return udtMeas.ChestCir - 11
            Case "I"
                Return udtMeas.ChestCir - 12
            Case "J"
                Return udtMeas.ChestCir - 13
            Case "K"
                Return udtMeas.ChestCir - 14
            Case "L"
                Return udtMeas.ChestCir - 15
            Case "M"
                Return udtMeas.ChestCir - 16
            Case "N"
                Return udtMeas.ChestCir - 17
            Case "O"
                Return udtMeas.ChestCir - 18
            Case "P"
                Return udtMeas.ChestCir - 19
            Case "Q"
                Return udtMeas.ChestCir - 20
            ' The default keeps the derived bust values defined even when no cup has been chosen.
            Case Else
                Return udtMeas.ChestCir - 4
        End Select
    End Function
    ''' <summary>
    ''' Fills the cup list in the same AA to Q order as the offsets in GetUnderbustMeasurement; a
    ''' letter added here needs a matching Case there, or it falls back to the A offset. Clearing
    ''' first lets the list be rebuilt without duplicates.
    ''' </summary>
    Friend Sub LoadBraSizeCombo()
        Try
            'bra sizes
            cmbBraSize.Properties.Items.Clear()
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
            ' The stored cup is selected only after the items exist; an empty BraCupSize leaves
            ' the box blank.
            cmbBraSize.Text = udtMeas.BraCupSize
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the age list from scratch and then shows udtMeas.Age. The entries are display text
    ''' rather than numbers, so the order here is the order the user sees, and CheckForValidData
    ''' only tests that one was chosen.
    ''' </summary>
    Friend Sub LoadAgeCombo()
        Try
            'ages
            'sorted by ages with the months and then numbers.
            cmbAge.Properties.Items.Clear()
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
            cmbAge.Text = udtMeas.Age
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(strProcName, ex)
        Finally
        End Try
    End Sub
End Module
