' Refreshes the back-dart controls after a back-dart style choice. It first refreshes the
' neighbouring style groups, then enables, disables or resets dependent controls and values
' according to udtStyle.FDarts, BDarts and ULength. udtStyle, udtStyleText and the radio-button
' arrays are kept in step whenever a choice is forced back to a default. gbSetBackDarts is True
' while this runs and returns to False only when the Try body completes.
Partial Module modDartsNavigation
    Friend Sub SetBackDartStyles()
        gbSetBackDarts = True

        ' Each neighbouring group is refreshed only when its own gbSet flag is False.
        If Not gbSetBackNeck Then
            EnableBackNecklinesByStyle()
        End If
        If Not gbSetFrontDarts Then
            EnableFrontDartsByStyle()
        End If
        If Not gbSetBackClosure Then
            EnableBackClosuresByStyle()
        End If
        ' Back dart shapes start disabled here; only back-dart codes 1 to 4 below turn them on
        ' again.
        EnableBackDartShapes(False)
        If Not gbSetHemShape Then
            EnableHemShapeByStyle()
        End If
        EnableWaistFitByStyle()
        ' Trains are refreshed only for garment types 3 and 7, the same types whose train choice
        ' code 8 restricts further down.
        If giGarmentType = 3 Or giGarmentType = 7 Then
            EnableTrainsByStyle()
        End If

        With udtSetting
            Try

                ' Shoulder dart position is usable only with one of the listed dart codes;
                ' otherwise it is disabled and forced to 0 in both setting and combo. For example,
                ' FDarts 2 with BDarts 3 matches none of the listed codes and resets to 0.
                If udtStyle.FDarts = 0 And udtStyle.BDarts = 0 Then
                    cmbShoulderDartPos.Enabled = False
                    .ShoulderDartPos = 0
                    cmbShoulderDartPos.Text = "0"
                Else
                    If udtStyle.FDarts = 4 Or udtStyle.FDarts = 8 Or udtStyle.FDarts = 13 Or udtStyle.BDarts = 1 Or udtStyle.BDarts = 5 Or udtStyle.BDarts = 8 Then
                        cmbShoulderDartPos.Enabled = True
                    Else
                        cmbShoulderDartPos.Enabled = False
                        .ShoulderDartPos = 0
                        cmbShoulderDartPos.Text = "0"
                    End If
                End If

                Select Case udtStyleText.UStyle
                    Case "Crop Top", "Cropped", "Box"
                        ' Back torso darts are enabled for these styles only when the back is not
                        ' belted, FDarts is not 10 or 11, ULength is not 2 or 3 and BDarts is not
                        ' 8.
                        If Not udtStyle.BeltedBack And udtStyle.FDarts <> 11 And udtStyle.FDarts <> 10 And udtStyle.ULength <> 3 And udtStyle.ULength <> 2 And udtStyle.BDarts <> 8 Then
                            EnableBackTorsoDarts(True, udtStyle.NumBTorsoDarts)
                        Else
                            EnableBackTorsoDarts(False, udtStyle.NumBTorsoDarts)
                        End If
                End Select
                ' For lengths 3 and 4, back dress waist styles are offered unless BDarts is 8.
                Select Case udtStyle.ULength
                    Case 3, 4
                        Select Case udtStyle.BDarts
                            Case 8
                                EnableBackDressWaistStyles(False)
                            Case Else
                                EnableBackDressWaistStyles(True)
                        End Select
                End Select

                cmbBTorsoDartPosition.Enabled = True

                cmbCbExtension.Enabled = True

                Select Case udtStyle.BDarts
                    ' Back-dart codes 1 to 4 force shoulder length to 0, and the combo is
                    ' rewritten only when the value actually changes.
                    Case 1, 2, 3, 4
                        If .ShoulderLength <> 0 Then
                            .ShoulderLength = 0
                            cmbShoulderLength.Text = "0"
                        End If
                End Select

                Select Case udtStyle.BDarts

                    Case 0, 5, 6     'No Darts
                        EnableBackDartShapes(False)

                        cmbBShoulderDartLen.Enabled = False

                    Case 7
                        EnableBackNecklines(False)
                        EnableBackDartShapes(False)
                        cmbBShoulderDartLen.Enabled = False

                    Case 8
                        ' Code 8 turns off hem shape, back torso darts (count 2), dart shapes,
                        ' waist pleats, shoulder dart length and the centre-back extension, which
                        ' is zeroed.
                        EnableHemShape(False)
                        EnableBackTorsoDarts(False, 2)
                        EnableBackDartShapes(False)
                        chkBWaistPleats.Enabled = False

                        cmbBShoulderDartLen.Enabled = False

                        cmbCbExtension.Enabled = False
                        cmbCbExtension.Text = 0
                        .CbExtension = 0


                        Select Case giGarmentType
                            Case 3, 7 ' restrict to no train
                                TrainStyleBtns(1).Enabled = False

                                ' A selected train style 1 falls back to 0, "No Train", and that
                                ' button is checked.
                                If udtStyle.TrainStyle = 1 Then
                                    udtStyle.TrainStyle = 0
                                    udtStyleText.TrainStyle = "No Train"
                                    TrainStyleBtns(udtStyle.TrainStyle).Checked = True
                                End If

                        End Select
                    Case 9
                        cmbBShoulderDartLen.Enabled = False
                    Case 3
                        ' Codes 2, 3 and 4 allow dart shapes except shape 2; a selected shape 2
                        ' reverts to 0, "Straight".
                        EnableBackDartShapes(True)

                        BDartStyleBtns(2).Enabled = False
                        If udtStyle.BDartShape = 2 Then
                            udtStyle.BDartShape = 0
                            udtStyleText.BDartShape = "Straight"
                            BDartStyleBtns(udtStyle.BDartShape).Checked = True
                        End If

                        cmbBShoulderDartLen.Enabled = True
                    Case 2
                        EnableBackDartShapes(True)

                        BDartStyleBtns(2).Enabled = False
                        If udtStyle.BDartShape = 2 Then
                            udtStyle.BDartShape = 0
                            udtStyleText.BDartShape = "Straight"
                            BDartStyleBtns(udtStyle.BDartShape).Checked = True
                        End If

                        cmbBShoulderDartLen.Enabled = True
                    Case 4
                        EnableBackDartShapes(True)

                        ' Code 4 also rules out back closures 3 and 4, resetting the closure if
                        ' one of them is selected.
                        BClosureBtns(3).Enabled = False
                        BClosureBtns(4).Enabled = False
                        Select Case udtStyle.BClosure
                            Case 3, 4
                                ResetBackClosureOption()
                        End Select

                        BDartStyleBtns(2).Enabled = False
                        If udtStyle.BDartShape = 2 Then
                            udtStyle.BDartShape = 0
                            udtStyleText.BDartShape = "Straight"
                            BDartStyleBtns(udtStyle.BDartShape).Checked = True
                        End If

                        cmbBShoulderDartLen.Enabled = True
                    Case 1
                        EnableBackDartShapes(True)
                        cmbBShoulderDartLen.Enabled = True
                End Select

                gbSetBackDarts = False
            Catch ex As Exception
                ' On failure the current method name goes to GeneralError, and gbSetBackDarts
                ' stays True because the reset above is skipped.
                Dim message As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                GeneralError(message, ex)
            End Try
        End With
    End Sub

End Module
