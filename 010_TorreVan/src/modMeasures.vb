' Moves a garment chart's body measurements between the entry controls and the shared udtMeas
' record. Each typed value is divided by udtGlobal.dUnits on the way in and multiplied by it on
' the way out, so udtMeas holds one unit while the boxes show the user's unit. Get routines read
' the txtMeasure or txtBMeasure box arrays into udtMeas, and Set routines write them back, in
' rounded, unrounded and base-box variants. Range checks, completeness checks and the Calc flags
' decide which bust values the user types and which CreateMeasurements derives from chest size and
' cup letter. OpenMeasurementChart and ClearChart reset both sides before a chart is loaded or
' dropped.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.IO

''' <summary>
''' Every routine works on module-level or global controls and on udtMeas rather than on parameters,
''' so the form controls it touches must exist when it is called; GetUnderbustMeasurement is the
''' only routine that takes an argument.
''' </summary>
Module modMeasures
   ''' <summary>
   ''' Full path of the chart summary HTML that OpenMeasurementChart builds from gsSystemPath and
   ''' the chart name; it keeps the last built path between calls.
   ''' </summary>
   Dim sHTMLName As String = ""
   ''' <summary>
   ''' Both folder fields are passed to GetReportsFilePath in SetMeasures; only sImagePath is read
   ''' in this module, as the prefix for the three chart photo names.
   ''' </summary>
   Dim sReportPath As String = ""
   ''' <summary>
   ''' If this stays empty, photo names are tested and loaded as paths relative to the current
   ''' directory.
   ''' </summary>
   Dim sImagePath As String = ""

#Region "Main Measurements frmMeasure"
   ''' <summary>
   ''' Copies the main entry form into udtMeas. Each numeric box is divided by dUnits and rounded to
   ''' RoundUnits decimals: with dUnits 2.5 and RoundUnits 2, an entry of 91 is stored as 36.4. An
   ''' empty box is skipped, so that field keeps whatever udtMeas held before; after
   ''' OpenMeasurementChart or ClearChart has zeroed udtMeas, a blank therefore stays 0.
   ''' </summary>
   Friend Sub GetMeasures()
      Try

         udtMeas.ChartName = Trim(frmMeasure.txtChartName.Text)
         ' Indexes 1 to 11 are read for every body type. Non-numeric text makes CDbl throw: fields
         ' already copied stay updated, later ones keep their old values, and the error goes to
         ' GeneralError.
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

         ' Indexes 12 to 18 and the cup letter are read only for the Women body type; for any
         ' other type those udtMeas fields are left untouched.
         If udtGlobal.BodyType = BodyTypes.Women Then
            If txtMeasure(12).Text <> "" Then udtMeas.BustDepth = Math.Round(CDbl(txtMeasure(12).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
            If txtMeasure(13).Text <> "" Then udtMeas.BustPoint = Math.Round(CDbl(txtMeasure(13).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
            ' Unlike the numeric boxes, the cup letter is copied even when empty, and
            ' GetUnderbustMeasurement later matches this text exactly against the letters AA to Q.
            udtMeas.BraCupSize = Trim(cmbBraSize.Text)
            If txtMeasure(14).Text <> "" Then udtMeas.BraBustCir = Math.Round(CDbl(txtMeasure(14).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
            If txtMeasure(15).Text <> "" Then udtMeas.BraBustPt = Math.Round(CDbl(txtMeasure(15).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
            If txtMeasure(16).Text <> "" Then udtMeas.BustMound = Math.Round(CDbl(txtMeasure(16).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
            If txtMeasure(17).Text <> "" Then udtMeas.BustCurve = Math.Round(CDbl(txtMeasure(17).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
            If txtMeasure(18).Text <> "" Then udtMeas.BustRadius = Math.Round(CDbl(txtMeasure(18).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
         End If

         If udtGlobal.BodyType = BodyTypes.Children Then
            ' Age is kept as the combo text, such as "6X" or "18 mo", not as a number.
            udtMeas.Age = Trim(cmbAge.Text)
         End If

         ' The date box text is stored as typed, with no parsing, so whatever the box holds ends
         ' up in DateEntered.
         udtMeas.DateEntered = frmMeasure.txtDate.Text
         udtMeas.Notes = Trim(frmMeasure.rtfNotes.Text)
         udtMeas.SeatedFigure = chkSeatedFigure.Checked

      Catch ex As Exception
         Dim StrProc As String
         StrProc = Reflection.MethodInfo.GetCurrentMethod.Name
         GeneralError(StrProc, ex)
      End Try

   End Sub
   ''' <summary>
   ''' Reverse of GetMeasures: multiplies each stored value by dUnits and rounds to RoundUnits
   ''' decimals for display, so a stored 36.4 with dUnits 2.5 shows as 91. A zero field shows "0",
   ''' which CheckForValidData treats as missing. Errors go to GeneralErrorNoDialog rather than
   ''' GeneralError.
   ''' </summary>
   Friend Sub SetMeasures()
      Try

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
         ' The seated-figure flag is written for every body type, while only Children get the age
         ' combo and only Women get the bust boxes below.
         chkSeatedFigure.Checked = udtMeas.SeatedFigure

         If udtGlobal.BodyType = BodyTypes.Children Then
            cmbAge.Text = udtMeas.Age
         End If

         If udtGlobal.BodyType = BodyTypes.Women Then
            cmbBraSize.Text = udtMeas.BraCupSize
            txtMeasure(12).Text = Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(13).Text = Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(14).Text = Math.Round(udtMeas.BraBustCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(15).Text = Math.Round(udtMeas.BraBustPt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(17).Text = Math.Round(udtMeas.BustCurve * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(16).Text = Math.Round(udtMeas.BustMound * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(18).Text = Math.Round(udtMeas.BustRadius * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
         End If

         'images
         Call GetReportsFilePath("Chart", sReportPath, sImagePath)

         ' Each photo name is appended directly to sImagePath with no separator added, so the
         ' folder value must end with one. An empty name or a missing file leaves that picture box
         ' as it was; OpenMeasurementChart clears the three images first, so an earlier chart's
         ' photo does not stay on screen.
         If udtMeas.Photo1 <> "" Then
            If File.Exists(sImagePath & udtMeas.Photo1) Then
               picMeasPhoto(1).Load(sImagePath & udtMeas.Photo1)
               ' Zoom fits the whole photo into the box while keeping its proportions.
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
         ' Chart name, notes and date are written after the photos, so if a photo Load throws,
         ' these lines are skipped and the handler takes over.
         frmMeasure.txtChartName.Text = udtMeas.ChartName
         frmMeasure.rtfNotes.Text = udtMeas.Notes

         ' VB string "=" treats Nothing as equal to "", so both a blank and a Nothing date show
         ' today's date; the ElseIf branch is therefore reached only with non-empty text.
         If udtMeas.DateEntered = "" Then
            frmMeasure.txtDate.Text = Today.ToString
         ElseIf udtMeas.DateEntered IsNot Nothing Then
            frmMeasure.txtDate.Text = udtMeas.DateEntered
         End If

      Catch ex As Exception
         Dim StrProc As String
         StrProc = Reflection.MethodInfo.GetCurrentMethod.Name
         GeneralErrorNoDialog(StrProc, ex)
      End Try
   End Sub

   ''' <summary>
   ''' Warns when the box chosen by giMeasIndex is outside a plausible range. Each bound is a fixed
   ''' figure in stored units, scaled by dUnits and made whole by CInt. The test is strict, so a
   ''' value equal to a bound passes. For chest with dUnits 1 the range is 28 to 80; with dUnits 2.5
   ''' it becomes 70 to 200, so 65 warns and 70 does not. Only a message box is raised, and the
   ''' entry stays in the box.
   ''' </summary>
   Friend Sub CheckMeasurementInput()
      Dim gsErrorMessage As String = ""
      Dim giStatus As Integer = 0

      Try

         'The use of Global Constants and not hard coded values is preferred.
         gsErrorMessage = "The measurement entered is likely incorrect.  Please check and re-enter."
         ' giMeasIndex must name the box being edited. An index outside 1 to 18, such as 0 or 19,
         ' matches no Case and nothing is checked. The cases for 15 to 18 are out of numeric
         ' order, but each index from 1 to 18 has its own range.
         Select Case giMeasIndex
            Case 1 'chest
               ' CInt rounds halves to the even whole number, so a scaled bound ending in .5 can
               ' move up: with dUnits 1.125, 28 times 1.125 is 31.5 and the lower bound becomes
               ' 32.
               If CDbl(txtMeasure(1).Text) < CInt(28 * udtGlobal.dUnits) Or CDbl(txtMeasure(1).Text) > CInt(80 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 2  'sho
               If CDbl(txtMeasure(2).Text) < CInt(10 * udtGlobal.dUnits) Or CDbl(txtMeasure(2).Text) > CInt(20 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 3  'bw
               If CDbl(txtMeasure(3).Text) < CInt(10 * udtGlobal.dUnits) Or CDbl(txtMeasure(3).Text) > CInt(20 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 4  'bs
               If CDbl(txtMeasure(4).Text) < CInt(15 * udtGlobal.dUnits) Or CDbl(txtMeasure(4).Text) > CInt(22 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 5  'ncir
               If CDbl(txtMeasure(5).Text) < CInt(10 * udtGlobal.dUnits) Or CDbl(txtMeasure(5).Text) > CInt(20 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 6  'wcir
               If CDbl(txtMeasure(6).Text) < CInt(20 * udtGlobal.dUnits) Or CDbl(txtMeasure(6).Text) > CInt(80 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 7  'hip
               If CDbl(txtMeasure(7).Text) < CInt(28 * udtGlobal.dUnits) Or CDbl(txtMeasure(7).Text) > CInt(80 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 8  'cr
               If CDbl(txtMeasure(8).Text) < CInt(15 * udtGlobal.dUnits) Or CDbl(txtMeasure(8).Text) > CInt(35 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 9  'sw
               If CDbl(txtMeasure(9).Text) < CInt(6 * udtGlobal.dUnits) Or CDbl(txtMeasure(9).Text) > CInt(30 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 10  'bicep
               If CDbl(txtMeasure(10).Text) < CInt(8 * udtGlobal.dUnits) Or CDbl(txtMeasure(10).Text) > CInt(25 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 11  'height
               ' Height has the widest adult span relative to its size, 30 to 75 when dUnits is 1,
               ' so short figures under 30 still raise the warning.
               If CDbl(txtMeasure(11).Text) < CInt(30 * udtGlobal.dUnits) Or CDbl(txtMeasure(11).Text) > CInt(75 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 12  'bust depth
               If CDbl(txtMeasure(12).Text) < CInt(7 * udtGlobal.dUnits) Or CDbl(txtMeasure(12).Text) > CInt(15 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 13  'bust point
               If CDbl(txtMeasure(13).Text) < CInt(4 * udtGlobal.dUnits) Or CDbl(txtMeasure(13).Text) > CInt(14 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 14  'bust circ
               If CDbl(txtMeasure(14).Text) < CInt(30 * udtGlobal.dUnits) Or CDbl(txtMeasure(14).Text) > CInt(85 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 18  'bust radius
               If CDbl(txtMeasure(18).Text) < CInt(3 * udtGlobal.dUnits) Or CDbl(txtMeasure(18).Text) > CInt(10 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 16  'bust mound
               If CDbl(txtMeasure(16).Text) < CInt(9 * udtGlobal.dUnits) Or CDbl(txtMeasure(16).Text) > CInt(18 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 15  'bust point
               If CDbl(txtMeasure(15).Text) < CInt(3 * udtGlobal.dUnits) Or CDbl(txtMeasure(15).Text) > CInt(10 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 17  'bust curve
               If CDbl(txtMeasure(17).Text) < CInt(9 * udtGlobal.dUnits) Or CDbl(txtMeasure(17).Text) > CInt(25 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If


         End Select

      Catch ex As Exception
         ' Empty or non-numeric text in the checked box makes CDbl throw; this handler only reads
         ' the method name, so such input produces neither a warning nor an error report.
         Dim StrProc As String
         StrProc = System.Reflection.MethodInfo.GetCurrentMethod.Name
      End Try
   End Sub
   ''' <summary>
   ''' Children's form of CheckMeasurementInput with lower minimums, for example 7 instead of 10 for
   ''' neck and 18 instead of 30 for height, scaled and rounded the same way. Index 4 and the bust
   ''' indexes 12 to 18 have no Case, so they are never range-checked here.
   ''' </summary>
   Friend Sub CheckChildMeasurementInput()
      Dim gsErrorMessage As String = ""
      Dim giStatus As Integer = 0

      Try
         'The use of Global Constants and not hard coded values is preferred.
         gsErrorMessage = "The measurement entered is likely incorrect.  Please check and re-enter."
         Select Case giMeasIndex
            Case 1 '5 point length
               If CDbl(txtMeasure(1).Text) < CInt(15 * udtGlobal.dUnits) Or CDbl(txtMeasure(1).Text) > CInt(40 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 3 'back width
               If CDbl(txtMeasure(3).Text) < CInt(6 * udtGlobal.dUnits) Or CDbl(txtMeasure(3).Text) > CInt(20 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 5 'neck circ
               If CDbl(txtMeasure(5).Text) < CInt(7 * udtGlobal.dUnits) Or CDbl(txtMeasure(5).Text) > CInt(20 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 6 'waist circ
               If CDbl(txtMeasure(6).Text) < CInt(15 * udtGlobal.dUnits) Or CDbl(txtMeasure(6).Text) > CInt(80 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 7 'hip circ
               If CDbl(txtMeasure(7).Text) < CInt(15 * udtGlobal.dUnits) Or CDbl(txtMeasure(7).Text) > CInt(80 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 8 'crotch length
               If CDbl(txtMeasure(8).Text) < CInt(10 * udtGlobal.dUnits) Or CDbl(txtMeasure(8).Text) > CInt(35 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 11 'Height
               If CDbl(txtMeasure(11).Text) < CInt(18 * udtGlobal.dUnits) Or CDbl(txtMeasure(11).Text) > CInt(70 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 2 'sho
               If CDbl(txtMeasure(2).Text) < CInt(5 * udtGlobal.dUnits) Or CDbl(txtMeasure(2).Text) > CInt(20 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 10 'Bicep
               If CDbl(txtMeasure(10).Text) < CInt(3 * udtGlobal.dUnits) Or CDbl(txtMeasure(10).Text) > CInt(25 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
            Case 9 'SW
               If CDbl(txtMeasure(9).Text) < CInt(6 * udtGlobal.dUnits) Or CDbl(txtMeasure(9).Text) > CInt(30 * udtGlobal.dUnits) Then
                  giStatus = CustomBox(gsErrorMessage, 1)
               End If
         End Select
      Catch ex As Exception
         Dim strProc = System.Reflection.MethodBase.GetCurrentMethod.Name
         ' Unlike the adult check, a conversion failure here still shows the warning, because the
         ' message text is set before the Select and is passed to CustomBox from the handler.
         giStatus = CustomBox(gsErrorMessage, 1)
      End Try

   End Sub

   ''' <summary>
   ''' Mirrors five Calc flags onto their check boxes and enables the matching text box and label
   ''' only when the flag is True. A checked box therefore means the user types that value, and an
   ''' unchecked one means CreateMeasurements computes it. The BustDepth and BustPoint flags, which
   ''' CheckForCalcMeasures also tests, have no check box here. gbCalcMeasures is cleared first.
   ''' </summary>
   Friend Sub SetCalcCheckBoxes()
      ' One flag serves all five pairs; each If sets it before it is read, so no value carries
      ' over from one pair to the next.
      Dim boEnabled As Boolean = False

      gbCalcMeasures = False
      If Calc.BustRadius Then
         frmMeasure.chkBustRadius.Checked = True
         boEnabled = True
      Else
         frmMeasure.chkBustRadius.Checked = False
         boEnabled = False
      End If
      txtMeasure(18).Enabled = boEnabled
      frmMeasure.lblBustRadius.Enabled = boEnabled

      If Calc.BustMound Then
         frmMeasure.chkBustMound.Checked = True
         boEnabled = True
      Else
         frmMeasure.chkBustMound.Checked = False
         boEnabled = False
      End If
      txtMeasure(16).Enabled = boEnabled
      frmMeasure.lblBustMound.Enabled = boEnabled

      If Calc.BustCurve Then
         frmMeasure.chkBustCurve.Checked = True
         boEnabled = True
      Else
         frmMeasure.chkBustCurve.Checked = False
         boEnabled = False
      End If
      txtMeasure(17).Enabled = boEnabled
      frmMeasure.lblBustCurve.Enabled = boEnabled

      If Calc.BraBustCir Then
         frmMeasure.chkBraBustCir.Checked = True
         boEnabled = True
      Else
         frmMeasure.chkBraBustCir.Checked = False
         boEnabled = False
      End If
      txtMeasure(14).Enabled = boEnabled
      frmMeasure.lblBraBustCir.Enabled = boEnabled

      If Calc.BraBustPt Then
         frmMeasure.chkBraBustPt.Checked = True
         boEnabled = True
      Else
         frmMeasure.chkBraBustPt.Checked = False
         boEnabled = False
      End If
      txtMeasure(15).Enabled = boEnabled
      frmMeasure.lblBraBustPt.Enabled = boEnabled

   End Sub

   ''' <summary>
   ''' Refreshes only the box and label of the bust field in giMeasIndex from its Calc flag, a
   ''' single-field form of SetCalcCheckBoxes that leaves the check box itself alone. UpdateSettings
   ''' runs for every index, including those with no Case.
   ''' </summary>
   Friend Sub SetMeasureControls()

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
      Call UpdateSettings()
   End Sub
   ''' <summary>
   ''' Returns False as soon as a required entry is blank or exactly the text "0". The test is on
   ''' text, so "0.0" or "00" counts as filled. Indexes 1 to 11 are required for everyone; Children
   ''' also need an age, and Women need a cup letter and indexes 12 to 18. Any other body type needs
   ''' only 1 to 11.
   ''' </summary>
   Friend Function CheckForValidData() As Boolean
      ' The result starts True, so reaching Exit Function or End Function without a Return yields
      ' True.
      CheckForValidData = True

      ' Index 10 is tested before 9; the order does not change the result because each test
      ' returns False on its own.
      If txtMeasure(1).Text = "" Or txtMeasure(1).Text = "0" Then Return False
      If txtMeasure(2).Text = "" Or txtMeasure(2).Text = "0" Then Return False
      If txtMeasure(3).Text = "" Or txtMeasure(3).Text = "0" Then Return False
      If txtMeasure(4).Text = "" Or txtMeasure(4).Text = "0" Then Return False
      If txtMeasure(5).Text = "" Or txtMeasure(5).Text = "0" Then Return False
      If txtMeasure(6).Text = "" Or txtMeasure(6).Text = "0" Then Return False
      If txtMeasure(7).Text = "" Or txtMeasure(7).Text = "0" Then Return False
      If txtMeasure(8).Text = "" Or txtMeasure(8).Text = "0" Then Return False
      If txtMeasure(10).Text = "" Or txtMeasure(10).Text = "0" Then Return False
      If txtMeasure(9).Text = "" Or txtMeasure(9).Text = "0" Then Return False
      If txtMeasure(11).Text = "" Or txtMeasure(11).Text = "0" Then Return False

      If udtGlobal.BodyType = BodyTypes.Children Then
         ' Only the exact text "0" is rejected, so the age "0 mo" counts as a valid entry.
         If cmbAge.Text = "" Or cmbAge.Text = "0" Then Return False
         Exit Function
      ElseIf udtGlobal.BodyType = BodyTypes.Women Then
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
         End If
      Else
         CheckForValidData = True
      End If
   End Function

   ''' <summary>
   ''' True only when all seven bust-related Calc flags are True; the first False flag found returns
   ''' False. BustDepth and BustPoint are tested here as well as the five that SetCalcCheckBoxes
   ''' shows.
   ''' </summary>
   Friend Function CheckForCalcMeasures() As Boolean
      CheckForCalcMeasures = True
      If Calc.BraBustCir = False Then
         Return False
      ElseIf Calc.BraBustPt = False Then
         Return False
      ElseIf Calc.BustMound = False Then
         Return False
      ElseIf Calc.BustCurve = False Then
         Return False
      ElseIf Calc.BustDepth = False Then
         Return False
      ElseIf Calc.BustPoint = False Then
         Return False
      ElseIf Calc.BustRadius = False Then
         Return False
      Else
         CheckForCalcMeasures = True
      End If
   End Function

   ''' <summary>
   ''' Resets every entry control and udtMeas field to blank or zero, then loads the chart and shows
   ''' it. The reset must come before LoadMeasurementChart and SetMeasures, so any field the loaded
   ''' chart does not set shows as 0 rather than the previous chart's value. Afterwards the help
   ''' page and the chart summary page are regenerated and shown in the two browsers.
   ''' </summary>
   Friend Sub OpenMeasurementChart()
      Try
         ' udtMeas.ChartName is not cleared here, unlike in ClearChart, and the summary file name
         ' below is built from whatever name it holds after loading.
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
         picMeasPhoto(1).Image = Nothing
         picMeasPhoto(2).Image = Nothing
         picMeasPhoto(3).Image = Nothing
         frmMeasure.rtfNotes.Text = ""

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
         udtMeas.Units = GarmentChartsUnitsMeasure.Standard
         udtMeas.SeatedFigure = False

         Call LoadMeasurementChart()
         Call SetMeasures()
         giMeasIndex = 1
         ' If no help file was produced, the browser is sent to a blank page so it does not keep
         ' an earlier page.
         Call GenerateMeasuresHelpHTML()
         If File.Exists(gsMeasHelpHTML) Then
            frmMeasure.webMeasures.Navigate(gsMeasHelpHTML)
         Else
            frmMeasure.webMeasures.Navigate("about:blank")
         End If

         ' The summary path is gsSystemPath, then \Charts\, then the chart name, then _Chart.htm;
         ' a chart named Sample gives ...\Charts\Sample_Chart.htm. The browser navigates only if a
         ' file exists there after PrintMeasurementsHTML; otherwise the previous page stays.
         sHTMLName = gsSystemPath & "\Charts\" & udtMeas.ChartName & "_Chart.htm"
         Call PrintMeasurementsHTML(sHTMLName)
         If File.Exists(sHTMLName) Then
            frmMeasure.webChartSummary.Navigate(sHTMLName)
         End If
         ' Set only when every step above completes; an exception jumps to the handler and leaves
         ' the flag as it was.
         gbChartLoadedFlag = True 'new chart loaded

      Catch ex As Exception
         Dim StrProc As String
         StrProc = Reflection.MethodInfo.GetCurrentMethod.Name
         GeneralError(StrProc, ex)
      End Try
   End Sub
   ''' <summary>
   ''' Same reset as OpenMeasurementChart, plus udtMeas.ChartName and a blank help browser, but
   ''' nothing is loaded, so the form and udtMeas end empty. The summary browser and
   ''' gbChartLoadedFlag are left as they are.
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
         picMeasPhoto(1).Image = Nothing
         picMeasPhoto(2).Image = Nothing
         picMeasPhoto(3).Image = Nothing
         frmMeasure.webMeasures.Navigate("about:blank")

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
         udtMeas.Units = GarmentChartsUnitsMeasure.Standard
         udtMeas.SeatedFigure = False

      Catch ex As Exception
         Dim StrProc As String
         StrProc = Reflection.MethodInfo.GetCurrentMethod.Name
         GeneralError(StrProc, ex)
      End Try
   End Sub

   ''' <summary>
   ''' Builds the female chart from the wizard entries. The chest value and cup letter give an
   ''' underbust estimate. Each of the five bust values whose Calc flag is False is then derived
   ''' from the chest-minus-underbust difference and written back to its box; a True flag reads the
   ''' user's box instead. ShWrist, Bicep and BustDepth are not read here and keep their earlier
   ''' values.
   ''' </summary>
   Friend Sub CreateMeasurements()
      ' for creating female translation chart by the wizard process
      Try
         ' get measures from form to udt and set units to 1"
         udtMeas.ChestCir = CDbl(txtMeasure(1).Text) / udtGlobal.dUnits
         ' No box here is checked for blank; empty text makes CDbl throw, and the error goes to
         ' GeneralErrorNoDialog with udtMeas only partly filled.
         udtMeas.Cb = CDbl(txtMeasure(2).Text) / udtGlobal.dUnits
         udtMeas.BWidth = CDbl(txtMeasure(3).Text) / udtGlobal.dUnits
         udtMeas.BSlope = CDbl(txtMeasure(4).Text) / udtGlobal.dUnits
         udtMeas.NeckCir = CDbl(txtMeasure(5).Text) / udtGlobal.dUnits
         udtMeas.WaistCir = CDbl(txtMeasure(6).Text) / udtGlobal.dUnits
         udtMeas.HipCir = CDbl(txtMeasure(7).Text) / udtGlobal.dUnits
         udtMeas.CrotchLength = CDbl(txtMeasure(8).Text) / udtGlobal.dUnits
         udtMeas.Height = CDbl(txtMeasure(11).Text) / udtGlobal.dUnits
         ' The cup letter must be stored before the next line, because GetUnderbustMeasurement
         ' reads udtMeas.BraCupSize rather than a parameter.
         udtMeas.BraCupSize = Trim(cmbBraSize.Text)
         udtMeas.BustPoint = CDbl(txtMeasure(13).Text) / udtGlobal.dUnits
         ' Worked example in stored units: chest 36 and cup C give underbust 30, a difference of
         ' 6. An unmatched letter gives underbust 0, so the difference becomes the whole chest,
         ' and chest 36 would then give a bust mound of 19.
         udtMeas.UnderBust = GetUnderbustMeasurement(udtMeas.ChestCir)

         'calculate the measurements not entered
         If Calc.BraBustCir = False Then
            ' With chest 36 and difference 6: 36 + 1 + 6 × 0.125 = 37.75.
            udtMeas.BraBustCir = udtMeas.ChestCir + 1 + (udtMeas.ChestCir - udtMeas.UnderBust) * 0.125
            ' The computed value is scaled back by dUnits and passed through RoundQtr only for
            ' display; udtMeas keeps the unrounded figure.
            txtMeasure(14).Text = RoundQtr(udtMeas.BraBustCir * udtGlobal.dUnits)
         Else
            udtMeas.BraBustCir = CDbl(txtMeasure(14).Text) / udtGlobal.dUnits
         End If

         If Calc.BraBustPt = False Then
            ' A bust point of 8 gives 8 / 1.6 = 5; this value depends only on the bust point, not
            ' on the underbust.
            udtMeas.BraBustPt = udtMeas.BustPoint / 1.6
            txtMeasure(15).Text = RoundQtr(udtMeas.BraBustPt * udtGlobal.dUnits)
         Else
            udtMeas.BraBustPt = CDbl(txtMeasure(15).Text) / udtGlobal.dUnits
         End If

         If Calc.BustMound = False Then
            ' Difference 6 gives 10 + 6 × 0.25 = 11.5.
            udtMeas.BustMound = 10 + (udtMeas.ChestCir - udtMeas.UnderBust) * 0.25
            txtMeasure(16).Text = RoundQtr(udtMeas.BustMound * udtGlobal.dUnits)
         Else
            udtMeas.BustMound = CDbl(txtMeasure(16).Text) / udtGlobal.dUnits
         End If

         If Calc.BustCurve = False Then
            ' Difference 6 gives 14 + 6 × 0.25 = 15.5.
            udtMeas.BustCurve = 14 + (udtMeas.ChestCir - udtMeas.UnderBust) * 0.25
            txtMeasure(17).Text = RoundQtr(udtMeas.BustCurve * udtGlobal.dUnits)
         Else
            udtMeas.BustCurve = CDbl(txtMeasure(17).Text) / udtGlobal.dUnits
         End If

         If Calc.BustRadius = False Then
            ' Difference 6 gives 3.5 + 6 × 0.125 = 4.25.
            udtMeas.BustRadius = 3.5 + (udtMeas.ChestCir - udtMeas.UnderBust) * 0.125
            txtMeasure(18).Text = RoundQtr(udtMeas.BustRadius * udtGlobal.dUnits)
         Else
            udtMeas.BustRadius = CDbl(txtMeasure(18).Text) / udtGlobal.dUnits
         End If

         ' set the calculated checkbox flag off
         gbCalcMeasures = False

      Catch ex As Exception
         Dim strProc = System.Reflection.MethodBase.GetCurrentMethod.Name
         GeneralErrorNoDialog(strProc, ex)
      End Try
   End Sub

   ''' <summary>
   ''' Subtracts a whole number from the chest figure by cup letter, 3 for AA and one more for each
   ''' later letter up to 20 for Q, then applies CInt, which rounds halves to even: chest 36.5 with
   ''' cup B gives CInt(31.5) = 32. The letter comes from udtMeas.BraCupSize, not from a parameter.
   ''' Under the default binary comparison the match is exact and case-sensitive, so any other text,
   ''' blank included, falls through and the function returns 0.
   ''' </summary>
   Friend Function GetUnderbustMeasurement(ChestCir As Double) As Double

      Select Case udtMeas.BraCupSize
         Case "AA"
            Return CInt(ChestCir - 3)
         Case "A"
            Return CInt(ChestCir - 4)
         Case "B"
            Return CInt(ChestCir - 5)
         Case "C"
            Return CInt(ChestCir - 6)
         Case "D"
            Return CInt(ChestCir - 7)
         Case "E"
            Return CInt(ChestCir - 8)
         Case "F"
            Return CInt(ChestCir - 9)
         Case "G"
            Return CInt(ChestCir - 10)
         Case "H"
            Return CInt(ChestCir - 11)
         Case "I"
            Return CInt(ChestCir - 12)
         Case "J"
            Return CInt(ChestCir - 13)
         Case "K"
            Return CInt(ChestCir - 14)
         Case "L"
            Return CInt(ChestCir - 15)
         Case "M"
            Return CInt(ChestCir - 16)
         Case "N"
            Return CInt(ChestCir - 17)
         Case "O"
            Return CInt(ChestCir - 18)
         Case "P"
            Return CInt(ChestCir - 19)
         Case "Q"
            Return CInt(ChestCir - 20)
      End Select

   End Function

   ''' <summary>
   ''' Clears the list before adding, so repeated calls do not duplicate items. The 18 letters are
   ''' the same ones GetUnderbustMeasurement handles, and the stored cup letter is put back once the
   ''' list is rebuilt.
   ''' </summary>
   Friend Sub LoadBraSizeCombo()
      Try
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

         cmbBraSize.Text = udtMeas.BraCupSize

      Catch ex As Exception
         Dim strProc = System.Reflection.MethodBase.GetCurrentMethod.Name
         GeneralErrorNoDialog(strProc, ex)
      End Try
   End Sub

   ''' <summary>
   ''' Rebuilds the 22 age choices from scratch and then shows udtMeas.Age. The items are plain
   ''' text, matching the way GetMeasures stores Age as the combo text.
   ''' </summary>
   Friend Sub LoadAgeCombo()

      Try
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
         Dim strProc = System.Reflection.MethodBase.GetCurrentMethod.Name
         GeneralErrorNoDialog(strProc, ex)
      End Try
   End Sub
#End Region


#Region "Altereds Measures"

   ''' <summary>
   ''' Same conversion, rounding and blank-skipping as GetMeasures, but for the altered-measures
   ''' screen. It leaves ChartName, Age and SeatedFigure alone and reports errors through
   ''' GeneralErrorNoDialog.
   ''' </summary>
   Friend Sub GetAlterMeasures()

      Try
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

         If udtGlobal.BodyType = BodyTypes.Women Then
            If txtMeasure(12).Text <> "" Then udtMeas.BustDepth = Math.Round(CDbl(txtMeasure(12).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
            If txtMeasure(13).Text <> "" Then udtMeas.BustPoint = Math.Round(CDbl(txtMeasure(13).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
            udtMeas.BraCupSize = Trim(cmbBraSize.Text)
            If txtMeasure(14).Text <> "" Then udtMeas.BraBustCir = Math.Round(CDbl(txtMeasure(14).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
            If txtMeasure(15).Text <> "" Then udtMeas.BraBustPt = Math.Round(CDbl(txtMeasure(15).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
            If txtMeasure(16).Text <> "" Then udtMeas.BustMound = Math.Round(CDbl(txtMeasure(16).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
            If txtMeasure(17).Text <> "" Then udtMeas.BustCurve = Math.Round(CDbl(txtMeasure(17).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
            If txtMeasure(18).Text <> "" Then udtMeas.BustRadius = Math.Round(CDbl(txtMeasure(18).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
         End If

         udtMeas.DateEntered = frmMeasure.txtDate.Text
         udtMeas.Notes = Trim(frmMeasure.rtfNotes.Text)

      Catch ex As Exception
         Dim StrProc As String
         StrProc = Reflection.MethodInfo.GetCurrentMethod.Name
         GeneralErrorNoDialog(StrProc, ex)
      End Try

   End Sub
   ''' <summary>
   ''' Display side of GetAlterMeasures, with the same multiply-and-round as SetMeasures. It writes
   ''' no photos, notes, chart name, date, age or seated flag.
   ''' </summary>
   Friend Sub SetAlterMeasures()

      Try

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

         If udtGlobal.BodyType = BodyTypes.Women Then
            cmbBraSize.Text = udtMeas.BraCupSize
            txtMeasure(12).Text = Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(13).Text = Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(14).Text = Math.Round(udtMeas.BraBustCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(15).Text = Math.Round(udtMeas.BraBustPt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(17).Text = Math.Round(udtMeas.BustCurve * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(16).Text = Math.Round(udtMeas.BustMound * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtMeasure(18).Text = Math.Round(udtMeas.BustRadius * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
         End If

      Catch ex As Exception
         Dim StrProc As String
         StrProc = Reflection.MethodInfo.GetCurrentMethod.Name
         GeneralErrorNoDialog(StrProc, ex)
      End Try

   End Sub

   ''' <summary>
   ''' Reads the second box array txtBMeasure and cboBBraSize into udtMeas without rounding and
   ''' without skipping blanks. All 18 boxes are read whatever the body type, so every one, bust
   ''' boxes included, must hold a number; otherwise CDbl throws and the later fields keep their old
   ''' values.
   ''' </summary>
   Friend Sub GetAlterBaseMeasures()
      Try
         udtMeas.ChestCir = CDbl(txtBMeasure(1).Text) / udtGlobal.dUnits
         udtMeas.Cb = CDbl(txtBMeasure(2).Text) / udtGlobal.dUnits
         udtMeas.BWidth = CDbl(txtBMeasure(3).Text) / udtGlobal.dUnits
         udtMeas.BSlope = CDbl(txtBMeasure(4).Text) / udtGlobal.dUnits
         udtMeas.NeckCir = CDbl(txtBMeasure(5).Text) / udtGlobal.dUnits
         udtMeas.WaistCir = CDbl(txtBMeasure(6).Text) / udtGlobal.dUnits
         udtMeas.HipCir = CDbl(txtBMeasure(7).Text) / udtGlobal.dUnits
         udtMeas.CrotchLength = CDbl(txtBMeasure(8).Text) / udtGlobal.dUnits
         udtMeas.ShWrist = CDbl(txtBMeasure(9).Text) / udtGlobal.dUnits
         udtMeas.Bicep = CDbl(txtBMeasure(10).Text) / udtGlobal.dUnits
         udtMeas.Height = CDbl(txtBMeasure(11).Text) / udtGlobal.dUnits

         udtMeas.BustDepth = CDbl(txtBMeasure(12).Text) / udtGlobal.dUnits
         udtMeas.BustPoint = CDbl(txtBMeasure(13).Text) / udtGlobal.dUnits
         udtMeas.BraCupSize = Trim(cboBBraSize.Text)
         udtMeas.BraBustCir = CDbl(txtBMeasure(14).Text) / udtGlobal.dUnits
         udtMeas.BraBustPt = CDbl(txtBMeasure(15).Text) / udtGlobal.dUnits
         udtMeas.BustMound = CDbl(txtBMeasure(16).Text) / udtGlobal.dUnits
         udtMeas.BustCurve = CDbl(txtBMeasure(17).Text) / udtGlobal.dUnits
         udtMeas.BustRadius = CDbl(txtBMeasure(18).Text) / udtGlobal.dUnits

      Catch ex As Exception
         Dim StrProc As String
         StrProc = Reflection.MethodInfo.GetCurrentMethod.Name
         GeneralErrorNoDialog(StrProc, ex)
      End Try
   End Sub

   ''' <summary>
   ''' Writes udtMeas to the base boxes, rounded as in SetMeasures. The cup letter and bust boxes
   ''' are written only for Women, so for other types they keep whatever they showed, and
   ''' GetAlterBaseMeasures reads those values back.
   ''' </summary>
   Friend Sub SetAlterBaseMeasures()
      Try
         txtBMeasure(1).Text = Math.Round(udtMeas.ChestCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
         txtBMeasure(2).Text = Math.Round(udtMeas.Cb * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
         txtBMeasure(3).Text = Math.Round(udtMeas.BWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
         txtBMeasure(4).Text = Math.Round(udtMeas.BSlope * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
         txtBMeasure(5).Text = Math.Round(udtMeas.NeckCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
         txtBMeasure(6).Text = Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
         txtBMeasure(7).Text = Math.Round(udtMeas.HipCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
         txtBMeasure(8).Text = Math.Round(udtMeas.CrotchLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
         txtBMeasure(9).Text = Math.Round(udtMeas.ShWrist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
         txtBMeasure(10).Text = Math.Round(udtMeas.Bicep * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
         txtBMeasure(11).Text = Math.Round(udtMeas.Height * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

         If udtGlobal.BodyType = BodyTypes.Women Then
            cboBBraSize.Text = udtMeas.BraCupSize
            txtBMeasure(12).Text = Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtBMeasure(13).Text = Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtBMeasure(14).Text = Math.Round(udtMeas.BraBustCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtBMeasure(15).Text = Math.Round(udtMeas.BraBustPt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtBMeasure(17).Text = Math.Round(udtMeas.BustCurve * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtBMeasure(16).Text = Math.Round(udtMeas.BustMound * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            txtBMeasure(18).Text = Math.Round(udtMeas.BustRadius * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
         End If

      Catch ex As Exception
         Dim StrProc As String
         StrProc = Reflection.MethodInfo.GetCurrentMethod.Name
         GeneralErrorNoDialog(StrProc, ex)
      End Try
   End Sub
#End Region

#Region "Grid Metrics Measures"
   ''' <summary>
   ''' Like GetAlterBaseMeasures, but from the main txtMeasure boxes: no rounding, no blank
   ''' skipping, and bust fields read for every body type. Full precision is kept, so an entry of 91
   ''' with dUnits 2.5 stores 91 / 2.5 as Double division gives it.
   ''' </summary>
   Friend Sub GetGridMeasures()
      Try

         udtMeas.ChestCir = CDbl(txtMeasure(1).Text) / udtGlobal.dUnits
         udtMeas.Cb = CDbl(txtMeasure(2).Text) / udtGlobal.dUnits
         udtMeas.BWidth = CDbl(txtMeasure(3).Text) / udtGlobal.dUnits
         udtMeas.BSlope = CDbl(txtMeasure(4).Text) / udtGlobal.dUnits
         udtMeas.NeckCir = CDbl(txtMeasure(5).Text) / udtGlobal.dUnits
         udtMeas.WaistCir = CDbl(txtMeasure(6).Text) / udtGlobal.dUnits
         udtMeas.HipCir = CDbl(txtMeasure(7).Text) / udtGlobal.dUnits
         udtMeas.CrotchLength = CDbl(txtMeasure(8).Text) / udtGlobal.dUnits
         udtMeas.ShWrist = CDbl(txtMeasure(9).Text) / udtGlobal.dUnits
         udtMeas.Bicep = CDbl(txtMeasure(10).Text) / udtGlobal.dUnits
         udtMeas.Height = CDbl(txtMeasure(11).Text) / udtGlobal.dUnits

         udtMeas.BustDepth = CDbl(txtMeasure(12).Text) / udtGlobal.dUnits
         udtMeas.BustPoint = CDbl(txtMeasure(13).Text) / udtGlobal.dUnits
         udtMeas.BraCupSize = Trim(cmbBraSize.Text)
         udtMeas.BraBustCir = CDbl(txtMeasure(14).Text) / udtGlobal.dUnits
         udtMeas.BraBustPt = CDbl(txtMeasure(15).Text) / udtGlobal.dUnits
         udtMeas.BustMound = CDbl(txtMeasure(16).Text) / udtGlobal.dUnits
         udtMeas.BustCurve = CDbl(txtMeasure(17).Text) / udtGlobal.dUnits
         udtMeas.BustRadius = CDbl(txtMeasure(18).Text) / udtGlobal.dUnits

      Catch ex As Exception
         Dim StrProc As String
         StrProc = Reflection.MethodInfo.GetCurrentMethod.Name
         GeneralErrorNoDialog(StrProc, ex)
      End Try
   End Sub

   ''' <summary>
   ''' Unlike SetMeasures, the products are not rounded, so the boxes show the full Double text. The
   ''' cup letter and bust boxes are written for every body type.
   ''' </summary>
   Friend Sub SetGridMeasures()
      ' sets the values from udt to the measurement grid controls by multiplying the udtMeas value which is
      ' stored in 1" units part of the translation process in the global udtMeas variable but the global udtGlobal.dUnit variable with the designated
      ' units set and recorded in udtGlobal.Units as the correct value can be displayed depending on the unit.

      Try
         txtMeasure(1).Text = (udtMeas.ChestCir * udtGlobal.dUnits).ToString
         txtMeasure(2).Text = (udtMeas.Cb * udtGlobal.dUnits).ToString
         txtMeasure(3).Text = (udtMeas.BWidth * udtGlobal.dUnits).ToString
         txtMeasure(4).Text = (udtMeas.BSlope * udtGlobal.dUnits).ToString
         txtMeasure(5).Text = (udtMeas.NeckCir * udtGlobal.dUnits).ToString
         txtMeasure(6).Text = (udtMeas.WaistCir * udtGlobal.dUnits).ToString
         txtMeasure(7).Text = (udtMeas.HipCir * udtGlobal.dUnits).ToString
         txtMeasure(8).Text = (udtMeas.CrotchLength * udtGlobal.dUnits).ToString
         txtMeasure(9).Text = (udtMeas.ShWrist * udtGlobal.dUnits).ToString
         txtMeasure(10).Text = (udtMeas.Bicep * udtGlobal.dUnits).ToString
         txtMeasure(11).Text = (udtMeas.Height * udtGlobal.dUnits).ToString

         cmbBraSize.Text = udtMeas.BraCupSize
         txtMeasure(12).Text = (udtMeas.BustDepth * udtGlobal.dUnits).ToString
         txtMeasure(13).Text = (udtMeas.BustPoint * udtGlobal.dUnits).ToString
         txtMeasure(14).Text = (udtMeas.BraBustCir * udtGlobal.dUnits).ToString
         txtMeasure(15).Text = (udtMeas.BraBustPt * udtGlobal.dUnits).ToString
         txtMeasure(17).Text = (udtMeas.BustCurve * udtGlobal.dUnits).ToString
         txtMeasure(16).Text = (udtMeas.BustMound * udtGlobal.dUnits).ToString
         txtMeasure(18).Text = (udtMeas.BustRadius * udtGlobal.dUnits).ToString


      Catch ex As Exception
         Dim StrProc As String
         StrProc = Reflection.MethodInfo.GetCurrentMethod.Name
         GeneralErrorNoDialog(StrProc, ex)
      End Try
   End Sub

   ''' <summary>
   ''' Reads txtBMeasure and cboBBraSize into udtMeas line for line as GetAlterBaseMeasures does,
   ''' unrounded and with no blank check.
   ''' </summary>
   Friend Sub GetGridBaseMeasures()
      Try
         udtMeas.ChestCir = CDbl(txtBMeasure(1).Text) / udtGlobal.dUnits
         udtMeas.Cb = CDbl(txtBMeasure(2).Text) / udtGlobal.dUnits
         udtMeas.BWidth = CDbl(txtBMeasure(3).Text) / udtGlobal.dUnits
         udtMeas.BSlope = CDbl(txtBMeasure(4).Text) / udtGlobal.dUnits
         udtMeas.NeckCir = CDbl(txtBMeasure(5).Text) / udtGlobal.dUnits
         udtMeas.WaistCir = CDbl(txtBMeasure(6).Text) / udtGlobal.dUnits
         udtMeas.HipCir = CDbl(txtBMeasure(7).Text) / udtGlobal.dUnits
         udtMeas.CrotchLength = CDbl(txtBMeasure(8).Text) / udtGlobal.dUnits
         udtMeas.ShWrist = CDbl(txtBMeasure(9).Text) / udtGlobal.dUnits
         udtMeas.Bicep = CDbl(txtBMeasure(10).Text) / udtGlobal.dUnits
         udtMeas.Height = CDbl(txtBMeasure(11).Text) / udtGlobal.dUnits

         udtMeas.BustDepth = CDbl(txtBMeasure(12).Text) / udtGlobal.dUnits
         udtMeas.BustPoint = CDbl(txtBMeasure(13).Text) / udtGlobal.dUnits
         udtMeas.BraCupSize = Trim(cboBBraSize.Text)
         udtMeas.BraBustCir = CDbl(txtBMeasure(14).Text) / udtGlobal.dUnits
         udtMeas.BraBustPt = CDbl(txtBMeasure(15).Text) / udtGlobal.dUnits
         udtMeas.BustMound = CDbl(txtBMeasure(16).Text) / udtGlobal.dUnits
         udtMeas.BustCurve = CDbl(txtBMeasure(17).Text) / udtGlobal.dUnits
         udtMeas.BustRadius = CDbl(txtBMeasure(18).Text) / udtGlobal.dUnits

      Catch ex As Exception
         Dim StrProc As String
         StrProc = Reflection.MethodInfo.GetCurrentMethod.Name
         GeneralErrorNoDialog(StrProc, ex)
      End Try
   End Sub

   ''' <summary>
   ''' Base-box counterpart of SetGridMeasures: the products are unrounded, and the cup letter and
   ''' bust boxes are written for every body type, unlike SetAlterBaseMeasures.
   ''' </summary>
   Friend Sub SetGridBaseMeasures()
      Try
         txtBMeasure(1).Text = (udtMeas.ChestCir * udtGlobal.dUnits).ToString
         txtBMeasure(2).Text = (udtMeas.Cb * udtGlobal.dUnits).ToString
         txtBMeasure(3).Text = (udtMeas.BWidth * udtGlobal.dUnits).ToString
         txtBMeasure(4).Text = (udtMeas.BSlope * udtGlobal.dUnits).ToString
         txtBMeasure(5).Text = (udtMeas.NeckCir * udtGlobal.dUnits).ToString
         txtBMeasure(6).Text = (udtMeas.WaistCir * udtGlobal.dUnits).ToString
         txtBMeasure(7).Text = (udtMeas.HipCir * udtGlobal.dUnits).ToString
         txtBMeasure(8).Text = (udtMeas.CrotchLength * udtGlobal.dUnits).ToString
         txtBMeasure(9).Text = (udtMeas.ShWrist * udtGlobal.dUnits).ToString
         txtBMeasure(10).Text = (udtMeas.Bicep * udtGlobal.dUnits).ToString
         txtBMeasure(11).Text = (udtMeas.Height * udtGlobal.dUnits).ToString

         cboBBraSize.Text = udtMeas.BraCupSize
         txtBMeasure(12).Text = (udtMeas.BustDepth * udtGlobal.dUnits).ToString
         txtBMeasure(13).Text = (udtMeas.BustPoint * udtGlobal.dUnits).ToString
         txtBMeasure(14).Text = (udtMeas.BraBustCir * udtGlobal.dUnits).ToString
         txtBMeasure(15).Text = (udtMeas.BraBustPt * udtGlobal.dUnits).ToString
         txtBMeasure(17).Text = (udtMeas.BustCurve * udtGlobal.dUnits).ToString
         txtBMeasure(16).Text = (udtMeas.BustMound * udtGlobal.dUnits).ToString
         txtBMeasure(18).Text = (udtMeas.BustRadius * udtGlobal.dUnits).ToString

      Catch ex As Exception
         Dim StrProc As String
         StrProc = Reflection.MethodInfo.GetCurrentMethod.Name
         GeneralErrorNoDialog(StrProc, ex)
      End Try
   End Sub

#End Region

#Region "Base Measures"

   ''' <summary>
   ''' Fills cboBBraSize with the same 18 letters as LoadBraSizeCombo and restores the stored
   ''' letter. It has no Try block, so an exception here passes to the caller instead of going to
   ''' GeneralErrorNoDialog.
   ''' </summary>
   Friend Sub LoadBaseBraSizeCombo()

      cboBBraSize.Properties.Items.Clear()

      cboBBraSize.Properties.Items.Add("AA")
      cboBBraSize.Properties.Items.Add("A")
      cboBBraSize.Properties.Items.Add("B")
      cboBBraSize.Properties.Items.Add("C")
      cboBBraSize.Properties.Items.Add("D")
      cboBBraSize.Properties.Items.Add("E")
      cboBBraSize.Properties.Items.Add("F")
      cboBBraSize.Properties.Items.Add("G")
      cboBBraSize.Properties.Items.Add("H")
      cboBBraSize.Properties.Items.Add("I")
      cboBBraSize.Properties.Items.Add("J")
      cboBBraSize.Properties.Items.Add("K")
      cboBBraSize.Properties.Items.Add("L")
      cboBBraSize.Properties.Items.Add("M")
      cboBBraSize.Properties.Items.Add("N")
      cboBBraSize.Properties.Items.Add("O")
      cboBBraSize.Properties.Items.Add("P")
      cboBBraSize.Properties.Items.Add("Q")

      cboBBraSize.Text = udtMeas.BraCupSize

   End Sub

#End Region


End Module
