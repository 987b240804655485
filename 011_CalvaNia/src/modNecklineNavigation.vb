' Keeps a garment style's neckline choices consistent with its closures, darts, collars and hem
' options whenever a front or back neckline is chosen. Both routines read and write the shared
' udtStyle codes, and the udtStyleText labels that go with them. They enable or disable option
' button arrays indexed by those same codes, and call a Reset routine when the current selection
' is no longer allowed. Each routine raises its own gbSet flag for its whole run and clears it at
' the end, while other routines' gbSet flags decide which Enable...ByStyle calls run. The first
' pairing checks are skipped while gbLoadStyle is True.
Option Explicit On

Partial Module modNecklineNavigation

    ''' <summary>
    ''' Runs after a front neckline change in four stages. It first drops back-neckline and closure
    ''' values that no longer pair with the front neckline, then re-enables dependent options. Next
    ''' it forces the values that the new front neckline dictates. Last it recomputes collar width,
    ''' neck depths and combo states.
    ''' </summary>
    Friend Sub SetFrontNeckStyles()
        Try
            gbSetFrontNeck = True

            If Not gbLoadStyle And udtStyle.FNeckline = 33 Then                     'set back neckline to Crew
                udtStyle.BNeckline = 17
            End If
            ' Runs after the Crew check above, so a style switched to Crew keeps back neckline 17.
            ' For example, FNeckline 33 sets BNeckline 17 and this test fails, while moving from
            ' Crew to any other front neckline leaves BNeckline 17 and triggers the reset.
            If Not gbLoadStyle And udtStyle.BNeckline = 17 And udtStyle.FNeckline <> 33 Then    'the back neckline is Crew,
                ResetBackNecklineOption()                                                       'so reset the back necklines combo box
            End If
            If Not gbLoadStyle And udtStyle.FNeckline = 22 Then                     'set back neckline to Straight
                udtStyle.BNeckline = 16
            End If

            ' Same pairing for Straight: back neckline 16 is kept only while the front neckline is
            ' 22.
            If Not gbLoadStyle And udtStyle.BNeckline = 16 And udtStyle.FNeckline <> 22 Then
                ResetBackNecklineOption()
            End If

            ' Back neckline codes 4, 10, 11, 13 and 16 are reset whatever the front neckline is,
            ' and each of them can be set again by the front-neckline Select below. Codes 12, 14
            ' and 15 are left as they are.
            Select Case udtStyle.BNeckline
                Case 4, 10, 11, 13, 16
                    ResetBackNecklineOption()                                       'reset back neckline
                    Exit Select
                Case 12             'Cowl
                Case 14             'Dropped
                Case 15             'Ruffle Front
            End Select

            ' Each of these upper closures requires one front neckline code: 13 needs 13, 12 needs
            ' 30, 11 needs 29 and 14 needs 14. Any other front neckline resets the closure choice.
            ' The reverse direction, front neckline forcing the closure, happens in the Select
            ' near the end.
            Select Case udtStyle.UClosure
                Case 13                 'Surplice
                    If udtStyle.FNeckline <> 13 Then                'Set to Surplice
                        ResetFrontClosureOption()
                    End If
                Case 12                 'Diagonal
                    If udtStyle.FNeckline <> 30 Then                'Set to Diagonal
                        ResetFrontClosureOption()
                    End If
                Case 11                                             '45 Degree
                    If udtStyle.FNeckline <> 29 Then                 'Set to True V-Shape
                        ResetFrontClosureOption()
                    End If
                Case 14                 'Band
                    If udtStyle.FNeckline <> 14 Then                'Set to Band
                        ResetFrontClosureOption()
                    End If
            End Select


            ResetCollarOption()

            EnableHemSweepByStyle()

            ' Each Enable step is skipped while its gbSet flag is True, the same way
            ' gbSetFrontNeck and gbSetBackNeck are held True during this module's routines.
            If gbSetFrontClosure = False Then EnableFrontClosuresByStyle()  'Enable appropriate closures

            If gbSetBackClosure = False Then EnableBackClosuresByStyle()  'Enable appropriate closures

            If gbSetBackNeck = False Then EnableBackNecklinesByStyle()  'Enable appropriate back necklines

            If gbSetFrontDarts = False Then EnableFrontDartsByStyle()  'Enable appropriate Front darts

            If gbSetBackDarts = False Then EnableBackDartsByStyle()  'Enable appropriate Back darts

            If gbSetCollars = False Then EnableCollarStylesByNeckline()

            ' Hem shape and hem treatment options are not re-enabled for garment type 5.
            If Not gbSetHemShape And giGarmentType <> 5 Then
                EnableHemShapeByStyle()
            End If
            If Not gbSetHemTreatment And giGarmentType <> 5 Then
                EnableHemlineTreatmentByStyle()
            End If

            ' Forces dependent values from the front neckline code. Where closures are set, upper
            ' and lower closure get the same code and label. Front necklines not listed leave the
            ' other values unchanged.
            Select Case udtStyle.FNeckline                  'Set Front and Back closure
                Case 33                                         'Crew
                    udtStyle.BNeckline = 17
                    udtStyleText.BNeckline = "Crew"
                Case 29                                         '45 degree
                    udtStyle.UClosure = 11
                    udtStyle.LClosure = 11
                    udtStyleText.UClosure = "Vee Front"
                    udtStyleText.LClosure = "Vee Front"
                    ' The 45 degree neckline turns hem sweep off and, except for garment type 5,
                    ' enables the front hem depth combo.
                    If giGarmentType <> 5 Then cmbFHemDepth.Enabled = True
                    AllFormSettings.EnableHemlineSweep(False)
                Case 30                                         'Diagonal
                    udtStyle.UClosure = 12
                    udtStyle.LClosure = 12
                    udtStyleText.UClosure = "Diagonal"
                    udtStyleText.LClosure = "Diagonal"
                Case 17                                         'Plunge
                    udtStyle.BNeckline = 4
                Case 4                                          'Rectangle
                    udtStyle.BNeckline = 4
                Case 15                                         'Ruffle Front
                    udtStyle.BNeckline = 11
                Case 7                                          'Notched Back
                    udtStyle.BNeckline = 10
                Case 11                                         'More than just square
                    ' Collar style 28 is kept; any other collar is replaced by 26, and the radio
                    ' button at index 26 is checked.
                    If udtStyle.CollarStyle <> 28 Then
                        udtStyle.CollarStyle = 26                        'Change to Notch Collar
                        udtStyleText.CollarStyle = "Notched"
                        CollarBtns(udtStyle.CollarStyle).Checked = True                    'Set the new option
                    End If
                Case 12                                         'Shawl
                    udtStyle.CollarStyle = 27                            'Set style to Shawl
                    udtStyleText.CollarStyle = "Shawl"
                Case 34, 35                                     'Contoured Round, Contoured V-Shape
                    cmbCollar.Enabled = True
                Case 13                                         'Surplice
                    udtStyle.UClosure = 13
                    udtStyleText.UClosure = "Surplice"
                    udtStyle.LClosure = 13
                    udtStyleText.LClosure = "Surplice"
                Case 14                                         'Band
                    udtStyle.UClosure = 14
                    udtStyleText.UClosure = "Band"
                    udtStyle.LClosure = 14
                    udtStyleText.LClosure = "Band"
                Case 22                                         'Straight
                    udtStyle.BNeckline = 16
                    ChangeBackNeckDepth()
                Case 23                                         '2-Piece
                    udtStyle.BNeckline = 13
            End Select

            ' Recomputed only after all style codes above are settled, so sizes and combo states
            ' use the final values; the flag is cleared last.
            ChangeCollarWidth()
            ChangeFrontNeckDepth()
            AllFormSettings.EnableNeckShape()
            EnableNecklineCombos()
            gbSetFrontNeck = False
        Catch ex As Exception
            Dim source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(source, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Runs after a back neckline change. It refreshes back closures and darts, then disables the
    ''' closure, dart and front-neckline buttons that the chosen back neckline rules out. Any
    ''' current selection that has just become disabled is reset.
    ''' </summary>
    Friend Sub SetBackNeckStyles()
        Try
            gbSetBackNeck = True

            If gbSetBackClosure = False Then EnableBackClosuresByStyle()  'Enable appropriate closures

            If gbSetBackDarts = False Then EnableBackDartsByStyle()  'Enable appropriate Back darts

            Select Case udtStyle.BNeckline
                Case 1
                    EnableBackClosuresByStyle()
                ' Lacing closures, buttons 2 and 4, are disabled after the by-style enable, so
                ' this case overrides it. For example, BClosure 4 with back neckline 3 is reset.
                Case 2, 3, 5, 6
                    EnableBackClosuresByStyle()
                    BClosureBtns(4).Enabled = False     'Lacing Diagonal
                    BClosureBtns(2).Enabled = False     'Lacing
                    Select Case udtStyle.BClosure
                        Case 2, 4
                            ResetBackClosureOption()
                    End Select

                    UBDartBtns(2).Enabled = False       'Inverted Pleat
                    UBDartBtns(4).Enabled = False       'Inverted Side Pleat
                    UBDartBtns(7).Enabled = False       'Inverted Pleat 1/4"
                    Select Case udtStyle.BDarts
                        Case 2, 4, 7
                            ResetBackDartOption()
                    End Select

                Case 7, 14  'Notched, Round
                    ' Every back closure is disabled first, then only buttons 0, 1 and 3 are
                    ' turned back on.
                    EnableBackClosures(False)
                    BClosureBtns(0).Enabled = True      'None
                    BClosureBtns(1).Enabled = True      'Button and Loop
                    BClosureBtns(3).Enabled = True      'Zipper

                    UBDartBtns(2).Enabled = False       'Inverted Pleat
                    UBDartBtns(4).Enabled = False       'Inverted Side Pleat
                    UBDartBtns(7).Enabled = False       'Inverted Pleat 1/4"
                    Select Case udtStyle.BDarts
                        Case 2, 4, 7
                            ResetBackDartOption()
                    End Select

                Case 4, 17  '(EVIL) check necklines
                    UBDartBtns(2).Enabled = False       'Inverted Pleat
                    UBDartBtns(4).Enabled = False       'Inverted Side Pleat
                    UBDartBtns(7).Enabled = False       'Inverted Pleat 1/4"
                    Select Case udtStyle.BDarts
                        Case 2, 4, 7
                            ResetBackDartOption()
                    End Select

                Case 16 'Straight
                    EnableBackDarts(False)

                Case 8, 9   'Stickup, Stand
                    ' Both back groups are off for these necklines, and front necklines 20 and 21
                    ' plus front darts 10 and 11 are disabled, with any current selection among
                    ' them reset.
                    EnableBackDarts(False)
                    EnableBackClosures(False)

                    ResetBackDartOption()
                    FNeckBtns(20).Enabled = False
                    FNeckBtns(21).Enabled = False
                    If udtStyle.FNeckline = 20 Or udtStyle.FNeckline = 21 Then
                        ResetFrontNecklineOption()
                    End If

                    UFDartBtns(11).Enabled = False      'Side Pleat
                    UFDartBtns(10).Enabled = False      'Pleat 1/4"
                    Select Case udtStyle.FDarts
                        Case 10, 11
                            ResetFrontDartOption()
                    End Select

            End Select

            ' Back neck depth and combos are updated after all resets so they reflect the final
            ' codes.
            ChangeBackNeckDepth()
            EnableNecklineCombos()
            gbSetBackNeck = False
        Catch ex As Exception

            Dim source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(source, ex)
        End Try

    End Sub

End Module
