''' <summary>
''' Fills the historic-style measurement combo boxes (bodice length, skirt length, front and back
''' neck depth) with allowed values and sets the value each one shows. The range is chosen by style
''' name, neckline code or a length option, and by the unit setting. Values are read from and
''' written back to the shared udtMeas, udtSetting, udtDefault and udtGlobal structures. gbLoadStyle
''' decides whether a stored setting is kept or replaced by a default, and gbLengthChanged is set
''' for later code to read. SetHistoricShoulderPoint picks the armhole type from the shoulder length
''' and then calls UpdateHistoricStyle. Each routine sends any exception to GeneralError and does
''' not rethrow it.
''' </summary>
Module modHistoricChangeSettings
    ''' <summary>
    ''' Rebuilds the bodice length list for the current style. Every case builds its range in
    ''' display units (measurement times dUnits) and adds one entry per whole number. Only the
    ''' partlet styles also write a new FinLength. The named styles set gbLengthChanged to True, and
    ''' the default case sets it to False.
    ''' </summary>
    Friend Sub ChangeHistoricFinishedLength()
        Dim iCounter As Integer = 0
        Try
            ' The list is cleared before any case runs, so switching styles replaces the old range
            ' instead of adding to it.
            cmbBodiceLength.Properties.Items.Clear()
            Select Case udtStyleText.UStyle
                Case "Partlet", "Gathered Partlet", "Sleeveless Partlet"
                    ' Assigning to Integer rounds to the nearest whole number, with halves going
                    ' to the even number. For example, Cb 40 with dUnits 1 lists 30 to 40 (11
                    ' entries), stores FinLength 30 unscaled and shows "30".
                    Dim iStart As Integer = udtMeas.Cb * 0.75 * udtGlobal.dUnits
                    Dim iFinish As Integer = udtMeas.Cb * udtGlobal.dUnits

                    For iCounter = iStart To iFinish
                        cmbBodiceLength.Properties.Items.Add(iCounter)
                    Next

                    udtSetting.FinLength = udtMeas.Cb * 0.75
                    cmbBodiceLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString
                    gbLengthChanged = True

                Case "Bliaut Corset"
                    ' The range runs from 30% of Cb plus 5 up to Cb plus 12. For example, Cb 40
                    ' with dUnits 1 gives 17 to 52. This case leaves the shown text and FinLength
                    ' as they were.
                    Dim iStart As Integer = ((udtMeas.Cb * 0.3) + 5) * udtGlobal.dUnits
                    Dim iFinish As Integer = (udtMeas.Cb + 12) * udtGlobal.dUnits
                    For iCounter = iStart To iFinish
                        cmbBodiceLength.Properties.Items.Add(iCounter)
                    Next
                    gbLengthChanged = True

                Case "Chemisette"
                    ' Lists Cb to Cb plus 5 and shows Cb. FinLength is not changed.
                    Dim iStart As Integer = udtMeas.Cb * udtGlobal.dUnits
                    Dim iFinish As Integer = (udtMeas.Cb + 5) * udtGlobal.dUnits
                    For iCounter = iStart To iFinish
                        cmbBodiceLength.Properties.Items.Add(iCounter)
                    Next
                    cmbBodiceLength.Text = CInt(udtMeas.Cb * udtGlobal.dUnits).ToString
                    gbLengthChanged = True
                Case "12th Bliaut 1", "12th Bliaut Corsage"
                    ' The range starts a third of HipDepth past Cb and ends at Cb plus KneeDepth.
                    ' The shown text is Cb plus the existing FinLength, so it can fall outside the
                    ' listed range.
                    Dim iStart As Integer = (udtMeas.Cb + (udtSetting.HipDepth / 3)) * udtGlobal.dUnits
                    Dim iFinish As Integer = (udtMeas.Cb + udtSetting.KneeDepth) * udtGlobal.dUnits
                    For iCounter = iStart To iFinish
                        cmbBodiceLength.Properties.Items.Add(iCounter)
                    Next
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    gbLengthChanged = True
                Case Else
                    ' The upper bound comes from gdSideseam plus 20. If HipDepth is larger than
                    ' that, iStart is greater than iFinish, the For loop adds nothing, and the
                    ' list is left empty.
                    Dim iStart As Integer = (udtMeas.Cb + udtSetting.HipDepth) * udtGlobal.dUnits
                    Dim iFinish As Integer = (udtMeas.Cb + (gdSideseam + 20)) * udtGlobal.dUnits
                    For iCounter = iStart To iFinish
                        cmbBodiceLength.Properties.Items.Add(iCounter)
                    Next
                    cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    gbLengthChanged = False
            End Select

        Catch ex As Exception
            ' The procedure name is taken by reflection for the error report. Because the
            ' exception is swallowed here, the combo can be left partly filled.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the skirt length list. It uses the same display-unit scaling as the bodice length
    ''' and the same gbLengthChanged convention.
    ''' </summary>
    Friend Sub ChangeHistoricFinishedSkirtFinLength()
        Dim iCounter As Integer = 0
        Try
            cmbSkirtLength.Properties.Items.Clear()
            Select Case udtStyleText.UStyle
                Case "PaneledCorset"

                    ' For PaneledCorset the range is a fixed 3 to 12, scaled by dUnits and
                    ' independent of any measurement. No text is set.
                    Dim iStart As Integer = 3 * udtGlobal.dUnits
                    Dim iFinish As Integer = 12 * udtGlobal.dUnits
                    For iCounter = iStart To iFinish
                        cmbSkirtLength.Properties.Items.Add(iCounter)
                    Next

                    gbLengthChanged = True

                Case Else
                    ' The range runs from KneeDepth up to gdSideseam plus 20. The shown value is
                    ' Cb plus FinLength, the same expression the bodice default case uses.
                    Dim iStart As Integer = udtSetting.KneeDepth * udtGlobal.dUnits
                    Dim iFinish As Integer = (gdSideseam + 20) * udtGlobal.dUnits
                    For iCounter = iStart To iFinish
                        cmbSkirtLength.Properties.Items.Add(iCounter)
                    Next
                    cmbSkirtLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    gbLengthChanged = False
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the bodice length list for one of three sheath length options given by iLength. Any
    ''' other value changes nothing. With iUnits 0 the values are used unscaled. With iUnits 1 they
    ''' are multiplied by dUnits. Options 2 and 3 fix FinLength at 0 and 4 so that Cb plus FinLength
    ''' matches the shown value.
    ''' </summary>
    Friend Sub ChangeHistoricFinishedSheathLength(ByVal iLength As Integer)
        Dim iCounter As Integer = 0
        Try

            Select Case iLength
                Case 1
                    ' A FinLength of zero is replaced with HipDepth, so option 1 never shows plain
                    ' Cb unless HipDepth is also zero.
                    If udtSetting.FinLength = 0 Then udtSetting.FinLength = udtSetting.HipDepth
                    Select Case udtGlobal.iUnits
                        Case 0
                            cmbBodiceLength.Properties.Items.Clear()

                            ' The start is rounded when assigned to Integer. For example, Cb 40
                            ' and HipDepth 21 give a start of 47, and the end is 40 plus
                            ' gdSideseam.
                            Dim iStart As Integer = udtMeas.Cb + (udtSetting.HipDepth / 3)
                            Dim iFinish As Integer = udtMeas.Cb + gdSideseam
                            For iCounter = iStart To iFinish
                                cmbBodiceLength.Properties.Items.Add(iCounter)
                            Next
                            cmbBodiceLength.Text = CInt(udtMeas.Cb + udtSetting.FinLength).ToString
                        Case 1
                            cmbBodiceLength.Properties.Items.Clear()
                            Dim iStart As Integer = (udtMeas.Cb + (udtSetting.HipDepth / 3)) * udtGlobal.dUnits
                            Dim iFinish As Integer = (udtMeas.Cb + gdSideseam) * udtGlobal.dUnits
                            For iCounter = iStart To iFinish
                                cmbBodiceLength.Properties.Items.Add(iCounter)
                            Next
                            cmbBodiceLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    End Select
                    ' The flag is set even when iUnits is neither 0 nor 1. In that case the flag
                    ' is the only thing this option changes.
                    gbLengthChanged = False
                Case 2
                    Select Case udtGlobal.iUnits
                        Case 0
                            cmbBodiceLength.Properties.Items.Clear()
                            ' Lists five whole values from Cb to Cb plus 4 and shows Cb. FinLength
                            ' is zeroed to match the shown value.
                            Dim iStart As Integer = udtMeas.Cb
                            Dim iFinish As Integer = udtMeas.Cb + 4
                            For iCounter = iStart To iFinish
                                cmbBodiceLength.Properties.Items.Add(iCounter)
                            Next
                            cmbBodiceLength.Text = CInt(udtMeas.Cb).ToString
                            udtSetting.FinLength = 0
                        Case 1
                            cmbBodiceLength.Properties.Items.Clear()
                            Dim iStart As Integer = udtMeas.Cb * udtGlobal.dUnits
                            Dim iFinish As Integer = (udtMeas.Cb + 4) * udtGlobal.dUnits
                            For iCounter = iStart To iFinish
                                cmbBodiceLength.Properties.Items.Add(iCounter)
                            Next
                            cmbBodiceLength.Text = CInt(udtMeas.Cb * udtGlobal.dUnits).ToString
                            udtSetting.FinLength = 0
                    End Select
                    gbLengthChanged = True
                Case 3
                    Select Case udtGlobal.iUnits
                        Case 0
                            cmbBodiceLength.Properties.Items.Clear()
                            ' Lists Cb plus 2 to Cb plus 6 and shows the midpoint. For example, Cb
                            ' 40 lists 42 to 46 and shows "44", with FinLength stored as the 4
                            ' offset.
                            Dim iStart As Integer = udtMeas.Cb + 2
                            Dim iFinish As Integer = udtMeas.Cb + 6
                            For iCounter = iStart To iFinish
                                cmbBodiceLength.Properties.Items.Add(iCounter)
                            Next
                            cmbBodiceLength.Text = CInt(udtMeas.Cb + 4).ToString
                            udtSetting.FinLength = 4
                        Case 1
                            cmbBodiceLength.Properties.Items.Clear()
                            Dim iStart As Integer = (udtMeas.Cb + 2) * udtGlobal.dUnits
                            Dim iFinish As Integer = (udtMeas.Cb + 6) * udtGlobal.dUnits
                            For iCounter = iStart To iFinish
                                cmbBodiceLength.Properties.Items.Add(iCounter)
                            Next
                            cmbBodiceLength.Text = CInt((udtMeas.Cb + 4) * udtGlobal.dUnits).ToString
                            udtSetting.FinLength = 4
                    End Select
                    gbLengthChanged = True
            End Select


        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the front neck depth list from the neckline code in udtStyle.FNeckline. Some
    ''' branches also set the shown value and the stored FNeckDepth. FNeckDepth is kept unscaled and
    ''' shown multiplied by dUnits in the millimetre branches.
    ''' </summary>
    Friend Sub ChangeHistoricFrontNeckDepth()
        Dim dCounter As Double = 0
        Try


            ' The neck shape is reset before the list is rebuilt, so a neckline change starts from
            ' the reset shape.
            AllFormSettings.ResetNeckShape()

            cmbFNeckDepth.Properties.Items.Clear()

            Select Case udtStyle.FNeckline
                ' These three codes share ranges that depend on the style name. Only the Case Else
                ' style branch sets a shown value here.
                Case 1, 32, 37  'Value ,square, TV
                    Select Case udtStyleText.UStyle
                        Case "17th Corset 2"
                            Select Case udtGlobal.iUnits
                                Case 0
                                    dCounter = 1

                                    ' A step of 0.25 is exact in binary, so the Double counter
                                    ' reaches 8 without drift. The result is 29 entries from 1 to
                                    ' 8. The unit 1 loop gives 2.5 to 19.5 (18 entries), because
                                    ' 20.5 is the first value past 20.
                                    Do Until dCounter > 8
                                        cmbFNeckDepth.Properties.Items.Add(dCounter)
                                        dCounter = dCounter + 0.25
                                    Loop
                                Case 1
                                    dCounter = 2.5

                                    Do Until dCounter > 20
                                        cmbFNeckDepth.Properties.Items.Add(dCounter)
                                        dCounter = dCounter + 1
                                    Loop
                            End Select
                            'make sure the neckdepth is sensible
                            If gbLoadStyle = False And udtSetting.FNeckDepth > 8 Then udtSetting.FNeckDepth = 4
                        ' This corset group lists 3 to 8 in quarters (21 entries) or 7.5 to 19.5
                        ' (13 entries). It leaves FNeckDepth and the shown text unchanged.
                        Case "16th Early Corset 1", "16th Early Corset 2", "16th Late Corset", "17th Corset 1", "18th Corset", "Bustier"
                            Select Case udtGlobal.iUnits
                                Case 0
                                    dCounter = 3

                                    Do Until dCounter > 8
                                        cmbFNeckDepth.Properties.Items.Add(dCounter)
                                        dCounter = dCounter + 0.25
                                    Loop
                                Case 1
                                    dCounter = 7.5

                                    Do Until dCounter > 20
                                        cmbFNeckDepth.Properties.Items.Add(dCounter)
                                        dCounter = dCounter + 1
                                    Loop
                            End Select
                        Case Else
                            Select Case udtGlobal.iUnits
                                Case 0
                                    ' Negative depths are allowed. The values run from -0.5 to 5
                                    ' in eighths, which gives 45 entries.
                                    dCounter = -0.5

                                    Do Until dCounter > 5
                                        cmbFNeckDepth.Properties.Items.Add(dCounter)
                                        dCounter = dCounter + 0.125
                                    Loop
                                    ' While a style is loading, the stored depth is shown as is.
                                    ' Otherwise it is overwritten with the udtDefault value.
                                    If gbLoadStyle = True Then
                                        cmbFNeckDepth.Text = udtSetting.FNeckDepth.ToString
                                    Else
                                        udtSetting.FNeckDepth = udtDefault.FNeckDepth
                                        cmbFNeckDepth.Text = udtSetting.FNeckDepth.ToString
                                    End If
                                Case 1 'mm
                                    dCounter = -1

                                    Do Until dCounter > 25 'needs to be big enough to show 1/2 down arm.
                                        cmbFNeckDepth.Properties.Items.Add(dCounter)
                                        dCounter = dCounter + 1
                                    Loop
                                    If gbLoadStyle = True Then
                                        ' The stored depth stays unscaled and only the shown text
                                        ' is multiplied by dUnits.
                                        cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                                    Else
                                        udtSetting.FNeckDepth = udtDefault.FNeckDepth
                                        cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                                    End If
                            End Select
                    End Select
                ' The end of the range depends on measurements. For example, Cf 16 and HipDepth 20
                ' give an end of 26, so the list runs from 4 to 26 in halves (45 entries).
                Case 11, 12 'Crew
                    Select Case udtGlobal.iUnits
                        Case 0
                            Dim iEnd As Double
                            iEnd = udtMeas.Cf + (udtSetting.HipDepth / 2)
                            dCounter = 4


                            Do Until dCounter > iEnd
                                cmbFNeckDepth.Properties.Items.Add(dCounter)
                                dCounter = dCounter + 0.5
                            Loop
                            ' A stored depth above 4 is shown as is. At 4 or below, it is kept
                            ' only while loading and otherwise replaced by 8.
                            If udtSetting.FNeckDepth > 4 Then
                                cmbFNeckDepth.Text = udtSetting.FNeckDepth.ToString
                            Else

                                If gbLoadStyle Then
                                    cmbFNeckDepth.Text = udtSetting.FNeckDepth.ToString
                                Else
                                    cmbFNeckDepth.Text = "8"
                                    udtSetting.FNeckDepth = 8
                                End If
                            End If
                        Case 1
                            Dim iEnd As Integer
                            ' Assigning to Integer rounds the scaled end, so the counter is
                            ' compared against a whole number.
                            iEnd = (udtMeas.Cf + (udtSetting.HipDepth / 2)) * udtGlobal.dUnits
                            dCounter = 4

                            Do Until dCounter > iEnd
                                cmbFNeckDepth.Properties.Items.Add(dCounter)
                                dCounter = dCounter + 1
                            Loop

                            If udtSetting.FNeckDepth > 4 Then
                                'necessary because this will not round to nearest whole mm
                                udtSetting.FNeckDepth = CInt(udtSetting.FNeckDepth)
                                cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                            Else

                                If gbLoadStyle Then
                                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                                Else
                                    cmbFNeckDepth.Text = "20"
                                    udtSetting.FNeckDepth = 8
                                End If
                            End If

                    End Select

                ' For code 27 the list runs up to Cf (scaled in unit 1) and starts at 5 or 12. No
                ' default is applied, and the shown text is the stored depth times dUnits in both
                ' units.
                Case 27
                    Select Case udtGlobal.iUnits
                        Case 0
                            Dim iEnd As Double
                            iEnd = udtMeas.Cf
                            dCounter = 5


                            Do Until dCounter > iEnd
                                cmbFNeckDepth.Properties.Items.Add(dCounter)
                                dCounter = dCounter + 0.5
                            Loop
                        Case 1
                            Dim iEnd As Integer
                            iEnd = udtMeas.Cf * udtGlobal.dUnits
                            dCounter = 12

                            Do Until dCounter > iEnd
                                cmbFNeckDepth.Properties.Items.Add(dCounter)
                                dCounter = dCounter + 1
                            Loop
                    End Select

                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                ' All other neckline codes start at 1 and end at Cf plus half of HipDepth. Depths
                ' of 2 or less fall back to 5 unless a style is loading.
                Case Else
                    Select Case udtGlobal.iUnits
                        Case 0  'cm
                            Dim iEnd As Double
                            iEnd = udtMeas.Cf + (udtSetting.HipDepth / 2)
                            dCounter = 1

                            Do Until dCounter > iEnd
                                cmbFNeckDepth.Properties.Items.Add(dCounter)
                                dCounter = dCounter + 0.5
                            Loop
                            If udtSetting.FNeckDepth > 2 Then
                                cmbFNeckDepth.Text = udtSetting.FNeckDepth.ToString
                            Else
                                If gbLoadStyle Then
                                    cmbFNeckDepth.Text = udtSetting.FNeckDepth.ToString
                                Else
                                    udtSetting.FNeckDepth = 5
                                    cmbFNeckDepth.Text = "5"
                                End If
                            End If
                        Case 1
                            Dim iEnd As Double
                            'mm
                            iEnd = CInt((udtMeas.Cf + (udtSetting.HipDepth / 2)) * udtGlobal.dUnits)
                            dCounter = 1

                            Do Until dCounter > iEnd
                                cmbFNeckDepth.Properties.Items.Add(dCounter)
                                dCounter = dCounter + 1
                            Loop

                            If udtSetting.FNeckDepth > 2 Then
                                'necessary because this will not round to nearest whole number
                                udtSetting.FNeckDepth = udtSetting.FNeckDepth
                                cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                            Else
                                If gbLoadStyle Then
                                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                                Else
                                    udtSetting.FNeckDepth = 5
                                    cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
                                End If
                            End If
                    End Select
            End Select


        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the back neck depth list. It follows the same pattern as the front neck: a range
    ''' chosen by neckline code or style, then a shown value that depends on the stored setting and
    ''' gbLoadStyle.
    ''' </summary>
    Friend Sub ChangeHistoricBackNeckDepth()
        Dim dCounter As Double = 0
        Try


            cmbBNeckDepth.Properties.Items.Clear()


            Select Case udtStyle.BNeckline
                ' For the value neckline, the loaded depth is kept while loading and otherwise
                ' reset from udtDefault. The millimetre range runs from -1 to 10 (12 entries).
                Case 1 'value
                    Select Case udtGlobal.iUnits
                        Case 0
                            dCounter = -0.5

                            Do Until dCounter > 5
                                cmbBNeckDepth.Properties.Items.Add(dCounter)
                                dCounter = dCounter + 0.125
                            Loop
                            If gbLoadStyle = True Then
                                cmbBNeckDepth.Text = udtSetting.BNeckDepth.ToString
                            Else
                                udtSetting.BNeckDepth = udtDefault.BNeckDepth
                                cmbBNeckDepth.Text = udtSetting.BNeckDepth.ToString
                            End If
                        Case 1
                            dCounter = -1

                            Do Until dCounter > 10
                                cmbBNeckDepth.Properties.Items.Add(dCounter)
                                dCounter = dCounter + 1
                            Loop
                            If gbLoadStyle = True Then
                                cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                            Else
                                udtSetting.BNeckDepth = udtDefault.BNeckDepth
                                cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                            End If
                    End Select
                    Exit Sub
                Case Else
                    cmbBNeckDepth.Properties.Items.Clear()
                    Select Case udtStyleText.UStyle
                        ' Fixed ranges are used here: 2 to 5 in quarters (13 entries) or 5 to 10
                        ' in halves (11 entries). The shown text is not set.
                        Case "17th Corset 2"
                            Select Case udtGlobal.iUnits
                                Case 0
                                    dCounter = 2
                                    Do Until dCounter > 5
                                        cmbBNeckDepth.Properties.Items.Add(dCounter)
                                        dCounter = dCounter + 0.25
                                    Loop
                                Case 1
                                    dCounter = 5
                                    Do Until dCounter > 10
                                        cmbBNeckDepth.Properties.Items.Add(dCounter)
                                        dCounter = dCounter + 0.5
                                    Loop
                            End Select
                        ' The end comes from Cb minus 2. For example, Cb 40 lists 2 to 38 in
                        ' halves, which gives 73 entries.
                        Case "16th Late Corset"

                            Select Case udtGlobal.iUnits
                                Case 0
                                    Dim dFinish As Double = udtMeas.Cb - 2
                                    dCounter = 2
                                    Do Until dCounter > dFinish
                                        cmbBNeckDepth.Properties.Items.Add(dCounter)
                                        dCounter = dCounter + 0.5
                                    Loop
                                Case 1
                                    Dim iFinish As Double = CInt((udtMeas.Cb - 2) * udtGlobal.dUnits)
                                    dCounter = 5
                                    Do Until dCounter > iFinish
                                        cmbBNeckDepth.Properties.Items.Add(dCounter)
                                        dCounter = dCounter + 1
                                    Loop
                            End Select
                        ' The end of the back neck range is taken from udtMeas.Cf plus half of
                        ' HipDepth, the same formula the front neck uses.
                        Case Else
                            Select Case udtGlobal.iUnits
                                Case 0  'cm
                                    Dim dEnd As Double
                                    dEnd = udtMeas.Cf + (udtSetting.HipDepth / 2)
                                    dCounter = 1

                                    Do Until dCounter > dEnd
                                        cmbBNeckDepth.Properties.Items.Add(dCounter)
                                        dCounter = dCounter + 0.5
                                    Loop

                                    ' CInt rounds halves to the even number. For example, 3.5
                                    ' becomes 4 and 4.5 becomes 4, so the stored depth changes
                                    ' before it is shown.
                                    If udtSetting.BNeckDepth > 2 Then
                                        'necessary because this will not round to nearest 1/4. 
                                        udtSetting.BNeckDepth = CInt(udtSetting.BNeckDepth)
                                        cmbBNeckDepth.Text = udtSetting.BNeckDepth.ToString
                                    Else
                                        If gbLoadStyle Then
                                            cmbBNeckDepth.Text = udtSetting.BNeckDepth.ToString
                                        Else
                                            cmbBNeckDepth.Text = "5"
                                            udtSetting.BNeckDepth = 5
                                        End If
                                    End If

                                Case 1  'mm
                                    Dim iEnd As Integer
                                    iEnd = (udtMeas.Cf + (udtSetting.HipDepth / 2)) * udtGlobal.dUnits
                                    dCounter = 1

                                    Do Until dCounter > iEnd
                                        cmbBNeckDepth.Properties.Items.Add(dCounter)
                                        dCounter = dCounter + 1
                                    Loop

                                    ' The same rounding is applied to the stored depth here. Below
                                    ' the threshold, the value is kept only while a style loads.
                                    If udtSetting.BNeckDepth > 2 Then
                                        'necessary because this will not round to nearest whole mm
                                        udtSetting.BNeckDepth = CInt(udtSetting.BNeckDepth)
                                        cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                                    Else
                                        If gbLoadStyle Then
                                            cmbBNeckDepth.Text = (udtSetting.BNeckDepth * udtGlobal.dUnits).ToString
                                        Else
                                            cmbBNeckDepth.Text = "15"
                                            udtSetting.BNeckDepth = 6
                                        End If
                                    End If
                            End Select
                    End Select
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Chooses udtStyle.ArmholeType from the style name or the shoulder length, and may also reset
    ''' SleeveStyle and FDarts. The result is committed through UpdateHistoricStyle.
    ''' </summary>
    Friend Sub SetHistoricShoulderPoint()
        'Mainly used by historic styles that do not have a PPD sleeve.
        Try
            Select Case udtStyleText.UStyle
                ' These two styles always get the high sleeveless armhole, whatever the shoulder
                ' length.
                Case "SleevelessChemise", "Shift"
                    udtStyle.ArmholeType = ArmholeType.HighSleeveless
                Case Else
                    ' A length above 0.375 selects the kimono armhole. A length of -0.25 or less
                    ' selects the deepest armhole type, and anything in between selects the
                    ' standard one. For example, exactly 0.375 gives DepthMinusAHDepth.
                    If udtSetting.ShoulderLength > 0.375 Then
                        udtStyle.ArmholeType = ArmholeType.KimonoDepth
                        ' Only the six listed sleeve styles survive the kimono armhole. Any other
                        ' style is cleared to -1.
                        Select Case udtStyle.SleeveStyle
                            Case SleeveStyle.Concealed, SleeveStyle.FrenchHanging, SleeveStyle.ShelfSleeve, SleeveStyle.Juliet _
                                , SleeveStyle.Treby, SleeveStyle.Damaris
                                'do nothing
                            Case Else
                                udtStyle.SleeveStyle = -1
                        End Select

                        ' The dart code is changed from 5 to 16 only in the kimono branch.
                        If udtStyle.FDarts = 5 Then udtStyle.FDarts = 16 'change darts to a15 or b15
                    ElseIf udtSetting.ShoulderLength <= -0.25 Then
                        ' The sleeve style is cleared here for every style, with no exception
                        ' list.
                        udtStyle.SleeveStyle = -1
                        udtStyle.ArmholeType = ArmholeType.DepthMinusAHdepthMinusBNDepth
                    Else
                        udtStyle.ArmholeType = ArmholeType.DepthMinusAHDepth
                    End If

            End Select

            'Update history with the new armhole type
            'This has to be done because the change is immediate, unlike the rest of the measurements
            UpdateHistoricStyle()

        Catch ex As Exception
            ' If an exception is thrown before it, UpdateHistoricStyle is skipped and only the
            ' error report runs.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
End Module
