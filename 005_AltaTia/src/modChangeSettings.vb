' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports DevExpress.XtraEditors

Partial Module modChangeSettings

    Friend Sub ChangeFrontYokeDepth()

        cmbFYokeDepth.Properties.Items.Clear()

        ' Curved yokes run up to Cf. Every other seam uses a fixed 2 to 5 inches or 2.5 to 12.5
        ' centimetres.
        Select Case udtStyle.YokeSeam
            Case eYoke.eCurved
                Select Case udtGlobal.iUnits
                    Case eUnits.eInches
                        For dAll As Double = 2 To udtMeas.Cf Step 0.5
                            cmbFYokeDepth.Properties.Items.Add(dAll)
                        Next
                    Case eUnits.eCentimeters
                        For dAll As Double = 2.5 To Math.Round(udtMeas.Cf * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.25
                            cmbFYokeDepth.Properties.Items.Add(Math.Round(dAll, 1))
                        Next
                End Select
            Case Else
                Select Case udtGlobal.iUnits
                    Case eUnits.eInches
                        Dim dMax As Double = 5
                        Dim dNotchMin As Double = 2
                        Do While dNotchMin <= dMax
                            cmbFYokeDepth.Properties.Items.Add(dNotchMin)
                            dNotchMin += 0.5
                        Loop
                    Case eUnits.eCentimeters
                        Dim dMax As Double = 12.5
                        Dim dNotchMin As Double = 2.5
                        Do While dNotchMin <= dMax
                            cmbFYokeDepth.Properties.Items.Add(Math.Round(dNotchMin, 1))
                            dNotchMin += 1.25
                        Loop
                End Select
        End Select
        ' FYokeDepth is never reset here, so the text can show a value outside the list.
        cmbFYokeDepth.Text = Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

    End Sub

    ''' <summary>
    ''' Call this after FNeckDepth is settled, because the notch limit is read from it. There is no
    ''' Try block, so errors reach the caller.
    ''' </summary>
    Friend Sub ChangeNotchDepth()

        Dim dMax As Double = 0
        Dim dMin As Double = 0

        ' The notch limit is half of Cf for deep necks, otherwise 4 less than the neck depth.
        ' Example with Cf 14: depth 9 gives 7, depth 6 gives 2, and depth 4.5 gives 0.5, which
        ' leaves the list empty because it starts at 1.
        If udtSetting.FNeckDepth > udtMeas.Cf / 2 Then
            dMax = udtMeas.Cf / 2
        Else
            dMax = udtSetting.FNeckDepth - 4
        End If

        cmbNotchDepth.Properties.Items.Clear()
        Select Case udtGlobal.iUnits
            Case eUnits.eInches
                dMin = 1
                Do While dMin <= dMax
                    cmbNotchDepth.Properties.Items.Add(dMin)
                    dMin += 0.25
                Loop
            Case eUnits.eCentimeters
                dMin = 2.5
                Do While dMin <= Math.Round(dMax * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    cmbNotchDepth.Properties.Items.Add(dMin)
                    dMin += 0.25
                Loop
        End Select

        If udtSetting.NotchDepth > dMax Then
            udtSetting.NotchDepth = 1
        End If

        cmbNotchDepth.Text = Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

    End Sub

    ''' <summary>
    ''' Refills the front neck depth list for udtStyle.FNeckline and the upper style text, and
    ''' resets a depth that falls outside it.
    ''' </summary>
    Friend Sub ChangeFrontNeckDepth()

        Dim dMin As Double = 0
        Dim dMax As Double = 0

        Try
            ' Every neckline except Round, Scoop and Cowl resets the neck shape before its depth
            ' list is built.
            Select Case udtStyle.FNeckline
                Case eNeckline.eRound, eNeckline.eScoop, eNeckline.eCowl
                Case Else
                    AllFormSettings.ResetNeckShape()
            End Select

            Select Case udtStyle.FNeckline
                Case eNeckline.eU, eNeckline.eKeyhole
                    cmbFNeckDepth.Properties.Items.Clear()

                    Select Case udtGlobal.iUnits
                        Case eUnits.eInches
                            dMin = 1
                            Do While dMin <= 4
                                cmbFNeckDepth.Properties.Items.Add(dMin)
                                dMin += 0.125
                            Loop
                        Case eUnits.eCentimeters
                            dMin = 2.5
                            Do While dMin <= 10
                                cmbFNeckDepth.Properties.Items.Add(dMin)
                                dMin += 0.5
                            Loop
                    End Select
                    ' Depth resets guarded by gbLoadStyle are skipped while a style loads, so a
                    ' loaded depth outside the list is kept as it is.
                    If gbLoadStyle = False And udtSetting.FNeckDepth > 4 Then
                        udtSetting.FNeckDepth = 1
                    End If

                Case eNeckline.eStraight, eNeckline.eV, eNeckline.eDeepV, eNeckline.eFlowerNB

                    cmbFNeckDepth.Properties.Items.Clear()

                    Select Case udtStyleText.UStyle
                        Case "Strapless", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 6", "Bustier"
                            Select Case udtGlobal.iUnits
                                Case eUnits.eInches
                                    dMin = 1
                                    Do While dMin <= 8
                                        cmbFNeckDepth.Properties.Items.Add(dMin)
                                        dMin += 0.25
                                    Loop
                                Case eUnits.eCentimeters
                                    dMin = 2.5
                                    Do While dMin <= 20
                                        cmbFNeckDepth.Properties.Items.Add(dMin)
                                        dMin += 1
                                    Loop
                            End Select
                            If gbLoadStyle = False And udtSetting.FNeckDepth > 8 Then
                                udtSetting.FNeckDepth = 5
                            End If
                        Case Else
                            Select Case udtGlobal.iUnits
                                Case eUnits.eInches
                                    ' This list starts below zero: -0.5 to 2 in steps of 0.125,
                                    ' which is 21 entries.
                                    dMin = -0.5
                                    Do While dMin <= 2
                                        cmbFNeckDepth.Properties.Items.Add(dMin)
                                        dMin += 0.125
                                    Loop
                                Case eUnits.eCentimeters
                                    dMin = -1
                                    Do While dMin <= 5
                                        cmbFNeckDepth.Properties.Items.Add(dMin)
                                        dMin += 1
                                    Loop
                            End Select
                            If gbLoadStyle = False And udtSetting.FNeckDepth > 2 Then
                                udtSetting.FNeckDepth = udtDefault.FNeckDepth
                            End If
                    End Select
                Case eNeckline.eJewel
                    cmbFNeckDepth.Properties.Items.Clear()

                    Select Case udtGlobal.iUnits
                        Case eUnits.eInches
                            cmbFNeckDepth.Properties.Items.Clear()
                            dMin = 0
                            Do While dMin <= 1
                                cmbFNeckDepth.Properties.Items.Add(dMin)
                                dMin += 0.125
                            Loop
                        Case eUnits.eCentimeters
                            cmbFNeckDepth.Properties.Items.Clear()
                            dMin = 0
                            Do While dMin <= 2.5
                                cmbFNeckDepth.Properties.Items.Add(dMin)
                                dMin += 0.5
                            Loop
                    End Select

                    If gbLoadStyle = False And udtSetting.FNeckDepth > 1 Then
                        udtSetting.FNeckDepth = 0
                    End If
                Case eNeckline.eBateau, eNeckline.eBoatNeck
                    cmbFNeckDepth.Properties.Items.Clear()

                    ' Bateau depth is reset whenever it is out of range, even while a style loads.
                    ' If dMax is under 4, the list below comes out empty.
                    Select Case udtStyle.ULength

                        Case eULength.eTrouserLength

                            dMax = udtMeas.Cf - 1
                            If udtSetting.FNeckDepth < 4 Or udtSetting.FNeckDepth > dMax Then
                                udtSetting.FNeckDepth = dMax - 1
                            End If

                        Case eULength.ePantyhoseLength, eULength.eKneeLength

                            ' dMax here is Cf less the raised waistline, so the value chosen in
                            ' ChangeRaiseWaistline moves this limit.
                            dMax = udtMeas.Cf - udtSetting.RaiseWaist

                            If udtSetting.FNeckDepth < 4 Or udtSetting.FNeckDepth > dMax Then
                                udtSetting.FNeckDepth = dMax - 1
                            End If

                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Peplum", "Cropped", "Crop Top"
                                    dMax = udtMeas.Cf - 1

                                    If udtSetting.FNeckDepth < 4 Or udtSetting.FNeckDepth > dMax Then
                                        udtSetting.FNeckDepth = dMax - 1
                                    End If
                                Case Else
                                    ' Example: Cf 15 and HipDepth 8 give dMax 19, and an
                                    ' out-of-range depth becomes Cf, 15.
                                    dMax = udtMeas.Cf + udtSetting.HipDepth / 2
                                    If udtSetting.FNeckDepth < 4 Or udtSetting.FNeckDepth > dMax Then
                                        udtSetting.FNeckDepth = udtMeas.Cf
                                    End If
                            End Select
                    End Select
                    Select Case udtGlobal.iUnits
                        Case eUnits.eInches
                            Dim dAll As Double = dMax
                            For dMin = 4 To dAll Step 0.5
                                cmbFNeckDepth.Properties.Items.Add(dMin)
                            Next
                        Case eUnits.eCentimeters
                            Dim dAll As Double = CInt(dMax * udtGlobal.dUnits)
                            ' Centimetre entries start at 4 raw units and step by 1 up to dMax
                            ' converted and rounded.
                            For dMin = 4 To dAll
                                cmbFNeckDepth.Properties.Items.Add(dMin)
                            Next
                    End Select
                ' Halter and Bow Tie neither clear nor refill the list, so it keeps the items of
                ' the previous neckline. The text is still set from FNeckDepth below.
                Case eNeckline.eHalterNeck, eNeckline.eBowTie
                Case Else
                    cmbFNeckDepth.Properties.Items.Clear()
                    Select Case udtStyleText.UStyle
                        Case "Corset 5"
                            Select Case udtGlobal.iUnits
                                Case eUnits.eInches
                                    dMin = 1
                                    Do While dMin <= 8
                                        cmbFNeckDepth.Properties.Items.Add(dMin)
                                        dMin += 0.25
                                    Loop
                                Case eUnits.eCentimeters
                                    dMin = 2.5
                                    Do While dMin <= 20
                                        cmbFNeckDepth.Properties.Items.Add(dMin)
                                        dMin += 1
                                    Loop
                            End Select
                            If gbLoadStyle = False And udtSetting.FNeckDepth > 8 Then
                                udtSetting.FNeckDepth = 4
                            End If

                        Case "Sundress"
                            ' Sundress entries are whole display units from 0 up to 3 inches
                            ' converted.
                            For dMin = 0 To CInt(3 * udtGlobal.dUnits)
                                cmbFNeckDepth.Properties.Items.Add(dMin)
                            Next
                            ' A depth under 3 is only rounded to udtGlobal.RoundUnits places. From
                            ' 3 up it becomes 0 unless a style is loading.
                            If udtSetting.FNeckDepth < 3 Then
                                udtSetting.FNeckDepth = Math.Round(udtSetting.FNeckDepth, udtGlobal.RoundUnits)
                            Else
                                If gbLoadStyle = False Then
                                    udtSetting.FNeckDepth = 0
                                End If
                            End If

                        Case Else
                            For dMin = 1 To CInt((udtMeas.Cf + udtSetting.HipDepth / 2) * udtGlobal.dUnits)
                                cmbFNeckDepth.Properties.Items.Add(dMin)
                            Next
                            ' The depth is kept only when strictly between 2 and half of Cf.
                            ' Example: with Cf 14, a depth of 2.5 to 6.9 is kept, while 7 is
                            ' replaced by 5, or by 3 for Off Shoulder, unless a style is loading.
                            If udtSetting.FNeckDepth > 2 And udtSetting.FNeckDepth < udtMeas.Cf / 2 Then
                                udtSetting.FNeckDepth = Math.Round(udtSetting.FNeckDepth, udtGlobal.RoundUnits)
                            Else
                                Select Case udtStyleText.UStyle
                                    Case "Off Shoulder"
                                        If gbLoadStyle = False Then
                                            udtSetting.FNeckDepth = 3
                                        End If
                                    Case Else
                                        If gbLoadStyle = False Then
                                            udtSetting.FNeckDepth = 5
                                        End If
                                End Select
                            End If
                    End Select
            End Select

            cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Refills cmbCollar for the front neckline and collar style. Errors are reported through
    ''' GeneralError rather than raised.
    ''' </summary>
    Friend Sub ChangeCollarWidth()

        Dim dWidth As Double = 0

        Try
            cmbCollar.Properties.Items.Clear()

            Select Case udtStyle.FNeckline
                Case eNeckline.eFlowerNB
                    Select Case udtGlobal.iUnits
                        Case eUnits.eInches

                            For dWidth = 1 To 2 Step 0.5
                                cmbCollar.Properties.Items.Add(dWidth)
                            Next
                        Case eUnits.eCentimeters

                            ' A step of 1.25 offers 2.5, 3.75 and 5.
                            For dWidth = 2.5 To 5 Step 1.25
                                cmbCollar.Properties.Items.Add(Math.Round(dWidth, 1))
                            Next
                    End Select
                    ' The FlowerNB neckline always forces the collar width to 1, whatever was
                    ' stored or loaded.
                    udtSetting.CollarWidth = 1
                Case Else
                    Select Case udtStyle.CollarStyle
                        Case eCollar.eConvertible, eCollar.eV
                            If udtSetting.CollarWidth < 4 Or udtSetting.CollarWidth > 12 Then
                                udtSetting.CollarWidth = 6
                            End If

                            Select Case udtGlobal.iUnits
                                Case eUnits.eInches
                                    ' Each unit gives 17 entries: 4 to 12 by 0.5, or 10 to 30 by
                                    ' 1.25.
                                    For dWidth = 4 To 12 Step 0.5
                                        cmbCollar.Properties.Items.Add(dWidth)
                                    Next
                                Case eUnits.eCentimeters
                                    For dWidth = 10 To 30 Step 1.25
                                        cmbCollar.Properties.Items.Add(Math.Round(dWidth, 1))
                                    Next
                            End Select
                        Case Else
                            'Bow Tie
                            If udtSetting.CollarWidth > 6 Then
                                udtSetting.CollarWidth = 2
                            End If

                            Select Case udtGlobal.iUnits
                                Case eUnits.eInches
                                    For dWidth = 0.5 To 6 Step 0.125
                                        cmbCollar.Properties.Items.Add(dWidth)
                                    Next
                                Case eUnits.eCentimeters
                                    For dWidth = 1.25 To 15 Step 1.25
                                        cmbCollar.Properties.Items.Add(Math.Round(dWidth, 1))
                                    Next
                            End Select
                    End Select
            End Select

            cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Refills the collar band width and height lists for udtStyle.CollarStyle and pulls stored
    ''' values back into range. There is no Try block, so errors reach the caller.
    ''' </summary>
    Friend Sub ChangeCollarBand()

        Dim i As Integer = 0

        cmbCollarBandWidth.Properties.Items.Clear()
        cmbCollarBandHeight.Properties.Items.Clear()

        Select Case udtStyle.CollarStyle
            Case eCollar.eJewel, eCollar.eMandarin, eCollar.eBand
                ' i is an Integer, so the neck-length sum plus 1 is rounded to a whole number on
                ' assignment. If it exceeds 12, the inch list below gets no entries.
                i = gdBNeckLength + gdFNeckLength + 1

                ' Settings are held in inches in both unit modes. These limits are inch values,
                ' and the stored value is multiplied by udtGlobal.dUnits only for display.
                If udtSetting.CollarBandWidth < i Or udtSetting.CollarBandWidth > 12 Then
                    udtSetting.CollarBandWidth = 10
                End If

                If udtSetting.CollarBandHeight < 10 Then
                    udtSetting.CollarBandHeight = 14
                End If

                Select Case udtGlobal.iUnits
                    Case eUnits.eInches
                        For dWidth As Double = i To 12 Step 0.5
                            cmbCollarBandWidth.Properties.Items.Add(dWidth)
                        Next
                    Case eUnits.eCentimeters
                        ' The centimetre list starts at the converted minimum but has a fixed
                        ' upper end of 30 and a 1.25 step. It is not an item-by-item conversion of
                        ' the inch list.
                        For dWidth As Double = CInt(i * udtGlobal.dUnits) To 30 Step 1.25
                            ' Math.Round to one decimal rounds halves to even, so the 1.25 steps
                            ' show as .2 and .8: 11.25 appears as 11.2 and 13.75 as 13.8.
                            cmbCollarBandWidth.Properties.Items.Add(Math.Round(dWidth, 1))
                        Next
                End Select

                Select Case udtGlobal.iUnits
                    Case eUnits.eInches
                        Dim dHeight As Double = 10
                        ' Steps of 0.125, 0.25, 0.5 and 1.25 are exact in binary, so repeated
                        ' adding lands exactly on the upper bound and includes it: 10 to 16 by 0.5
                        ' gives 13 entries.
                        Do While dHeight <= 16
                            cmbCollarBandHeight.Properties.Items.Add(dHeight)
                            dHeight += 0.5
                        Loop
                    Case eUnits.eCentimeters
                        Dim dHeight As Double = 25
                        Do While dHeight <= 40
                            cmbCollarBandHeight.Properties.Items.Add(Math.Round(dHeight, 1))
                            dHeight += 1.25
                        Loop
                End Select
            ' Any collar style other than Jewel, Mandarin and Band takes this branch. Only upper
            ' limits are checked here, so a small stored width or height is kept.
            Case Else
                'Bow Tie
                If udtSetting.CollarBandWidth > 2 Then
                    udtSetting.CollarBandWidth = 1
                End If

                If udtSetting.CollarBandHeight > 1 Then
                    udtSetting.CollarBandHeight = 0.5
                End If

                Select Case udtGlobal.iUnits
                    Case eUnits.eInches
                        Dim dWidth As Double = 0.5

                        Do While dWidth <= 2
                            cmbCollarBandWidth.Properties.Items.Add(dWidth)
                            dWidth += 0.125
                        Loop
                    Case eUnits.eCentimeters
                        Dim dWidth As Double = 1.25

                        Do While dWidth <= 5
                            cmbCollarBandWidth.Properties.Items.Add(Math.Round(dWidth, 1))
                            dWidth += 1.25
                        Loop
                End Select

                Select Case udtGlobal.iUnits
                    Case eUnits.eInches
                        Dim dHeight As Double = 0

                        Do While dHeight <= 1
                            cmbCollarBandHeight.Properties.Items.Add(dHeight)
                            dHeight += 0.125
                        Loop
                    Case eUnits.eCentimeters
                        Dim dHeight As Double = 0

                        Do While dHeight <= 2.5
                            cmbCollarBandHeight.Properties.Items.Add(Math.Round(dHeight, 1))
                            dHeight += 0.5
                        Loop
                End Select
        End Select

        ' The text is the converted setting and need not match any list entry, because the
        ' centimetre lists are separate ladders.
        cmbCollarBandWidth.Text = Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        cmbCollarBandHeight.Text = Math.Round(udtSetting.CollarBandHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

    End Sub

    Friend Sub ChangeBackNeckDepth()

        Try
            Dim dMin As Double = 0

            Select Case udtStyle.BNeckline
                Case eNeckline.eJewel, eNeckline.eStraight, eNeckline.eOffShoulder, eNeckline.eBateau, eNeckline.eSquare
                    cmbBNeckDepth.Properties.Items.Clear()

                    Select Case udtGlobal.iUnits
                        Case eUnits.eInches
                            dMin = -0.5
                            Do While dMin <= 1.5
                                cmbBNeckDepth.Properties.Items.Add(dMin)
                                dMin += 0.125
                            Loop
                        Case eUnits.eCentimeters
                            dMin = -1
                            Do While dMin <= 4
                                cmbBNeckDepth.Properties.Items.Add(dMin)
                                dMin += 1
                            Loop
                    End Select
                    If gbLoadStyle = False And udtSetting.BNeckDepth > 1.5 Then
                        udtSetting.BNeckDepth = udtDefault.BNeckDepth
                    End If
                Case eNeckline.eSweetheart
                    cmbBNeckDepth.Properties.Items.Clear()

                    Select Case udtGlobal.iUnits
                        Case eUnits.eInches
                            dMin = 0
                            Do While dMin <= 1
                                cmbBNeckDepth.Properties.Items.Add(dMin)
                                dMin += 0.125
                            Loop
                        Case eUnits.eCentimeters
                            dMin = 0
                            Do While dMin <= 2.5
                                cmbBNeckDepth.Properties.Items.Add(dMin)
                                dMin += 0.5
                            Loop
                    End Select

                    If gbLoadStyle = False And udtSetting.BNeckDepth > 1 Then
                        udtSetting.BNeckDepth = 0
                    End If
                ' Bow Tie leaves both the list and the stored depth as they are.
                Case eNeckline.eBowTie

                Case Else
                    cmbBNeckDepth.Properties.Items.Clear()

                    Select Case udtStyleText.UStyle
                        ' The Corset 5 and Corset 3 branches build lists but never reset the
                        ' stored depth.
                        Case "Corset 5"
                            Select Case udtGlobal.iUnits
                                Case eUnits.eInches
                                    dMin = 2
                                    Do While dMin <= 5
                                        cmbBNeckDepth.Properties.Items.Add(dMin)
                                        dMin += 0.25
                                    Loop
                                Case eUnits.eCentimeters
                                    dMin = 5
                                    Do While dMin <= 10
                                        cmbBNeckDepth.Properties.Items.Add(dMin)
                                        dMin += 0.5
                                    Loop
                            End Select
                        Case "Corset 3"
                            Select Case udtGlobal.iUnits
                                Case eUnits.eInches
                                    dMin = 2
                                    ' The inch list runs from 2 up to 2 below Cb. Example: Cb 16
                                    ' gives 2 to 14 by 0.5, which is 25 entries.
                                    Do While dMin <= udtMeas.Cb - 2
                                        cmbBNeckDepth.Properties.Items.Add(dMin)
                                        dMin += 0.5
                                    Loop
                                Case eUnits.eCentimeters
                                    dMin = 5
                                    Do While dMin <= CInt((udtMeas.Cb - 2) * udtGlobal.dUnits)
                                        cmbBNeckDepth.Properties.Items.Add(dMin)
                                        dMin += 1
                                    Loop
                            End Select
                        Case Else
                            Select Case udtGlobal.iUnits
                                Case eUnits.eInches
                                    dMin = 1
                                    Do While dMin <= udtMeas.Cf + udtSetting.HipDepth / 2
                                        cmbBNeckDepth.Properties.Items.Add(dMin)
                                        dMin += 0.5
                                    Loop
                                Case eUnits.eCentimeters
                                    dMin = 1
                                    Do While dMin <= CInt((udtMeas.Cf + udtSetting.HipDepth / 2) * udtGlobal.dUnits)
                                        cmbBNeckDepth.Properties.Items.Add(dMin)
                                        dMin += 1
                                    Loop
                            End Select

                            ' Outside a style load the back depth is overwritten with 3 or 5 on
                            ' every call, whatever it was before.
                            Select Case udtStyleText.UStyle
                                Case "Off Shoulder"
                                    If gbLoadStyle = False Then
                                        udtSetting.BNeckDepth = 3
                                    End If
                                Case Else
                                    If gbLoadStyle = False Then
                                        udtSetting.BNeckDepth = 5
                                    End If
                            End Select
                    End Select
            End Select

            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    Friend Sub ChangeFinishedPantLength()


        Dim i As Double = 0
        Dim dCrotch As Double = 0

        Try
            cmbLength.Properties.Items.Clear()
            ' LStyle is compared as text, so only the string "Pegged" takes the first branch.
            Select Case udtStyleText.LStyle
                Case "Pegged"
                    Select Case udtGlobal.iUnits
                        Case eUnits.eInches
                            ' i is a Double counting in whole steps, so the entries are whole
                            ' inches from the rounded knee depth to 4 past giInseam.
                            For i = CInt(udtSetting.KneeDepth) To giInseam + 4
                                cmbLength.Properties.Items.Add(i)
                            Next
                        Case eUnits.eCentimeters
                            For i = Math.Round(udtSetting.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) To Math.Round((giInseam + 4) * udtGlobal.dUnits, udtGlobal.RoundUnits)

                                cmbLength.Properties.Items.Add(i)
                            Next
                    End Select
                    ' A pegged length shorter than the knee depth is replaced by the full inseam.
                    If udtSetting.PantsFinLength < CInt(udtSetting.KneeDepth) Then
                        udtSetting.PantsFinLength = giInseam
                    End If

                    cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                Case Else
                    ' The shortest listed length is a quarter of the eased hip times gdFCrotch.
                    ' Example: HipCir 38 and HipEase 2 give 10 times gdFCrotch.
                    dCrotch = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * gdFCrotch

                    Select Case udtGlobal.iUnits
                        Case eUnits.eInches
                            For i = CInt(dCrotch) To giInseam + 4
                                cmbLength.Properties.Items.Add(i)
                            Next
                        Case eUnits.eCentimeters
                            For i = Math.Round(dCrotch * udtGlobal.dUnits, udtGlobal.RoundUnits) To Math.Round((giInseam + 4) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                                cmbLength.Properties.Items.Add(i)
                            Next
                    End Select
                    ' There is no reset in this branch, so the stored length is shown even when it
                    ' lies outside the list.
                    cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' There is no Try block here, so errors reach the caller instead of going through
    ''' GeneralError.
    ''' </summary>
    Friend Sub ChangeRaiseWaistline()

        Dim dMin As Double = 0
        Dim dMax As Double = 0

        cmbRaiseWaistline.Properties.Items.Clear()

        ' Lengths other than pantyhose, knee and top leave the list empty and the stored raise
        ' unchanged.
        Select Case udtStyle.ULength
            Case eULength.ePantyhoseLength, eULength.eKneeLength
                ' Example: Cf 15 and DartPtVert 9 give 15 + 2.75 - 9 - 3 = 5.75.
                dMax = RoundQtr(udtMeas.Cf + 2.75 - udtSetting.DartPtVert - 3)

                Select Case udtGlobal.iUnits
                    Case eUnits.eInches
                        dMin = 1
                        Do While dMin <= dMax
                            cmbRaiseWaistline.Properties.Items.Add(dMin)
                            dMin += 0.25
                        Loop
                    Case eUnits.eCentimeters
                        dMin = 5
                        Do While dMin <= Math.Round(dMax * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            cmbRaiseWaistline.Properties.Items.Add(dMin)
                            dMin += 0.25
                        Loop
                End Select
                If udtSetting.RaiseWaist > dMax Then
                    udtSetting.RaiseWaist = dMax
                End If
                ' A zero or negative raise becomes dMax, the top of the list, not its minimum.
                If udtSetting.RaiseWaist <= 0 Then
                    udtSetting.RaiseWaist = dMax
                End If
            Case eULength.eTopLength
                dMax = Math.Round(udtSetting.HipDepth - 2, udtGlobal.RoundUnits)

                Select Case udtGlobal.iUnits
                    Case eUnits.eInches
                        dMin = -2
                        Do While dMin <= dMax
                            cmbRaiseWaistline.Properties.Items.Add(dMin)
                            dMin += 0.5
                        Loop
                    Case eUnits.eCentimeters
                        dMin = -5

                        Do While dMin <= Math.Round(dMax * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            cmbRaiseWaistline.Properties.Items.Add(dMin)
                            dMin += 0.5
                        Loop
                End Select
                ' Top length always starts with no raise, even while a style loads.
                udtSetting.RaiseWaist = 0
        End Select

        cmbRaiseWaistline.Text = Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

    End Sub

    Friend Sub ChangeSleeveLength()

        Dim l As Double = 0

        Try

            cmbSleeveLength.Properties.Items.Clear()
            Select Case udtStyle.SleeveStyle
                Case eSleeve.eShort
                    Select Case udtGlobal.iUnits
                        Case eUnits.eInches
                            ' Both ends of the inch list are rounded to whole inches. Example:
                            ' gdShWrist 23.3 gives 15 to 20 by 0.5, which is 11 entries.
                            l = CInt(gdShWrist - 8)

                            For dLength As Double = l To CInt(gdShWrist - 3) Step 0.5
                                cmbSleeveLength.Properties.Items.Add(dLength)
                            Next
                        Case eUnits.eCentimeters
                            l = Math.Round((gdShWrist - 8) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            For dLength As Double = l To Math.Round((gdShWrist - 3) * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.25
                                cmbSleeveLength.Properties.Items.Add(Math.Round(dLength, 1))
                            Next
                    End Select

                    ' A short sleeve below the shortest inch entry shows udtDefault.SleeveWristLen
                    ' in the box, but udtSetting.SleeveLength itself is left unchanged here.
                    If udtSetting.SleeveLength < CInt(gdShWrist - 8) Then
                        cmbSleeveLength.Text = Math.Round(udtDefault.SleeveWristLen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    Else
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                Case Else
                    Select Case udtGlobal.iUnits
                        Case eUnits.eInches
                            ' Other sleeve styles list from a fixed 2 inches up to 5 past
                            ' gdShWrist, and the stored length is not reset.
                            For dLength As Double = 2 To CInt(gdShWrist + 5) Step 0.5
                                cmbSleeveLength.Properties.Items.Add(dLength)
                            Next
                        Case eUnits.eCentimeters
                            For dLength As Double = 5 To Math.Round((gdShWrist + 5) * udtGlobal.dUnits, udtGlobal.RoundUnits) Step 1.25
                                cmbSleeveLength.Properties.Items.Add(Math.Round(dLength, 1))
                            Next
                    End Select

                    cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    Friend Sub ChangeSleeveHem(ByVal iHem As Integer)

        Dim dMin As Double = 0

        Try
            cmbSleeveHemCir.Properties.Items.Clear()
            ' iHem is matched against eHem values. Any other value leaves the list empty but still
            ' sets the text.
            Select Case iHem
                Case eHem.eNoHem
                    Select Case udtGlobal.iUnits
                        Case eUnits.eInches
                            ' Example: Bicep 11 gives a top entry of 21, so the entries run 5 to
                            ' 21 by 0.5.
                            Dim dMax As Double = Math.Round(udtMeas.Bicep + 10, udtGlobal.RoundUnits)

                            dMin = 5
                            Do While dMin <= dMax
                                cmbSleeveHemCir.Properties.Items.Add(dMin)
                                dMin += 0.5
                            Loop
                        Case eUnits.eCentimeters
                            ' The centimetre top is converted first and then rounded to a whole
                            ' unit, and the entries go up by 1.
                            Dim dMax As Double = CInt((udtMeas.Bicep + 10) * udtGlobal.dUnits)

                            dMin = 10
                            Do While dMin <= dMax
                                cmbSleeveHemCir.Properties.Items.Add(dMin)
                                dMin += 1
                            Loop
                    End Select
                Case eHem.eSewingHem
                    Select Case udtGlobal.iUnits
                        Case eUnits.eInches
                            Dim dMax As Double = Math.Round(udtMeas.Bicep + 10, udtGlobal.RoundUnits)

                            dMin = 4
                            Do While dMin <= dMax
                                cmbSleeveHemCir.Properties.Items.Add(dMin)
                                dMin += 0.5
                            Loop
                        Case eUnits.eCentimeters
                            Dim dMax As Double = CInt((udtMeas.Bicep + 10) * udtGlobal.dUnits)

                            dMin = 12
                            Do While dMin <= dMax
                                cmbSleeveHemCir.Properties.Items.Add(dMin)
                                dMin += 1
                            Loop
                    End Select
                    ' Only the sewing hem raises a stored circumference that is below the bicep.
                    ' The no-hem branch keeps any value.
                    If udtSetting.SleeveHemCir < udtMeas.Bicep Then
                        udtSetting.SleeveHemCir = Math.Round(udtMeas.Bicep, udtGlobal.RoundUnits)
                    End If
            End Select
            ' CInt shows a whole number in both units and rounds halves to even: 10.5 shows as 10
            ' and 11.5 as 12.
            cmbSleeveHemCir.Text = CInt(udtSetting.SleeveHemCir * udtGlobal.dUnits).ToString
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

End Module
