' Rebuilds the drop-down choice lists of the pattern setting combo boxes and pulls each stored
' setting back into a range that suits the current style. Each routine follows the same path. It
' picks a branch from the style codes in udtStyle, and sometimes from the style name in
' udtStyleText.UStyle. It then clears the combo's items, refills them according to the unit mode
' in udtGlobal.iUnits, corrects the matching udtSetting field if needed, and writes the combo's
' text. Stored settings keep one base unit, and the value shown is the setting times
' udtGlobal.dUnits, rounded. Many resets are skipped while gbLoadStyle is True, so values read in
' with a loaded style survive; routines with a Try pass any exception to GeneralError under their
' own name, taken by reflection.
Imports System.Reflection
Imports DevExpress.XtraEditors

Module modChangeSettings

    ''' <summary>
    ''' Fills cmbBNeckDepth for the back neckline in udtStyle.BNeckline and settles
    ''' udtSetting.BNeckDepth. The item list is chosen first by neckline code and then, for codes
    ''' not listed, by the style name.
    ''' </summary>
    Friend Sub ChangeBackNeckDepth()

        Dim dBNeckDepth As Double = 0

        Try
            Select Case udtStyle.BNeckline
                Case 1, 7, 8
                    cmbBNeckDepth.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            ' Steps of 0.125 are exact in binary, so the loop lands on 1.5 and
                            ' yields 17 items: -0.5, -0.375 ... 1.5.
                            For dBNeckDepth = -0.5 To 1.5 Step 0.125
                                cmbBNeckDepth.Properties.Items.Add(dBNeckDepth)
                            Next
                        Case 1
                            ' With no Step the increment is 1, which gives the six whole values -1
                            ' to 4.
                            For dBNeckDepth = -1 To 4
                                cmbBNeckDepth.Properties.Items.Add(dBNeckDepth)
                            Next
                    End Select
                    ' Only the top of the range is checked, so a depth below -0.5 is kept; while a
                    ' style is loading no reset is made.
                    If gbLoadStyle = False And udtSetting.BNeckDepth > 1.5 Then udtSetting.BNeckDepth = udtDefault.BNeckDepth
                Case 16
                    cmbBNeckDepth.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            For dBNeckDepth = 2 To 5 Step 0.125
                                cmbBNeckDepth.Properties.Items.Add(dBNeckDepth)
                            Next
                        Case 1
                            For dBNeckDepth = 5 To 10 Step 0.5
                                cmbBNeckDepth.Properties.Items.Add(dBNeckDepth)
                            Next
                    End Select
                    If gbLoadStyle = False And udtSetting.BNeckDepth > 5 Then udtSetting.BNeckDepth = 3
                ' Code 4 leaves the existing item list untouched; only the text at the end of the
                ' Try is refreshed.
                Case 4

                Case Else
                    cmbBNeckDepth.Properties.Items.Clear()
                    Select Case udtStyleText.UStyle
                        Case "Corset 5"
                            Select Case udtGlobal.iUnits
                                Case 0
                                    For dBNeckDepth = 2 To 5 Step 0.25
                                        cmbBNeckDepth.Properties.Items.Add(dBNeckDepth)
                                    Next
                                Case 1
                                    For dBNeckDepth = 5 To 10 Step 0.5
                                        cmbBNeckDepth.Properties.Items.Add(dBNeckDepth)
                                    Next
                            End Select
                        Case "Corset 3"
                            Select Case udtGlobal.iUnits
                                Case 0
                                    ' The upper bound is read once, when the loop starts. With
                                    ' udtMeas.Cb = 10 the list is 2, 2.5 ... 8 (13 items), and if
                                    ' Cb - 2 is below 2 the list stays empty.
                                    For dBNeckDepth = 2 To udtMeas.Cb - 2 Step 0.5
                                        cmbBNeckDepth.Properties.Items.Add(dBNeckDepth)
                                    Next
                                Case 1
                                    ' CInt rounds to the nearest whole number with halves going to
                                    ' even, so the last item may lie just above or just below the
                                    ' scaled bound.
                                    For dBNeckDepth = 5 To CInt((udtMeas.Cb - 2) * udtGlobal.dUnits)
                                        cmbBNeckDepth.Properties.Items.Add(dBNeckDepth)
                                    Next
                            End Select
                        Case Else
                            Select Case udtGlobal.iUnits
                                Case 0
                                    For dBNeckDepth = 1 To udtMeas.Cf + (udtSetting.HipDepth / 2) Step 0.5
                                        cmbBNeckDepth.Properties.Items.Add(dBNeckDepth)
                                    Next
                                Case 1
                                    For dBNeckDepth = 1 To CInt((udtMeas.Cf + (udtSetting.HipDepth / 2)) * udtGlobal.dUnits)
                                        cmbBNeckDepth.Properties.Items.Add(dBNeckDepth)
                                    Next
                            End Select
                            ' A depth under 2 becomes 5 even while a style loads. A depth of 2 or
                            ' more is kept only during loading, so outside loading this branch
                            ' always ends at 5.
                            If udtSetting.BNeckDepth < 2 Then
                                udtSetting.BNeckDepth = 5
                            Else
                                If gbLoadStyle = False Then udtSetting.BNeckDepth = 5
                            End If
                    End Select
            End Select
            ' Runs for every neckline code, including 4. The text is the stored depth scaled by
            ' dUnits and rounded to RoundUnits places, and it may be a value that is not in the
            ' list.
            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        Catch cEx As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, cEx)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the width and height choices for the collar band. Collar styles 16, 17 and 39 get
    ''' band-sized lists, and every other style gets the small popover lists. There is no Try here,
    ''' so an exception reaches the caller.
    ''' </summary>
    Friend Sub ChangeCollarBand()
        Dim iWidth As Integer

        Select Case udtStyle.CollarStyle
            Case 16, 17, 39
                ' CInt rounds to the nearest whole number with halves going to even. For example,
                ' back 4.2 + front 3.1 + 1 = 8.3 gives 8, which is both the smallest width offered
                ' and the lower limit of the check below.
                iWidth = CInt(gdBNeckLength + gdFNeckLength + 1)
                ' A width below the neck-based minimum or above 12 is replaced by 10, whether or
                ' not a style is loading.
                If udtSetting.CollarBandWidth < iWidth Or udtSetting.CollarBandWidth > 12 Then udtSetting.CollarBandWidth = 10
                ' Only a lower bound is applied to the height; 10 is the first item of the height
                ' list.
                If udtSetting.CollarBandHeight < 10 Then udtSetting.CollarBandHeight = 14
                'Collar Bands
                'Widths
                cmbCollarBandWidth.Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0
                        For i = iWidth To 12 Step 0.5
                            cmbCollarBandWidth.Properties.Items.Add(i)
                        Next
                        ' In unit mode 0 the stored width is shown as it is, without rounding.
                        cmbCollarBandWidth.Text = udtSetting.CollarBandWidth.ToString
                    Case 1
                        ' The scaled start is rounded to a whole number, then values climb by 1.25
                        ' up to 30, each rounded to one decimal before it is added.
                        For i = CInt(iWidth * udtGlobal.dUnits) To 30 Step 1.25
                            cmbCollarBandWidth.Properties.Items.Add(Math.Round(i, 1))
                        Next
                        cmbCollarBandWidth.Text = Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, 1).ToString
                End Select

                'Heights
                cmbCollarBandHeight.Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0
                        ' Thirteen heights: 10, 10.5 ... 16.
                        For i = 10 To 16 Step 0.5
                            cmbCollarBandHeight.Properties.Items.Add(i)
                        Next
                        cmbCollarBandHeight.Text = udtSetting.CollarBandHeight.ToString
                    Case 1
                        For i = 25 To 40 Step 1.25
                            cmbCollarBandHeight.Properties.Items.Add(Math.Round(i, 1))
                        Next
                        cmbCollarBandHeight.Text = Math.Round(udtSetting.CollarBandHeight * udtGlobal.dUnits, 1).ToString
                End Select
            Case Else
                ' Popover limits: a width above 2 drops to 1 and a height above 1 drops to 0.5,
                ' while values below the list minimum are kept.
                If udtSetting.CollarBandWidth > 2 Then
                    udtSetting.CollarBandWidth = 1
                End If
                If udtSetting.CollarBandHeight > 1 Then
                    udtSetting.CollarBandHeight = 0.5
                End If
                'Popovers
                'Widths
                cmbCollarBandWidth.Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0
                        For i = 0.5 To 2 Step 0.125
                            cmbCollarBandWidth.Properties.Items.Add(i)
                        Next
                        cmbCollarBandWidth.Text = udtSetting.CollarBandWidth.ToString
                    Case 1
                        ' Four items: 1.25, 2.5, 3.75 and 5.
                        For i = 1.25 To 5 Step 1.25
                            cmbCollarBandWidth.Properties.Items.Add(Math.Round(i, 1))
                        Next
                        cmbCollarBandWidth.Text = Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, 1).ToString
                End Select

                'Heights
                cmbCollarBandHeight.Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0
                        ' Nine heights from 0 to 1 in eighths.
                        For i = 0 To 1 Step 0.125
                            cmbCollarBandHeight.Properties.Items.Add(i)
                        Next
                        cmbCollarBandHeight.Text = udtSetting.CollarBandHeight.ToString
                    Case 1
                        For i = 0 To 2.5 Step 0.5
                            cmbCollarBandHeight.Properties.Items.Add(Math.Round(i, 1))
                        Next
                        cmbCollarBandHeight.Text = Math.Round(udtSetting.CollarBandHeight * udtGlobal.dUnits, 1).ToString
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Fills cmbCollar and sets udtSetting.CollarWidth, deciding first on front neckline code 15
    ''' and then on the collar style.
    ''' </summary>
    Friend Sub ChangeCollarWidth()

        Dim dCollar As Double = 0

        Try
            Select Case udtStyle.FNeckline
                Case 15
                    cmbCollar.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            For dCollar = 1 To 2 Step 0.5
                                cmbCollar.Properties.Items.Add(dCollar)
                            Next
                            ' For neckline 15 the width is forced to 1 on every call, even while a
                            ' style loads, and the text is written as a fixed string rather than
                            ' taken from the setting.
                            cmbCollar.Text = "1"
                            udtSetting.CollarWidth = 1
                        Case 1
                            ' A step of 1.25 offers 2.5, 3.75 and 5.
                            For dCollar = 2.5 To 5 Step 1.25
                                cmbCollar.Properties.Items.Add(Math.Round(dCollar, 1))
                            Next
                            cmbCollar.Text = "2.5"
                            ' The stored width is also 1 here; only the text shown differs from
                            ' unit mode 0.
                            udtSetting.CollarWidth = 1
                    End Select
                Case Else
                    cmbCollar.Properties.Items.Clear()
                    Select Case udtStyle.CollarStyle
                        Case 19, 20
                            ' Both ends are checked, and anything outside 4 to 12 becomes 6
                            ' regardless of gbLoadStyle.
                            If udtSetting.CollarWidth < 4 Or udtSetting.CollarWidth > 12 Then
                                udtSetting.CollarWidth = 6
                            End If
                            Select Case udtGlobal.iUnits
                                Case 0
                                    ' 17 items from 4 to 12 in halves; the mode 1 list below also
                                    ' has 17 items, from 10 to 30 in steps of 1.25.
                                    For dCollar = 4 To 12 Step 0.5
                                        cmbCollar.Properties.Items.Add(dCollar)
                                    Next
                                    cmbCollar.Text = udtSetting.CollarWidth.ToString
                                Case 1
                                    For dCollar = 10 To 30 Step 1.25
                                        cmbCollar.Properties.Items.Add(Math.Round(dCollar, 1))
                                    Next
                                    cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, 1).ToString
                            End Select
                        Case Else

                            ' Only the upper limit is checked; widths up to 6, the top of the list,
                            ' are kept.
                            If udtSetting.CollarWidth > 6 Then udtSetting.CollarWidth = 2

                            Select Case udtGlobal.iUnits
                                Case 0
                                    ' 45 items from 0.5 to 6 in eighths.
                                    For dCollar = 0.5 To 6 Step 0.125
                                        cmbCollar.Properties.Items.Add(dCollar)
                                    Next
                                    cmbCollar.Text = udtSetting.CollarWidth.ToString
                                Case 1
                                    ' Twelve items: 1.25, 2.5 ... 15.
                                    For dCollar = 1.25 To 15 Step 1.25
                                        cmbCollar.Properties.Items.Add(Math.Round(dCollar, 1))
                                    Next
                                    cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, 1).ToString
                            End Select
                    End Select
            End Select
        Catch cEx As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, cEx)
        End Try
    End Sub

    ''' <summary>
    ''' Fills cmbFNeckDepth for the front neckline in udtStyle.FNeckline and settles
    ''' udtSetting.FNeckDepth.
    ''' </summary>
    Friend Sub ChangeFrontNeckDepth()

        Dim dFNeckDepth As Double = 0
        Dim dArmpitDepth As Double = 0

        Try
            ' ResetNeckShape runs for every neckline except 8, 9 and 24, and it runs before the
            ' list and the depth are touched.
            Select Case udtStyle.FNeckline
                Case 8, 9, 24
                Case Else
                    ResetNeckShape()
            End Select
            Select Case udtStyle.FNeckline
                Case 25, 26
                    cmbFNeckDepth.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            ' 25 items from 1 to 4 in eighths; the mode 1 list has 16 items, from
                            ' 2.5 to 10 in halves.
                            For dFNeckDepth = 1 To 4 Step 0.125
                                cmbFNeckDepth.Properties.Items.Add(dFNeckDepth)
                            Next
                        Case 1
                            For dFNeckDepth = 2.5 To 10 Step 0.5
                                cmbFNeckDepth.Properties.Items.Add(dFNeckDepth)
                            Next
                    End Select
                    ' Only the upper bound is checked, and the check is skipped while loading; a
                    ' depth over 4 drops to 1.
                    If gbLoadStyle = False And udtSetting.FNeckDepth > 4 Then udtSetting.FNeckDepth = 1
                Case 1, 15, 30, 32
                    cmbFNeckDepth.Properties.Items.Clear()
                    Select Case udtStyleText.UStyle
                        Case "Strapless", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 6", "Bustier"
                            Select Case udtGlobal.iUnits
                                Case 0
                                    For dFNeckDepth = 1 To 8 Step 0.25
                                        cmbFNeckDepth.Properties.Items.Add(dFNeckDepth)
                                    Next
                                Case 1
                                    ' Starting at 2.5 with a step of 1 gives 2.5, 3.5 ... 19.5 (18
                                    ' items), so 20 itself is never reached.
                                    For dFNeckDepth = 2.5 To 20 Step 1
                                        cmbFNeckDepth.Properties.Items.Add(dFNeckDepth)
                                    Next
                            End Select
                            ' These styles allow depths up to 8; above that, and outside loading,
                            ' the depth becomes 5.
                            If gbLoadStyle = False And udtSetting.FNeckDepth > 8 Then udtSetting.FNeckDepth = 5
                        Case Else
                            Select Case udtGlobal.iUnits
                                Case 0
                                    For dFNeckDepth = -0.5 To 2 Step 0.125
                                        cmbFNeckDepth.Properties.Items.Add(dFNeckDepth)
                                    Next
                                Case 1
                                    For dFNeckDepth = -1 To 5 Step 1
                                        cmbFNeckDepth.Properties.Items.Add(dFNeckDepth)
                                    Next
                            End Select
                            ' For the other styles a depth above 2 is replaced by the default
                            ' unless a style is loading.
                            If gbLoadStyle = False And udtSetting.FNeckDepth > 2 Then udtSetting.FNeckDepth = udtDefault.FNeckDepth
                    End Select
                ' Codes 6 and 16 keep the current list and setting; only the text is refreshed
                ' below.
                Case 6, 16
                Case 18
                    cmbFNeckDepth.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            For dFNeckDepth = 0 To 1 Step 0.125
                                cmbFNeckDepth.Properties.Items.Add(dFNeckDepth)
                            Next
                        Case 1
                            For dFNeckDepth = 0 To 2.5 Step 0.5
                                cmbFNeckDepth.Properties.Items.Add(dFNeckDepth)
                            Next
                    End Select
                    ' A depth above 1 becomes 0 outside loading. The lists run from 0 to 1 in
                    ' eighths (9 items) or from 0 to 2.5 in halves (6 items).
                    If gbLoadStyle = False And udtSetting.FNeckDepth > 1 Then udtSetting.FNeckDepth = 0
                Case Else
                    cmbFNeckDepth.Properties.Items.Clear()
                    Select Case udtStyleText.UStyle
                        Case "Corset 5"
                            Select Case udtGlobal.iUnits
                                Case 0
                                    For dFNeckDepth = 1 To 8 Step 0.25
                                        cmbFNeckDepth.Properties.Items.Add(dFNeckDepth)
                                    Next
                                Case 1
                                    For dFNeckDepth = 2.5 To 20 Step 1
                                        cmbFNeckDepth.Properties.Items.Add(dFNeckDepth)
                                    Next
                            End Select
                            ' Uses the same lists as the strapless group above, but the fallback
                            ' depth is 4, not 5.
                            If gbLoadStyle = False And udtSetting.FNeckDepth > 8 Then udtSetting.FNeckDepth = 4
                        Case "Sundress"
                            ' There is no unit branch here, so the same whole-number list, from 0
                            ' to the rounded scaled 3, is used in either mode.
                            For dFNeckDepth = 0 To CInt(3 * udtGlobal.dUnits)
                                cmbFNeckDepth.Properties.Items.Add(dFNeckDepth)
                            Next
                            ' A depth under 3 is only rounded in place; 3 or more becomes 0 unless
                            ' a style is loading.
                            If udtSetting.FNeckDepth < 3 Then
                                udtSetting.FNeckDepth = Math.Round(udtSetting.FNeckDepth, udtGlobal.RoundUnits)
                            Else
                                If gbLoadStyle = False Then udtSetting.FNeckDepth = 0
                            End If
                        Case Else
                            ' Whole-number items run from 1 up to udtMeas.Cf plus half the hip
                            ' depth, scaled and rounded, in either unit mode.
                            For dFNeckDepth = 1 To CInt((udtMeas.Cf + (udtSetting.HipDepth / 2)) * udtGlobal.dUnits)
                                cmbFNeckDepth.Properties.Items.Add(dFNeckDepth)
                            Next
                            ' The depth is kept only when it lies strictly between 2 and half of
                            ' udtMeas.Cf. With Cf = 14 a depth of 6 is rounded and kept, while 8
                            ' or 1.5 becomes 5 outside loading.
                            If udtSetting.FNeckDepth > 2 And udtSetting.FNeckDepth < udtMeas.Cf / 2 Then
                                udtSetting.FNeckDepth = Math.Round(udtSetting.FNeckDepth, udtGlobal.RoundUnits)
                            Else
                                If gbLoadStyle = False Then udtSetting.FNeckDepth = 5
                            End If
                    End Select
            End Select
            ' Shared by all branches, including codes 6 and 16, which left the list as it was.
            cmbFNeckDepth.Text = Math.Round((udtSetting.FNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
        Catch cEx As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, cEx)
        End Try
    End Sub

    ''' <summary>
    ''' Fills cmbSleeveHemCir. Seam codes 4 and 5, and sleeve styles 9, 14, 18, 30, 31 and 35, get
    ''' the same fixed lists and the same 4 to 10 clamp on udtSetting.SleeveHemCir; other styles get
    ''' a list that grows with the bicep.
    ''' </summary>
    Friend Sub ChangeSleeveHemCircumference()

        Dim dValue As Double

        Try
            Select Case udtStyle.SleeveSeam
                Case 4, 5
                    cmbSleeveHemCir.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            ' The list runs from 4 to 10, and a stored value outside that range is
                            ' reset to 8.
                            For dValue = 4 To 10 Step 0.25
                                cmbSleeveHemCir.Properties.Items.Add(dValue)
                            Next
                            If udtSetting.SleeveHemCir < 4 Or udtSetting.SleeveHemCir > 10 Then
                                udtSetting.SleeveHemCir = 8
                            End If
                            cmbSleeveHemCir.Text = udtSetting.SleeveHemCir.ToString
                        Case 1
                            ' 31 items from 10 to 25 in halves. The check below still tests the
                            ' stored base-unit value against 4 to 10, not the value shown.
                            For dValue = 10 To 25 Step 0.5
                                cmbSleeveHemCir.Properties.Items.Add(Math.Round(dValue, 1))
                            Next
                            If udtSetting.SleeveHemCir < 4 Or udtSetting.SleeveHemCir > 10 Then
                                udtSetting.SleeveHemCir = 8
                            End If
                            cmbSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, 1).ToString
                    End Select
                Case Else
                    Select Case udtStyle.SleeveStyle
                        Case 9, 14, 18, 30, 31, 35
                            cmbSleeveHemCir.Properties.Items.Clear()
                            Select Case udtGlobal.iUnits
                                Case 0
                                    For dValue = 4 To 10 Step 0.25
                                        cmbSleeveHemCir.Properties.Items.Add(dValue)
                                    Next
                                    If udtSetting.SleeveHemCir < 4 Or udtSetting.SleeveHemCir > 10 Then
                                        udtSetting.SleeveHemCir = 8
                                    End If
                                    cmbSleeveHemCir.Text = udtSetting.SleeveHemCir.ToString
                                Case 1
                                    For dValue = 10 To 25 Step 0.5
                                        cmbSleeveHemCir.Properties.Items.Add(Math.Round(dValue, 1))
                                    Next
                                    If udtSetting.SleeveHemCir < 4 Or udtSetting.SleeveHemCir > 10 Then
                                        udtSetting.SleeveHemCir = 8
                                    End If
                                    cmbSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, 1).ToString
                            End Select
                        Case Else
                            cmbSleeveHemCir.Properties.Items.Clear()
                            Select Case udtGlobal.iUnits
                                Case 0
                                    ' The top is the rounded bicep plus 5, so with udtMeas.Bicep =
                                    ' 11 the list is 4, 4.5 ... 16 (25 items). This branch does
                                    ' not correct the stored setting.
                                    For dValue = 4 To Math.Round(udtMeas.Bicep + 5, udtGlobal.RoundUnits) Step 0.5
                                        cmbSleeveHemCir.Properties.Items.Add(dValue)
                                    Next
                                    cmbSleeveHemCir.Text = udtSetting.SleeveHemCir.ToString
                                Case 1
                                    ' Both bounds are scaled and rounded before stepping by 1.25,
                                    ' and each item is rounded to one decimal.
                                    For dValue = Math.Round(4 * udtGlobal.dUnits, udtGlobal.RoundUnits) To Math.Round((udtMeas.Bicep + 5) * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.25
                                        cmbSleeveHemCir.Properties.Items.Add(Math.Round(dValue, 1))
                                    Next
                                    cmbSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, 1).ToString
                            End Select
                    End Select
            End Select
        Catch cEx As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, cEx)
        End Try
    End Sub

    ''' <summary>
    ''' Fills cmbSleeveLength. Sleeve style 37 gets a short range tied to gdShWrist, and every other
    ''' style gets a range from 2 up to gdShWrist + 5.
    ''' </summary>
    Friend Sub ChangeSleeveLength()

        Dim dSleeveLen As Double = 0

        Try
            Select Case udtStyle.SleeveStyle
                Case 37
                    cmbSleeveLength.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            ' CInt rounds both bounds with halves going to even. With gdShWrist =
                            ' 23.5 they become 16 (from 15.5) and 20 (from 20.5), giving 16, 16.5
                            ' ... 20 (9 items).
                            For dSleeveLen = CInt(gdShWrist - 8) To CInt(gdShWrist - 3) Step 0.5
                                cmbSleeveLength.Properties.Items.Add(dSleeveLen)
                            Next
                            ' A short length changes only what is shown: udtDefault.SleeveWristLen
                            ' goes into the text, but udtSetting.SleeveLength itself is left as it
                            ' was.
                            If udtSetting.SleeveLength < CInt(gdShWrist - 8) Then
                                cmbSleeveLength.Text = udtDefault.SleeveWristLen.ToString
                            Else
                                cmbSleeveLength.Text = udtSetting.SleeveLength.ToString
                            End If
                        Case 1
                            ' The centimetre list starts from gdShWrist - 8, the same bound the
                            ' check below tests the inch setting against.
                            For dSleeveLen = Math.Round(((gdShWrist - 8) * udtGlobal.dUnits), udtGlobal.RoundUnits) To Math.Round(((gdShWrist - 3) * udtGlobal.dUnits), udtGlobal.RoundUnits) Step 1.25
                                cmbSleeveLength.Properties.Items.Add(Math.Round(dSleeveLen, 1))
                            Next
                            If udtSetting.SleeveLength < CInt(gdShWrist - 8) Then
                                cmbSleeveLength.Text = Math.Round(udtDefault.SleeveWristLen * udtGlobal.dUnits, 1).ToString
                            Else
                                cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, 1).ToString
                            End If
                    End Select
                Case Else
                    cmbSleeveLength.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            ' This branch makes no range check, so the stored length is shown even
                            ' when it falls outside the list.
                            For dSleeveLen = 2 To CInt(gdShWrist + 5) Step 0.5
                                cmbSleeveLength.Properties.Items.Add(dSleeveLen)
                            Next
                            cmbSleeveLength.Text = udtSetting.SleeveLength.ToString
                        Case 1
                            For dSleeveLen = 5 To Math.Round(((gdShWrist + 5) * udtGlobal.dUnits), udtGlobal.RoundUnits) Step 1.25
                                cmbSleeveLength.Properties.Items.Add(Math.Round(dSleeveLen, 1))
                            Next
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, 1).ToString
                    End Select
            End Select

        Catch cEx As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, cEx)
        End Try
    End Sub

    ''' <summary>
    ''' Fills cmbNotchDepth from the front neck depth and caps udtSetting.NotchDepth. It has no Try,
    ''' and it tests the unit mode against the eUnits members rather than plain numbers.
    ''' </summary>
    Friend Sub ChangeNotchDepth()

        Dim dMax As Double = 0
        Dim dMin As Double = 0

        ' With udtMeas.Cf = 14, a neck depth of 9 gives dMax = 7 and a depth of 6 gives dMax = 2,
        ' while a depth of 4 or less gives dMax at or below 0.
        If udtSetting.FNeckDepth > udtMeas.Cf / 2 Then
            dMax = udtMeas.Cf / 2
        Else
            dMax = udtSetting.FNeckDepth - 4
        End If

        cmbNotchDepth.Properties.Items.Clear()
        Select Case udtGlobal.iUnits
            Case eUnits.eInches
                dMin = 1
                ' Adding 0.25 is exact in binary, so the loop reaches dMax exactly when it is a
                ' multiple of 0.25. dMax = 2 gives 1, 1.25 ... 2 (5 items), and a dMax below 1
                ' leaves the list empty.
                Do While dMin <= dMax
                    cmbNotchDepth.Properties.Items.Add(dMin)
                    dMin += 0.25
                Loop
            Case eUnits.eCentimeters
                dMin = 2.5
                ' The bound is the scaled, rounded dMax, evaluated again on each pass; the list
                ' starts at 2.5 and grows in quarters.
                Do While dMin <= Math.Round(dMax * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    cmbNotchDepth.Properties.Items.Add(dMin)
                    dMin += 0.25
                Loop
        End Select

        ' The cap compares against the base-unit dMax in either mode, so with dMax = 0 any
        ' positive notch depth becomes 1.
        If udtSetting.NotchDepth > dMax Then
            udtSetting.NotchDepth = 1
        End If

        cmbNotchDepth.Text = Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

    End Sub

End Module
