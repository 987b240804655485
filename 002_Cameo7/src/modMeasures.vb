' Moves a body-measurement chart between the measures form and the shared udtMeas structure,
' checks entries against plausible ranges, and derives bust measurements that were not entered.
' Values in udtMeas are kept unscaled: reading divides the box text by udtGlobal.dUnits and
' display multiplies by it, rounding to udtGlobal.RoundUnits places. OpenMeasurementChart clears
' the form and udtMeas, calls LoadMeasurementChart, fills the form through SetMeasures, then
' builds and shows the HTML pages. GetMeasures and CreateMeasurements carry form input back into
' udtMeas. The Calc flags decide, for five bust measures, whether the text box is open for entry
' or CreateMeasurements computes the value, and Option Strict Off lets box text be divided and
' compared as numbers without explicit conversion.
Option Strict Off
Option Explicit On

Module modMeasures
    ''' <summary>
    ''' Module-level, so the value outlives each call; OpenMeasurementChart sets it to the chart's
    ''' HTML report path before printing and showing that report.
    ''' </summary>
    Dim sHTMLName As String = ""        'report path and filename
    ''' <summary>
    ''' Passed with sImagePath to GetReportsFilePath in SetMeasures; nothing else in this module
    ''' reads it.
    ''' </summary>
    Dim sReportPath As String = ""      'path for measure charts
    ''' <summary>
    ''' Read by SetMeasures straight after GetReportsFilePath and prefixed to each stored photo file
    ''' name, so it must end where a file name can be appended.
    ''' </summary>
    Dim sImagePath As String = ""       'path for measure chart images
    '
    '   read data from the form and store to the measurement structure
    '
    Friend Sub GetMeasures()
        ' A box whose text cannot convert to a number throws at its division; the Catch then
        ' reports it, and every field assigned before that box keeps its new value while later
        ' fields keep their old one.
        Try
            udtMeas.ChartName(0) = Trim(frmMeasure.txtChartName.Text)
            ' A blank box skips the assignment, so the stored value is left as it was rather than
            ' set to zero; OpenMeasurementChart and ClearChart are what zero the fields.
            If txtMeasure(1).Text <> "" Then
                ' Text is converted implicitly and divided by dUnits to get the unscaled value,
                ' e.g. text "72" with dUnits 2 stores 36.
                udtMeas.ChestCir = txtMeasure(1).Text / udtGlobal.dUnits
                ' Rounding happens after the division, so with RoundUnits 2 and dUnits 3, text
                ' "10" stores 3.33 rather than 3.333….
                udtMeas.ChestCir = System.Math.Round(udtMeas.ChestCir, udtGlobal.RoundUnits)
            End If

            If txtMeasure(2).Text <> "" Then
                udtMeas.Cb = txtMeasure(2).Text / udtGlobal.dUnits
                udtMeas.Cb = System.Math.Round(udtMeas.Cb, udtGlobal.RoundUnits)
            End If

            If txtMeasure(3).Text <> "" Then
                udtMeas.BWidth = txtMeasure(3).Text / udtGlobal.dUnits
                udtMeas.BWidth = System.Math.Round(udtMeas.BWidth, udtGlobal.RoundUnits)
            End If

            If txtMeasure(4).Text <> "" Then
                udtMeas.BSlope = txtMeasure(4).Text / udtGlobal.dUnits
                udtMeas.BSlope = System.Math.Round(udtMeas.BSlope, udtGlobal.RoundUnits)
            End If

            If txtMeasure(5).Text <> "" Then
                udtMeas.NeckCir = txtMeasure(5).Text / udtGlobal.dUnits
                udtMeas.NeckCir = System.Math.Round(udtMeas.NeckCir, udtGlobal.RoundUnits)
            End If

            If txtMeasure(6).Text <> "" Then
                udtMeas.WaistCir = txtMeasure(6).Text / udtGlobal.dUnits
                udtMeas.WaistCir = System.Math.Round(udtMeas.WaistCir, udtGlobal.RoundUnits)
            End If

            If txtMeasure(7).Text <> "" Then
                udtMeas.HipCir = txtMeasure(7).Text / udtGlobal.dUnits
                udtMeas.HipCir = System.Math.Round(udtMeas.HipCir, udtGlobal.RoundUnits)
            End If

            If txtMeasure(8).Text <> "" Then
                udtMeas.CrotchLength = txtMeasure(8).Text / udtGlobal.dUnits
                udtMeas.CrotchLength = System.Math.Round(udtMeas.CrotchLength, udtGlobal.RoundUnits)
            End If

            If txtMeasure(9).Text <> "" Then
                udtMeas.ShWrist = txtMeasure(9).Text / udtGlobal.dUnits
                udtMeas.ShWrist = System.Math.Round(udtMeas.ShWrist, udtGlobal.RoundUnits)
            End If

            If txtMeasure(10).Text <> "" Then
                udtMeas.Bicep = txtMeasure(10).Text / udtGlobal.dUnits
                udtMeas.Bicep = System.Math.Round(udtMeas.Bicep, udtGlobal.RoundUnits)
            End If

            If txtMeasure(11).Text <> "" Then
                udtMeas.Height = txtMeasure(11).Text / udtGlobal.dUnits
                udtMeas.Height = System.Math.Round(udtMeas.Height, udtGlobal.RoundUnits)
            End If

            ' Boxes 12 to 18 and the bra size are read only for the female body type; for other
            ' body types those udtMeas fields keep their previous values.
            If udtGlobal.BodyType = BodyTypeEnum.Female Then
                If txtMeasure(12).Text <> "" Then
                    udtMeas.BustDepth = txtMeasure(12).Text / udtGlobal.dUnits
                    udtMeas.BustDepth = System.Math.Round(udtMeas.BustDepth, udtGlobal.RoundUnits)
                End If

                If txtMeasure(13).Text <> "" Then
                    udtMeas.BustPoint = txtMeasure(13).Text / udtGlobal.dUnits
                    udtMeas.BustPoint = System.Math.Round(udtMeas.BustPoint, udtGlobal.RoundUnits)
                End If

                ' Stored even when blank, and GetUnderbustMeasurement later matches this exact
                ' trimmed text against its cup letters.
                udtMeas.BraCupSize = Trim(cmbBraSize.Text)

                If txtMeasure(14).Text <> "" Then
                    udtMeas.BraBustCir = txtMeasure(14).Text / udtGlobal.dUnits
                    udtMeas.BraBustCir = System.Math.Round(udtMeas.BraBustCir, udtGlobal.RoundUnits)
                End If

                If txtMeasure(15).Text <> "" Then
                    udtMeas.BraBustPt = txtMeasure(15).Text / udtGlobal.dUnits
                    udtMeas.BraBustPt = System.Math.Round(udtMeas.BraBustPt, udtGlobal.RoundUnits)
                End If

                If txtMeasure(16).Text <> "" Then
                    udtMeas.BustMound = txtMeasure(16).Text / udtGlobal.dUnits
                    udtMeas.BustMound = System.Math.Round(udtMeas.BustMound, udtGlobal.RoundUnits)
                End If

                If txtMeasure(17).Text <> "" Then
                    udtMeas.BustCurve = txtMeasure(17).Text / udtGlobal.dUnits
                    udtMeas.BustCurve = System.Math.Round(udtMeas.BustCurve, udtGlobal.RoundUnits)
                End If

                If txtMeasure(18).Text <> "" Then
                    udtMeas.BustRadius = txtMeasure(18).Text / udtGlobal.dUnits
                    udtMeas.BustRadius = System.Math.Round(udtMeas.BustRadius, udtGlobal.RoundUnits)
                End If

            End If

            ' Age is kept as the combo's text (for example "6X"), not as a number.
            If udtGlobal.BodyType = BodyTypeEnum.Children Then
                udtMeas.Age = Trim(cmbAge.Text)
            End If

            ' Stored untrimmed and as entered; SetMeasures only replaces an empty date with
            ' today's.
            udtMeas.DateEntered = frmMeasure.txtDate.Text

            udtMeas.Notes = Trim(frmMeasure.rtfNotes.Text)

            ' The seated-figure flag is saved for every body type.
            udtMeas.SeatedFigure = chkSeatedFigure.Checked

        Catch ex As Exception
            ' The method's own name is passed to GeneralError so the report names where the
            ' failure happened.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '
    '   read data from the measurement structure and display in the measures dialog
    '
    Friend Sub SetMeasures()
        Try
            ' Inverse of GetMeasures: the stored value is scaled back by dUnits and rounded, e.g.
            ' 36 with dUnits 2 shows "72". A zeroed field shows "0", which CheckForValidData
            ' counts as missing.
            txtMeasure(1).Text = Math.Round(udtMeas.ChestCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(2).Text = Math.Round(udtMeas.Cb * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(3).Text = Math.Round(udtMeas.BWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(4).Text = Math.Round(udtMeas.BSlope * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(5).Text = Math.Round(udtMeas.NeckCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(6).Text = Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(7).Text = Math.Round(udtMeas.HipCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(8).Text = Math.Round(udtMeas.CrotchLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(9).Text = Math.Round(udtMeas.ShWrist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(10).Text = Math.Round(udtMeas.Bicep * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(11).Text = Math.Round(udtMeas.Height * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Set here, before the body-type branches, so it is restored for every body type.
            chkSeatedFigure.Checked = udtMeas.SeatedFigure

            ' Only the children body type shows an age; other types leave cmbAge untouched.
            If udtGlobal.BodyType = BodyTypeEnum.Children Then
                cmbAge.Text = udtMeas.Age
            End If

            ' Bust boxes and the cup size are filled only for the female body type, matching what
            ' GetMeasures reads back.
            If udtGlobal.BodyType = BodyTypeEnum.Female Then
                cmbBraSize.Text = udtMeas.BraCupSize
                txtMeasure(12).Text = Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                txtMeasure(13).Text = Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                txtMeasure(14).Text = Math.Round(udtMeas.BraBustCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                txtMeasure(15).Text = Math.Round(udtMeas.BraBustPt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Box 17 is filled before 16 here; each assignment is independent, so the order
                ' has no effect.
                txtMeasure(17).Text = Math.Round(udtMeas.BustCurve * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                txtMeasure(16).Text = Math.Round(udtMeas.BustMound * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                txtMeasure(18).Text = Math.Round(udtMeas.BustRadius * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End If
            'load photos
            GetReportsFilePath("Chart", sReportPath, sImagePath)
            ' An empty photo name skips loading; the picture box keeps any image it already had,
            ' which is why OpenMeasurementChart clears all three first.
            If udtMeas.Photo1 <> "" Then
                ' A missing file is skipped silently rather than letting Load throw into the Catch
                ' and abort the rest of this method.
                If System.IO.File.Exists(sImagePath & udtMeas.Photo1) = True Then
                    picMeasPhoto(1).Load(sImagePath & udtMeas.Photo1) 'front view
                    ' Zoom scales the photo to fit the box while keeping its proportions.
                    picMeasPhoto(1).SizeMode = PictureBoxSizeMode.Zoom
                End If
            End If
            If udtMeas.Photo2 <> "" Then
                If System.IO.File.Exists(sImagePath & udtMeas.Photo2) = True Then
                    picMeasPhoto(2).Load(sImagePath & udtMeas.Photo2) 'side
                    picMeasPhoto(2).SizeMode = PictureBoxSizeMode.Zoom
                End If
            End If
            If udtMeas.Photo3 <> "" Then
                If System.IO.File.Exists(sImagePath & udtMeas.Photo3) = True Then
                    picMeasPhoto(3).Load(sImagePath & udtMeas.Photo3) 'back view
                    picMeasPhoto(3).SizeMode = PictureBoxSizeMode.Zoom
                End If
            End If
            ' Name, notes and date are written after the photos, so a failure above leaves these
            ' three unset.
            frmMeasure.txtChartName.Text = udtMeas.ChartName(0)
            frmMeasure.rtfNotes.Text = udtMeas.Notes
            ' A stored date is shown as saved; an empty one is replaced by today's date formatted
            ' through GetDate.
            If udtMeas.DateEntered <> "" Then
                frmMeasure.txtDate.Text = udtMeas.DateEntered
            Else
                frmMeasure.txtDate.Text = GetDate(Today.Date.ToString)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' Errors go to GeneralErrorNoDialog here, unlike GetMeasures which uses GeneralError.
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub
    '
    '   check to see if the measurement is in the expected range
    '   issues notification if the measurement is likely incorrect
    '
    Friend Sub CheckMeasurementInput()
        Dim sMess As String = ""
        Dim iCBox As Integer = 0
        Try
            ' One shared message is used for every out-of-range case below.
            sMess = "The measurement entered is likely incorrect.  Please check and re-enter."
            ' giMeasIndex selects which single box is checked, so only the measure currently being
            ' edited is tested; indexes with no Case here produce no check.
            Select Case giMeasIndex
                Case 1                                   'chest circumference
                    ' The String text is compared numerically against whole-number bounds scaled
                    ' by dUnits and rounded by CInt, e.g. dUnits 2.54 gives 28*2.54 = 71.12 → 71
                    ' and 80*2.54 = 203.2 → 203. Text that cannot convert, including an empty box,
                    ' throws into the Catch and no message appears.
                    If txtMeasure(1).Text < CInt(28 * udtGlobal.dUnits) Or txtMeasure(1).Text > CInt(80 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 2
                    ' Index 2 uses the same 10 to 20 range as back width and neck circumference.
                    If txtMeasure(2).Text < CInt(10 * udtGlobal.dUnits) Or txtMeasure(2).Text > CInt(20 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 3                                   'back width
                    If txtMeasure(3).Text < CInt(10 * udtGlobal.dUnits) Or txtMeasure(3).Text > CInt(20 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 4                                   'back slope
                    If txtMeasure(4).Text < CInt(15 * udtGlobal.dUnits) Or txtMeasure(4).Text > CInt(22 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 5                                   'neck circumference
                    If txtMeasure(5).Text < CInt(10 * udtGlobal.dUnits) Or txtMeasure(5).Text > CInt(20 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 6                                   'waist circumference
                    If txtMeasure(6).Text < CInt(20 * udtGlobal.dUnits) Or txtMeasure(6).Text > CInt(80 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 7                                   'hip circumference
                    If txtMeasure(7).Text < CInt(28 * udtGlobal.dUnits) Or txtMeasure(7).Text > CInt(80 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 8                                   'crotch length
                    If txtMeasure(8).Text < CInt(15 * udtGlobal.dUnits) Or txtMeasure(8).Text > CInt(35 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 9                                   'shoulder to wrist
                    If txtMeasure(9).Text < CInt(6 * udtGlobal.dUnits) Or txtMeasure(9).Text > CInt(30 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 10                                  'bicep circumference
                    If txtMeasure(10).Text < CInt(8 * udtGlobal.dUnits) Or txtMeasure(10).Text > CInt(25 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 11                                  'height
                    ' Height is bounded at 30 to 75 before scaling for adult charts;
                    ' CheckChildMeasurementInput allows 18 to 70.
                    If txtMeasure(11).Text < CInt(30 * udtGlobal.dUnits) Or txtMeasure(11).Text > CInt(75 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 12                                  'bust depth
                    If txtMeasure(12).Text < CInt(7 * udtGlobal.dUnits) Or txtMeasure(12).Text > CInt(15 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 13                                  'bust point
                    If txtMeasure(13).Text < CInt(4 * udtGlobal.dUnits) Or txtMeasure(13).Text > CInt(14 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 14                                  'bra bust circ
                    If txtMeasure(14).Text < CInt(30 * udtGlobal.dUnits) Or txtMeasure(14).Text > CInt(85 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                ' Cases 18, 16, 15 and 17 appear out of numeric order; Select Case matches by
                ' value, so the order does not matter.
                Case 18                                 'bust radius
                    If txtMeasure(18).Text < CInt(3 * udtGlobal.dUnits) Or txtMeasure(18).Text > CInt(10 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 16                                 'bust mound
                    If txtMeasure(16).Text < CInt(9 * udtGlobal.dUnits) Or txtMeasure(16).Text > CInt(18 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 15                                 'bra bust pt
                    If txtMeasure(15).Text < CInt(3 * udtGlobal.dUnits) Or txtMeasure(15).Text > CInt(10 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 17                                 'bust curve
                    If txtMeasure(17).Text < CInt(9 * udtGlobal.dUnits) Or txtMeasure(17).Text > CInt(25 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
            End Select

        Catch ex As Exception
            ' The name is captured but nothing is reported, so a failed conversion ends the check
            ' silently.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
        End Try
    End Sub
    '
    '   check to see if the measurement is in the expected range
    '   issues notification if the measurement is likely incorrect
    '
    Friend Sub CheckChildMeasurementInput()
        Dim sMess As String = ""
        Dim iCBox As Integer = 0
        Try
            sMess = "The measurement entered is likely incorrect.  Please check and re-enter."
            ' Child ranges cover indexes 1, 2, 3 and 5 to 11; index 4 and the bust indexes 12 to
            ' 18 have no child check.
            Select Case giMeasIndex
                Case 1
                    ' Chest range here is 15 to 40 before scaling, against 28 to 80 for the adult
                    ' check.
                    If txtMeasure(1).Text < CInt(15 * udtGlobal.dUnits) Or txtMeasure(1).Text > CInt(40 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 3
                    If txtMeasure(3).Text < CInt(6 * udtGlobal.dUnits) Or txtMeasure(3).Text > CInt(20 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 5
                    If txtMeasure(5).Text < CInt(7 * udtGlobal.dUnits) Or txtMeasure(5).Text > CInt(20 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 6
                    If txtMeasure(6).Text < CInt(15 * udtGlobal.dUnits) Or txtMeasure(6).Text > CInt(80 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 7
                    If txtMeasure(7).Text < CInt(15 * udtGlobal.dUnits) Or txtMeasure(7).Text > CInt(80 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 8
                    If txtMeasure(8).Text < CInt(10 * udtGlobal.dUnits) Or txtMeasure(8).Text > CInt(35 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                ' Child height allows 18 to 70 before scaling, so with dUnits 1 an entry of 17
                ' triggers the message.
                Case 11                                  'height
                    If txtMeasure(11).Text < CInt(18 * udtGlobal.dUnits) Or txtMeasure(11).Text > CInt(70 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 2
                    If txtMeasure(2).Text < CInt(5 * udtGlobal.dUnits) Or txtMeasure(2).Text > CInt(20 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 10
                    If txtMeasure(10).Text < CInt(3 * udtGlobal.dUnits) Or txtMeasure(10).Text > CInt(25 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
                Case 9
                    If txtMeasure(9).Text < CInt(6 * udtGlobal.dUnits) Or txtMeasure(9).Text > CInt(30 * udtGlobal.dUnits) Then _
                        iCBox = CustomBox(sMess, 1)
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
        End Try
    End Sub
    '
    '   set the calculated measure check boxes and enable the matching fields
    Friend Sub SetCalcCheckBoxes()
        Dim boOn As Boolean = False
        ' Resets the flag that CreateMeasurements also clears when it finishes.
        gbCalcMeasures = False

        ' A True Calc flag ticks the box and enables the matching text box and label for manual
        ' entry; CreateMeasurements reads that box instead of computing when the flag is True.
        If Calc.BustRadius Then
            frmMeasure.chkBustRadius.Checked = True
            boOn = True
        Else
            frmMeasure.chkBustRadius.Checked = False
            boOn = False
        End If
        ' boOn is reassigned in every block, so each box's enabled state depends only on its own
        ' flag.
        txtMeasure(18).Enabled = boOn
        frmMeasure.lblBustRadius.Enabled = boOn

        If Calc.BustMound Then
            frmMeasure.chkBustMound.Checked = True
            boOn = True
        Else
            frmMeasure.chkBustMound.Checked = False
            boOn = False
        End If
        txtMeasure(16).Enabled = boOn
        frmMeasure.lblBustMound.Enabled = boOn

        If Calc.BustCurve Then
            frmMeasure.chkBustCurve.Checked = True
            boOn = True
        Else
            frmMeasure.chkBustCurve.Checked = False
            boOn = False
        End If
        txtMeasure(17).Enabled = boOn
        frmMeasure.lblBustCurve.Enabled = boOn

        If Calc.BraBustCir Then
            frmMeasure.chkBraBustCir.Checked = True
            boOn = True
        Else
            frmMeasure.chkBraBustCir.Checked = False
            boOn = False
        End If
        txtMeasure(14).Enabled = boOn
        frmMeasure.lblBraBustCir.Enabled = boOn

        If Calc.BraBustPt Then
            frmMeasure.chkBraBustPt.Checked = True
            boOn = True
        Else
            frmMeasure.chkBraBustPt.Checked = False
            boOn = False
        End If
        txtMeasure(15).Enabled = boOn
        frmMeasure.lblBraBustPt.Enabled = boOn

    End Sub

    Friend Sub SetMeasureControls()
        ' Only the five bust indexes change enabled state here; any other index goes straight to
        ' UpdateGlobalSettings.
        Select Case giMeasIndex
            Case 14
                txtMeasure(14).Enabled = Calc.BraBustCir
                frmMeasure.lblBraBustCir.Enabled = Calc.BraBustCir
            Case 15
                txtMeasure(15).Enabled = Calc.BraBustPt
                frmMeasure.lblBraBustPt.Enabled = Calc.BraBustPt
            Case 17
                txtMeasure(17).Enabled = Calc.BustCurve
                frmMeasure.lblBustCurve.Enabled = Calc.BustCurve
            Case 16
                txtMeasure(16).Enabled = Calc.BustMound
                frmMeasure.lblBustMound.Enabled = Calc.BustMound
            Case 18
                txtMeasure(18).Enabled = Calc.BustRadius
                frmMeasure.lblBustRadius.Enabled = Calc.BustRadius
        End Select

        ' Called for every index, including those that match no Case above.
        Call UpdateGlobalSettings()
    End Sub
    '
    '   checks to see if the correct data has been entered for munging
    '
    Friend Function CheckForValidData() As Boolean
        ' Starts True and turns False at the first blank or "0" box; only the exact text "0" is
        ' rejected, so "0.0" passes.
        CheckForValidData = True

        ' The eleven general boxes are checked first for every body type; box 10 is tested before
        ' box 9, which changes nothing since any failure gives False.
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
        Else
            ' Reached only when all general boxes hold values; a children chart also needs an age.
            If udtGlobal.BodyType = BodyTypeEnum.Children Then
                If cmbAge.Text = "" Or cmbAge.Text = "0" Then
                    CheckForValidData = False
                    ' Exit Function returns the False just set, skipping the female checks.
                    Exit Function
                End If
            End If
            ' Boxes 14 to 18 must hold text here; CreateMeasurements is what writes computed
            ' values into them when their Calc flag is False.
            If udtGlobal.BodyType = BodyTypeEnum.Female Then
                ' The cup size is checked before the bust boxes, so an empty size returns False
                ' without looking further.
                If cmbBraSize.Text = "" Or cmbBraSize.Text = "0" Then
                    CheckForValidData = False
                ElseIf txtMeasure(12).Text = "" Or txtMeasure(12).Text = "0" Then
                    CheckForValidData = False
                ElseIf txtMeasure(13).Text = "" Or txtMeasure(13).Text = "0" Then
                    CheckForValidData = False
                ElseIf txtMeasure(18).Text = "" Or txtMeasure(18).Text = "0" Then
                    CheckForValidData = False
                ElseIf txtMeasure(14).Text = "" Or txtMeasure(14).Text = "0" Then
                    CheckForValidData = False
                ElseIf txtMeasure(16).Text = "" Or txtMeasure(16).Text = "0" Then
                    CheckForValidData = False
                ElseIf txtMeasure(17).Text = "" Or txtMeasure(17).Text = "0" Then
                    CheckForValidData = False
                ElseIf txtMeasure(15).Text = "" Or txtMeasure(15).Text = "0" Then
                    CheckForValidData = False
                Else
                    'all data present
                End If
            Else
            End If

        End If

    End Function
    '
    '   checks to see if the the calculated measures are not checked
    '
    Friend Function CheckForCalcMeasures() As Boolean
        ' True only when all seven Calc flags are True; the first False flag ends the chain.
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
        ElseIf Calc.BustApex = False Then
            CheckForCalcMeasures = False
        ElseIf Calc.BustRadius = False Then
            CheckForCalcMeasures = False
        End If

    End Function
    '
    '   clears all measurement fields and data, then loads the chart
    '
    Friend Sub OpenMeasurementChart()
        Try
            'clear all fields
            frmMeasure.txtChartName.Text = ""
            ' Every box is emptied before loading, so a value the loader or SetMeasures does not
            ' set cannot carry over from the previous chart.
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
            chkSeatedFigure.Checked = False
            ' Clearing the images is needed because SetMeasures does not clear a picture box when
            ' a stored photo is missing.
            picMeasPhoto(1).Image = Nothing
            picMeasPhoto(2).Image = Nothing
            picMeasPhoto(3).Image = Nothing
            frmMeasure.rtfNotes.Text = ""

            ' udtMeas.ChartName(0) is not reset here, unlike ClearChart; it is still used below to
            ' build the report path.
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
            ' All fields are zeroed before LoadMeasurementChart runs next, and SetMeasures then
            ' copies udtMeas onto the form, so the order clear, load, display must hold;
            ' giMeasIndex is then reset to 1.
            udtMeas.SeatedFigure = False

            'extract data from the measure table
            LoadMeasurementChart()

            'update the fields
            'first update the udt and then put on the form
            SetMeasures()

            'set index
            giMeasIndex = 1

            'open html page
            GenerateMeasuresHelpHTML()

            'display current measure page using the file 
            If System.IO.File.Exists(gsMeasHelpHTML) Then 'the file does exist
                ' The help page written by GenerateMeasuresHelpHTML is shown only if that file
                ' exists; otherwise a blank page is shown.
                frmMeasure.webMeasures.Navigate(gsMeasHelpHTML)
            Else   'no file is present write a blank page
                frmMeasure.webMeasures.Navigate("about:blank")
            End If

            ' Report path is built from the chart name, e.g. name "Sample" gives gsSystemPath &
            ' "\Charts\Sample_Chart.htm".
            sHTMLName = gsSystemPath & "\Charts\" & udtMeas.ChartName(0) & "_Chart" & ".htm"

            'print the report to the screen
            PrintMeasurementsHTML(sHTMLName)

            'display the page
            If System.IO.File.Exists(sHTMLName) Then       'if report data, show the sheets and photos
                ' The summary browser is left as it was if PrintMeasurementsHTML produced no file.
                frmMeasure.webChartSummary.Navigate(sHTMLName)
            End If

            'set flag
            gbChartLoadedFlag = True        'chart has been loaded

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '
    '   clears all measurement fields and data but does not delete the measurement profile
    '
    Friend Sub ClearChart()
        ' Clears form and udtMeas like OpenMeasurementChart but loads nothing, leaves the summary
        ' browser and gbChartLoadedFlag unchanged, and blanks only the measure help page.
        Try
            'clear all fields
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
            txtMeasure(12).Text = ""
            txtMeasure(13).Text = ""
            cmbBraSize.Text = ""
            cmbAge.Text = ""
            txtMeasure(14).Text = ""
            txtMeasure(15).Text = ""
            txtMeasure(17).Text = ""
            txtMeasure(16).Text = ""
            txtMeasure(18).Text = ""
            chkSeatedFigure.Checked = False
            frmMeasure.rtfNotes.Text = ""

            ' Photo boxes are emptied alongside the text boxes, so no image from the previous
            ' chart stays on screen.
            picMeasPhoto(1).Image = Nothing
            picMeasPhoto(2).Image = Nothing
            picMeasPhoto(3).Image = Nothing

            'display a blank measure page
            frmMeasure.webMeasures.Navigate("about:blank")

            'reset udt
            udtMeas.ChartName(0) = ""
            ' The chart name in udtMeas is cleared just above, unlike OpenMeasurementChart which
            ' keeps it for the load.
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
            ' Units is zeroed along with every measurement, matching OpenMeasurementChart.
            udtMeas.SeatedFigure = False

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '
    '   reads the entered measurements and calculates the bust measurements that are not entered
    '
    Friend Sub CreateMeasurements()
        ' No blank checks are made here; an empty or non-numeric box throws into the Catch,
        ' leaving udtMeas partly updated and gbCalcMeasures unchanged. Values are not rounded,
        ' unlike GetMeasures.
        Try
            'create the measurements - assumes all of the required data has been entered
            udtMeas.ChestCir = txtMeasure(1).Text / udtGlobal.dUnits
            udtMeas.Cb = txtMeasure(2).Text / udtGlobal.dUnits
            udtMeas.BWidth = txtMeasure(3).Text / udtGlobal.dUnits
            udtMeas.BSlope = txtMeasure(4).Text / udtGlobal.dUnits
            udtMeas.NeckCir = txtMeasure(5).Text / udtGlobal.dUnits
            udtMeas.WaistCir = txtMeasure(6).Text / udtGlobal.dUnits
            udtMeas.HipCir = txtMeasure(7).Text / udtGlobal.dUnits
            udtMeas.CrotchLength = txtMeasure(8).Text / udtGlobal.dUnits
            udtMeas.Height = txtMeasure(11).Text / udtGlobal.dUnits
            ' BraCupSize must be stored before the next line, because GetUnderbustMeasurement
            ' reads it from udtMeas rather than from a parameter.
            udtMeas.BraCupSize = Trim(cmbBraSize.Text)
            udtMeas.BustPoint = txtMeasure(13).Text / udtGlobal.dUnits
            ' UnderBust feeds every derived bust formula below; an unmatched cup size makes it 0,
            ' so the difference ChestCir − UnderBust equals the whole chest value.
            udtMeas.UnderBust = GetUnderbustMeasurement(udtMeas.ChestCir)

            If Calc.BraBustCir = False Then
                ' A False flag means compute: chest + 1 + one eighth of the chest-to-underbust
                ' difference. Chest 36 with cup "B" gives underbust 31, difference 5, so 36 + 1 +
                ' 0.625 = 37.625; the box gets RoundQtr of the scaled value while udtMeas keeps
                ' 37.625.
                udtMeas.BraBustCir = udtMeas.ChestCir + 1 + (udtMeas.ChestCir - udtMeas.UnderBust) * (1 / 8)
                txtMeasure(14).Text = RoundQtr(udtMeas.BraBustCir * udtGlobal.dUnits)
            Else
                ' A True flag means the box, enabled by SetCalcCheckBoxes, holds the user's value
                ' and is read back unscaled.
                udtMeas.BraBustCir = txtMeasure(14).Text / udtGlobal.dUnits
            End If
            If Calc.BraBustPt = False Then
                ' Derived from the bust point alone, e.g. bust point 8 gives 8 / 1.6 = 5.
                udtMeas.BraBustPt = udtMeas.BustPoint / 1.6
                txtMeasure(15).Text = RoundQtr(udtMeas.BraBustPt * udtGlobal.dUnits)
            Else
                udtMeas.BraBustPt = txtMeasure(15).Text / udtGlobal.dUnits
            End If
            If Calc.BustMound = False Then
                ' Base of 10 plus a quarter of the difference; with difference 5 this is 11.25.
                udtMeas.BustMound = 10 + (udtMeas.ChestCir - udtMeas.UnderBust) * (1 / 4)
                txtMeasure(16).Text = RoundQtr(udtMeas.BustMound * udtGlobal.dUnits)
            Else
                udtMeas.BustMound = txtMeasure(16).Text / udtGlobal.dUnits
            End If
            If Calc.BustCurve = False Then
                ' Same form as the mound with a base of 14; difference 5 gives 15.25.
                udtMeas.BustCurve = 14 + (udtMeas.ChestCir - udtMeas.UnderBust) * (1 / 4)
                txtMeasure(17).Text = RoundQtr(udtMeas.BustCurve * udtGlobal.dUnits)
            Else
                udtMeas.BustCurve = txtMeasure(17).Text / udtGlobal.dUnits
            End If
            If Calc.BustRadius = False Then
                ' Base of 3.5 plus an eighth of the difference; difference 5 gives 4.125.
                udtMeas.BustRadius = 3.5 + (udtMeas.ChestCir - udtMeas.UnderBust) * (1 / 8)
                txtMeasure(18).Text = RoundQtr(udtMeas.BustRadius * udtGlobal.dUnits)
            Else
                udtMeas.BustRadius = txtMeasure(18).Text / udtGlobal.dUnits
            End If
            ' Cleared only when every step above succeeded, since an exception jumps past it.
            gbCalcMeasures = False

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' Errors here go to GeneralErrorNoDialog.
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub
    '
    '   extract the underbust measurement from the cup size list
    '
    Friend Function GetUnderbustMeasurement(ByVal ChestCir As Double) As Double
        'sets the underbust circumference based on the same choice as done in the pattern making reference book

        Select Case udtMeas.BraCupSize
            ' Each cup letter subtracts one more than the previous, from 3 for AA to 20 for Q. A
            ' size with no Case, including an empty one, leaves the function's default result of
            ' 0.
            Case "AA"
                ' CInt rounds to the nearest whole number with halves going to the even value,
                ' e.g. chest 36.5 with "A" gives 32.5 → 32, while 37.5 gives 33.5 → 34.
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
    '
    '   put sizes into the bra size cup combo
    '
    Friend Sub LoadBraSizeCombo()
        Try
            ' The list is cleared first so repeated calls do not duplicate entries.
            Call cmbBraSize.Properties.Items.Clear()

            ' These eighteen entries match the cup letters handled by GetUnderbustMeasurement
            ' exactly, so a picked size always yields a nonzero underbust calculation.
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
            ' Restores the stored cup size as the editor's text after the list is rebuilt.
            cmbBraSize.Text = udtMeas.BraCupSize
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub
    '
    '   put ages into the age combo
    '
    Friend Sub LoadAgeCombo()
        Try
            ' Cleared first so repeated calls do not duplicate entries.
            Call cmbAge.Properties.Items.Clear()

            ' "0 mo" differs from the text "0", so CheckForValidData accepts it as an entered age.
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

            ' Shows the stored age after the list is rebuilt; the text is kept exactly as saved.
            cmbAge.Text = udtMeas.Age
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub
End Module
