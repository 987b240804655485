' Keeps a Collections style's neckline, collar and closure choices consistent with each other, and
' rebuilds the neck-depth and collar-width drop-downs to match. The three Set routines each react
' to one choice: they rewrite fields of udtStyle and udtStyleText, update list, button and combo
' controls, and then call the Change routines. Those refill a combo's items and write a clamped
' value back into udtSetting before showing it. CollectionsEnableNecklineCombos is called after
' those refills, so it sees the final neckline values when it enables or disables controls.
' gbLoadStyle is read throughout: while it is True, many defaults are not imposed, and each Set
' routine raises its own gbSet flag for the length of its run.
Imports DevExpress.XtraEditors

Module modCollectionsNecklineNavigation

    '*******************************************************************************
    'Sets the Front Neck Style selections for a Collections style
    '*******************************************************************************
    Friend Sub SetCollectionsFrontNeckStyles()
        Dim bMultiple As Boolean = True
        Try
            ' gbSetFrontNeck stays True while this routine runs. It is cleared only at the end of
            ' the Try block, so an exception routed to the Catch leaves it set.
            gbSetFrontNeck = True

            ' Back necklines 4, 13, 16, 17 and 47 are ones the front neckline cases below can force.
            ' They go back to Jewel first, so a pairing left by the previous front neckline does
            ' not stick after the front changes.
            Select Case udtStyle.BNeckline
                Case 4, 13, 16, 17, 47
                    udtStyle.BNeckline = 1              'Jewel
                    udtStyleText.BNeckline = "Jewel"
                    lstBNeckStyles.SelectedItem = udtStyleText.BNeckline
            End Select

            ' Not (A Or B) is True only when no style is loading and the front neckline is 22. The
            ' same form on the next test pairs front 23 with back 13.
            If Not (gbLoadStyle Or (udtStyle.FNeckline <> 22)) Then
                udtStyle.BNeckline = 16
            End If

            If Not (gbLoadStyle Or (udtStyle.FNeckline <> 23)) Then
                udtStyle.BNeckline = 13
            End If

            ' The collar always drops to No Collar first. Only front necklines 11 and 12 below put
            ' a collar style back, as Notched or Shawl.
            udtStyle.CollarStyle = 0                    'No Collar
            udtStyleText.CollarStyle = "No Collar"
            lstCollarStyles.SelectedItem = udtStyleText.CollarStyle

            Select Case udtStyle.FNeckline
                Case 33
                    udtStyle.BNeckline = 17             'Crew +1/2"
                    udtStyleText.BNeckline = "Crew"

                Case 29
                    udtStyle.UClosure = 11              'Low V
                    udtStyle.LClosure = 11
                    udtStyleText.UClosure = "Vee Front"
                    udtStyleText.LClosure = "Vee Front"
                    ' Garment type 5 leaves the front hem depth combo as it was; every other
                    ' garment type gets it enabled for the Low V.
                    If giGarmentType <> 5 Then
                        cmbFHemDepth.Enabled = True
                    End If
                    EnableCollectionsFrontClosures(False)
                    EnableCollectionsHemlineSweep(False)

                Case 30, 59
                    udtStyle.UClosure = 12              'Diagonal
                    udtStyle.LClosure = 12
                    udtStyleText.UClosure = "Diagonal"
                    udtStyleText.LClosure = "Diagonal"

                Case 17

                    udtStyle.BNeckline = 4              'V Neck

                Case 4

                    udtStyle.BNeckline = 4          'V Neck

                Case 15

                    udtStyle.BNeckline = 11         'Jewel Neck

                Case 7

                    udtStyle.BNeckline = 10         'Square Neck

                Case 11

                    If udtStyle.CollarStyle <> 28 Then
                        udtStyle.CollarStyle = 26       'Notched
                        udtStyleText.CollarStyle = "Notched"
                    End If

                Case 12

                    udtStyle.CollarStyle = 27       'Shawl
                    udtStyleText.CollarStyle = "Shawl"

                Case 34, 35, 57

                    'Tailored, Cowl or Soft Collars
                    cmbCollar.Enabled = True


                Case 13
                    udtStyle.UClosure = 13      'Surplice
                    udtStyleText.UClosure = "Surplice"
                    udtStyle.LClosure = 13
                    udtStyleText.LClosure = "Surplice"

                Case 14
                    udtStyle.UClosure = 14      'Band
                    udtStyleText.UClosure = "Band"
                    udtStyle.LClosure = 14
                    udtStyleText.LClosure = "Band"

                Case 22
                    udtStyle.BNeckline = 16
                    ' ChangeBackNeckDepth is called only for this front neckline within this
                    ' routine.
                    ChangeBackNeckDepth()

                Case 23
                    udtStyle.BNeckline = 13

                Case 56
                    udtStyle.BNeckline = 47
                    udtStyleText.BNeckline = "Tunic"

            End Select

            ' Undoes a closure forced by an earlier front neckline, because each forced closure is
            ' kept only while the front neckline that sets it is still chosen. Example: switching
            ' front 29 to 1 leaves UClosure at 11, so the Case 11 test sees FNeckline 1 and calls
            ' ResetFrontClosureOption. Front 30 or 59 keeps Diagonal.
            Select Case udtStyle.UClosure

                Case 13 'Surplice

                    If udtStyle.FNeckline <> 13 Then
                        ResetFrontClosureOption()
                    End If

                Case 12 'Diagonal

                    If udtStyle.FNeckline <> 30 And udtStyle.FNeckline <> 59 Then
                        ResetFrontClosureOption()
                    End If

                Case 11 'Vee Front

                    If udtStyle.FNeckline <> 29 Then
                        ResetFrontClosureOption()
                    End If

                Case 14 'Band

                    If udtStyle.FNeckline <> 14 Then
                        ResetFrontClosureOption()
                    End If

            End Select

            ' Runs after the closure check. Front 56 therefore ends with ResetFrontClosureOption
            ' called and the front closure buttons disabled. Front 59 keeps its Diagonal closure
            ' but also has the buttons disabled.
            Select Case udtStyle.FNeckline
                Case 56
                    EnableCollectionsFrontClosures(False)
                    ResetFrontClosureOption()
                Case 59 'Low V-circle
                    EnableCollectionsFrontClosures(False)

            End Select

            ' The collar width and front depth lists are rebuilt from the front neckline just
            ' chosen. CollectionsEnableNecklineCombos runs last and reads the back neckline values
            ' set above.
            CollectionsChangeCollarWidth()
            CollectionsChangeFrontNeckDepth()
            AllFormSettings.EnableNeckShape()
            CollectionsEnableNecklineCombos()

            gbSetFrontNeck = False

        Catch ex As Exception
            Dim strModalName As String

            ' Each Try in this module handles errors the same way. The current method's name,
            ' taken by reflection, is passed with the exception to GeneralError, and nothing is
            ' rethrown.
            strModalName = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strModalName, ex)
        End Try
    End Sub

    '*******************************************************************************
    'Sets the Back Neckline selections for a Collections style
    '*******************************************************************************
    Friend Sub SetCollectionsBackNeckStyles()
        Dim bEnableDarts As Boolean = False
        Try
            ' gbSetBackNeck is raised for the run and lowered only on the normal path through the
            ' Try.
            gbSetBackNeck = True

            ' Decides whether the back darts list may be used. Back necklines 1 to 6, 18 and 22 to
            ' 24 allow darts only when udtSetting.ShoulderLength is 0. The second group forces No
            ' Darts. Any other back neckline leaves darts disabled, since bEnableDarts starts
            ' False, but keeps the stored BDarts value.
            Select Case udtStyle.BNeckline
                Case 1, 2, 3, 4, 5, 6

                    If udtSetting.ShoulderLength = 0 Then
                        bEnableDarts = True
                    End If

                Case 8, 13, 16, 25, 26, 27, 28, 30, 33, 37, 39, 40, 42, 43, 44, 45

                    bEnableDarts = False
                    udtStyle.BDarts = 0                     'No Darts
                    udtStyleText.BDarts = "No Darts"

                Case 22, 23, 24

                    If udtSetting.ShoulderLength = 0 Then
                        bEnableDarts = True
                    End If

                Case 18

                    If udtSetting.ShoulderLength = 0 Then
                        bEnableDarts = True
                    End If

            End Select
            ' Back neckline 45 blocks back closure 3: button 3 is disabled, and a style already on
            ' 3 moves to 1 (Back Zipper). BClosureBtns is indexed by the closure number, so the
            ' matching button gets checked.
            Select Case udtStyle.BNeckline
                Case 45
                    BClosureBtns(3).Enabled = False
                    If udtStyle.BClosure = 3 Then
                        udtStyle.BClosure = 1
                        udtStyleText.BClosure = "Back Zipper"
                        BClosureBtns(udtStyle.BClosure).Checked = True
                    End If

                Case 22, 23, 24, 30, 44
                    EnableCollectionsBackClosures(False)

            End Select

            ResetCollarOption()

            CollectionsChangeBackNeckDepth()
            CollectionsEnableNecklineCombos()
            AllFormSettings.EnableNeckShape()

            ' Chooses the number of back torso darts. Back 37 keeps darts only for upper lengths 2
            ' and 3, taking udtDefault's count unless loading. Back 26, 28, 35, 36 and 46 always
            ' get 0, even during a load. Every other back neckline takes the default count unless
            ' loading, in which case the stored count stays.
            Select Case udtStyle.BNeckline
                Case 37
                    Select Case udtStyle.ULength
                        Case 2, 3
                            If Not gbLoadStyle Then
                                udtStyle.NumBTorsoDarts = udtDefault.NumBTorsoDarts
                            End If
                        Case Else
                            udtStyle.NumBTorsoDarts = 0
                    End Select
                Case 26, 28, 35, 36, 46
                    udtStyle.NumBTorsoDarts = 0
                Case Else
                    If Not gbLoadStyle Then
                        udtStyle.NumBTorsoDarts = udtDefault.NumBTorsoDarts
                    End If
            End Select

            ' BTorsoDartBtns is indexed by the dart count, so the count must be a valid index into
            ' that array. A count of 0 checks the first button.
            BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True

            ' Front neckline 56 clears the back closure to No Closure. This happens after the back
            ' closure buttons were handled above, so no BClosureBtns entry is checked for it here.
            Select Case udtStyle.FNeckline
                Case 56
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"

            End Select

            ' The list shows udtStyleText.BDarts, which is No Darts for the forcing group. It is
            ' enabled only when the rules above allowed darts.
            lstBackDarts.SelectedItem = udtStyleText.BDarts
            lstBackDarts.Enabled = bEnableDarts

            gbSetBackNeck = False

        Catch ex As Exception
            Dim strModalName As String

            strModalName = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strModalName, ex)
        End Try
    End Sub


    '*******************************************************************************
    'Sets the Collar Style selections for a Collections style
    '*******************************************************************************
    Friend Sub SetCollectionsCollarStyles()
        Dim bMultiple As Boolean = False
        Try
            ' gbSetCollars marks the run and is cleared only when the Try completes.
            gbSetCollars = True

            ' Every collar change starts with no band and all three collar combos disabled. The
            ' cases below re-enable only what the chosen collar uses, so a combo left on by a
            ' previous collar is switched off.
            udtStyle.CollarBand = False

            cmbCollar.Enabled = False
            cmbCollarPoints.Enabled = False
            cmbCollarSpread.Enabled = False

            ' The width list is rebuilt before the enable decisions. Its range depends on
            ' FNeckline and CollarStyle, not on which combos end up enabled.
            CollectionsChangeCollarWidth()

            Select Case udtStyle.CollarStyle

                Case 1, 55
                    'Tailored, Cowl or Soft Collars
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    cmbCollarSpread.Enabled = True
                    ' Collar styles 1 and 55 also set CollarStyleLine; no other case here changes
                    ' it, so switching to another collar leaves the last value in place.
                    udtStyle.CollarStyleLine = 2        'Buttons & Buttonholes

                Case 2

                    'Chinese Collars
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True

                Case 30, 39
                    '"Cowl"
                    cmbCollar.Enabled = True
                    cmbCollarSpread.Enabled = True

                Case 10, 32

                    'Cowl or Band/flat Collars
                    EnableCollectionsBackClosures(False)
                    cmbCollar.Enabled = True


                Case 18, 21, 22, 24, 29, 43
                    'Standing Band/Mandarin, Dickey/Vest, Off Shoulder,
                    'Sweetheart or shaped necklines
                    cmbCollar.Enabled = True

                    ' These collars block upper closure 2: its button is disabled, and a style
                    ' already on closure 2 is reset through ResetFrontClosureOption. Nothing in
                    ' this routine enables the button again.
                    UClosureBtns(2).Enabled = False
                    If udtStyle.UClosure = 2 Then
                        ResetFrontClosureOption()
                    End If

                Case Else
                    ' Any other non-zero collar style gets only the width combo. Style 0 (No
                    ' Collar) leaves all three combos disabled.
                    If udtStyle.CollarStyle > 0 Then
                        cmbCollar.Enabled = True

                    End If

            End Select

            ' Any collar locks the back neckline: the back list is disabled, the back neckline
            ' becomes 1 (Jewel) and the back depth list is rebuilt for it. Only the stored values
            ' change here; lstBNeckStyles.SelectedItem is not updated. With no collar, the back
            ' list is enabled again.
            If udtStyle.CollarStyle > 0 Then
                lstBNeckStyles.Enabled = False
                udtStyle.BNeckline = 1              'Jewel
                udtStyleText.BNeckline = "Jewel"
                CollectionsChangeBackNeckDepth()
            Else
                lstBNeckStyles.Enabled = True
            End If

            gbSetCollars = False

        Catch ex As Exception
            Dim strModalName As String

            strModalName = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strModalName, ex)
        End Try
    End Sub


    '*******************************************************************************
    'Enables Neck Combos based on the specified front/back neckline style
    '*******************************************************************************
    Friend Sub CollectionsEnableNecklineCombos()

        ' Three Select blocks run in order, and each later one can overwrite the enabled state set
        ' by an earlier one, so the last matching rule wins. Example: front neckline 22 disables
        ' cmbFNeckDepth in the first block, but if udtStyleText.UStyle is Kaftan 1 the third block
        ' enables it again.
        Select Case udtStyle.FNeckline

            Case 22

                'Off Shoulder
                ResetCollectionsNeckPoint(False)

                cmbFNeckDepth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckSplit.Enabled = False

                ' Off Shoulder also zeroes the stored neck width and shows 0, so a width from an
                ' earlier neckline is not kept while the combo is disabled.
                udtSetting.NeckWidth = 0
                cmbNeckWidth.Text = "0"

            Case 20, 21

                'Sweet heart/One Shoulder
                ResetCollectionsNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

                udtSetting.NeckWidth = 0
                cmbNeckWidth.Text = "0"

            ' These front necklines also disable the back depth combo, which the second block may
            ' re-enable. SetCollectionsFrontNeckStyles pairs fresh picks of front 4, 7, 15 and 23
            ' with back 4, 10, 11 and 13, none of which is in that enable list, so for those picks
            ' the combo stays off.
            Case 4, 7, 15, 23

                'V neck/neckline close/neck yoke/pointed bib
                ResetCollectionsNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

            ' Any other front neckline re-enables the four front controls but leaves cmbBNeckDepth
            ' as it was. The second block then sets it only for back 16 and for back 1, 2, 3, 5,
            ' 6, 7 and 14.
            Case Else

                ResetCollectionsNeckPoint(True)
                cmbFNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = True
                cmbNeckSplit.Enabled = True

        End Select

        Select Case udtStyle.BNeckline

            Case 16

                'Tank top
                cmbBNeckDepth.Enabled = False

            Case 1, 2, 3, 5, 6, 7, 14

                cmbBNeckDepth.Enabled = True

        End Select

        ' Matches the exact style text held in udtStyleText.UStyle; a text not listed falls
        ' through and keeps the neckline-based states above. Sundress and Off Shoulder do not call
        ' ResetCollectionsNeckPoint, so the call made in the first block stands for them.
        Select Case udtStyleText.UStyle

            Case "Kaftan 1", "Kaftan 2", "Kameez Tunic"

                ResetCollectionsNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

            Case "Sari Blouse Pinafore", "Sari Blouse Strapless", "Kaftan One Shoulder"

                ResetCollectionsNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

            Case "Sari Blouse Sundress"

                'Tank-Strapless
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

            Case "Sari Blouse Off Shoulder"

                'Sleeveless/Shrug
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

            Case "Lehenga Skirt", "Afghan Pants", "Churidaar Pants", "Dhoti Pants", "Harem Pants", "Leggings", _
                "Patiala Pants", "Patiyala Salwaar Pants", "Pegged Harem Pants", "Salwaar Pants", "Slim Harem Pants", _
                "Tulip Pants", "Wrap Over Pants", "Yoked Harem Pants"

                ResetCollectionsNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

            Case "Asymmetry 3", "Square Hemline Top"
                ResetCollectionsNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

            Case "Diamond Insets"
                ResetCollectionsNeckPoint(False)
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

            Case "Yoked with Placket", "Kimono Yoke with Pleats", "Oversized Kimono", "Princess Pleats"

                'Back Yoke/Princess Seam
                ResetCollectionsNeckPoint(False)
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckSplit.Enabled = False

        End Select

    End Sub

    ''' <summary>
    ''' Runs the collar style rules, then sets the collar to No Collar and disables the collar list.
    ''' bEnable starts False and nothing in between changes it, so the If branch always runs.
    ''' SetCollectionsCollarStyles therefore sees the collar style as it was before the reset, and a
    ''' non-zero style still sets back neckline 1 and disables lstBNeckStyles.
    ''' </summary>
    Friend Sub EnableCollectionsCollarsTab()

        Dim bEnable As Boolean = False

        SetCollectionsCollarStyles()

        If bEnable = False Then
            udtStyle.CollarStyle = 0
            udtStyleText.CollarStyle = "No Collar"
        End If
        lstCollarStyles.Enabled = bEnable
        lstCollarStyles.SelectedItem = udtStyleText.CollarStyle

    End Sub

    ''' <summary>
    ''' Refills the front neck depth combo and brings udtSetting.FNeckDepth into that range. A few
    ''' named styles choose the list first; otherwise the front neckline does. Stored values are
    ''' shown multiplied by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits places, while the
    ''' clamps compare raw stored values.
    ''' </summary>
    Friend Sub CollectionsChangeFrontNeckDepth()

        ' iLoop is a Double so the For loops can step by fractions. Steps of 0.125, 0.25, 0.5 and
        ' 1.25 are exact in binary floating point, so each loop lands exactly on its end value.
        Dim iLoop As Double = 0, iLength As Double = 0

        Try

            ' For every front neckline except 5, 6 and 35, the neck shape is reset through
            ' AllFormSettings before the depth is recalculated.
            Select Case udtStyle.FNeckline

                Case 5, 6, 35

                Case Else

                    AllFormSettings.ResetNeckShape()

            End Select

            Select Case udtStyleText.UStyle

                Case "Diamond Insets"

                    cmbFNeckDepth.Properties.Items.Clear()

                    ' Diamond Insets ignores the front neckline. Inches give 5 to 8 in quarter
                    ' steps (13 items), and centimetres give 10 to 20 in whole steps (11 items).
                    ' Any other iUnits value leaves the list empty after the Clear.
                    Select Case udtGlobal.iUnits

                        Case 0

                            'inches

                            For iLoop = 5 To 8 Step 0.25
                                cmbFNeckDepth.Properties.Items.Add(iLoop)
                            Next iLoop


                        Case 1

                            For iLoop = 10 To 20 Step 1
                                cmbFNeckDepth.Properties.Items.Add(iLoop)
                            Next iLoop

                    End Select

                    ' Outside a load, a depth below 5 is raised to 5, and larger depths are kept.
                    If Not (gbLoadStyle Or (udtSetting.FNeckDepth >= 5)) Then
                        udtSetting.FNeckDepth = 5
                    End If

                    cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                Case "Sari Blouse Sundress" 'Tank-Strapless

                    cmbFNeckDepth.Properties.Items.Clear()
                    ' The sundress list is sized by dUnits for either unit setting and steps by
                    ' 0.5. With a dUnits of 1 it holds 0, 0.5 up to 3, seven items in all. Outside
                    ' a load the sundress starts with no front depth.
                    Dim iLength1 As Double = CDbl(3) * CDbl(udtGlobal.dUnits)
                    For iLoop = 0 To iLength1 Step 0.5
                        cmbFNeckDepth.Properties.Items.Add(iLoop)
                    Next iLoop

                    If gbLoadStyle = False Then
                        udtSetting.FNeckDepth = 0
                    End If

                    cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                Case "Sari Blouse Off Shoulder"

                    cmbFNeckDepth.Properties.Items.Clear()
                    ' CInt rounds 4 * dUnits to a whole number, and the list steps by 1 from 0 up
                    ' to that number. Outside a load the depth starts at 3.
                    Dim iLength2 As Double = CInt(4 * udtGlobal.dUnits)
                    For iLoop = 0 To iLength2
                        cmbFNeckDepth.Properties.Items.Add(iLoop)
                    Next iLoop

                    If gbLoadStyle = False Then
                        udtSetting.FNeckDepth = 3
                    End If

                    cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                Case Else

                    Select Case udtStyle.FNeckline

                        ' Inches give -0.5 to 2 in eighths (21 items), and centimetres give -1 to
                        ' 5 (7 items). Outside a load, a stored depth above 1 is replaced by
                        ' udtDefault.FNeckDepth, so 1.5 is reset and 0.75 is kept.
                        Case 1, 30, 32, 33
                            cmbFNeckDepth.Properties.Items.Clear()


                            Select Case udtGlobal.iUnits

                                Case 0

                                    'inches
                                    For iLoop = -0.5 To 2 Step 0.125
                                        cmbFNeckDepth.Properties.Items.Add(iLoop)
                                    Next iLoop

                                Case 1

                                    For iLoop = -1 To 5 Step 1
                                        cmbFNeckDepth.Properties.Items.Add(iLoop)
                                    Next iLoop

                            End Select

                            If Not (gbLoadStyle Or (udtSetting.FNeckDepth <= 1)) Then
                                udtSetting.FNeckDepth = udtDefault.FNeckDepth
                            End If

                        Case 24, 25

                            ' Inches give 1 to 4 in eighths (25 items), and centimetres give 2.5
                            ' to 10 in halves. Outside a load, any depth above 4 becomes 1: for
                            ' example 4.5 becomes 1 and 3 stays.
                            cmbFNeckDepth.Properties.Items.Clear()

                            Select Case udtGlobal.iUnits

                                Case 0

                                    'inches
                                    For iLoop = 1 To 4 Step 0.125
                                        cmbFNeckDepth.Properties.Items.Add(iLoop)
                                    Next iLoop

                                Case 1

                                    For iLoop = 2.5 To 10 Step 0.5
                                        cmbFNeckDepth.Properties.Items.Add(iLoop)
                                    Next iLoop

                            End Select

                            If Not (gbLoadStyle Or (udtSetting.FNeckDepth <= 4)) Then
                                udtSetting.FNeckDepth = 1
                            End If

                        Case 38

                            cmbFNeckDepth.Properties.Items.Clear()
                            ' The list runs in whole steps from 6 to CInt(Cf * dUnits) and is
                            ' empty when that end is below 6. A depth strictly between 6 and
                            ' CInt(Cf) is kept, only rounded to RoundUnits places, even during a
                            ' load; otherwise, outside a load, it becomes CInt(Cf). Example: with
                            ' Cf 14.3, a depth of 6 becomes 14 and a depth of 9 is kept.
                            For iLoop = 6 To CInt(udtMeas.Cf * udtGlobal.dUnits)
                                cmbFNeckDepth.Properties.Items.Add(iLoop)
                            Next iLoop

                            If (udtSetting.FNeckDepth > 6) And (udtSetting.FNeckDepth < CInt(udtMeas.Cf)) Then
                                udtSetting.FNeckDepth = Math.Round(CDbl(udtSetting.FNeckDepth), udtGlobal.RoundUnits)
                            Else
                                If Not gbLoadStyle Then
                                    udtSetting.FNeckDepth = CInt(udtMeas.Cf)
                                End If

                            End If

                        Case 22

                            ' Inches give 0 to 2 in eighths (17 items), and centimetres give 0 to
                            ' 5 in halves (11 items).
                            cmbFNeckDepth.Properties.Items.Clear()

                            Select Case udtGlobal.iUnits

                                Case 0

                                    'inches
                                    cmbFNeckDepth.Properties.Items.Clear()
                                    For iLoop = 0 To 2 Step 0.125
                                        cmbFNeckDepth.Properties.Items.Add(iLoop)
                                    Next iLoop

                                Case 1

                                    'centimeters
                                    cmbFNeckDepth.Properties.Items.Clear()
                                    For iLoop = 0 To 5 Step 0.5
                                        cmbFNeckDepth.Properties.Items.Add(iLoop)
                                    Next iLoop

                            End Select

                            ' Reads as "not loading and depth above 2". Any such depth becomes 2.
                            If Not (gbLoadStyle Or (udtSetting.FNeckDepth <= 2)) Then
                                udtSetting.FNeckDepth = 2
                            End If

                        Case 11, 12

                            cmbFNeckDepth.Properties.Items.Clear()
                            ' Computes iLength, the largest allowed depth, from the upper length.
                            ' It then clamps any depth below Cf / 2 or above iLength, and this
                            ' clamp runs even during a load. Example with ULength 1 and Cf 16:
                            ' iLength is 15, so a depth of 7 (below 8) or 15.5 becomes 14.
                            Select Case udtStyle.ULength

                                Case 1

                                    iLength = CDbl(udtMeas.Cf - 1)
                                    If (udtSetting.FNeckDepth < CDbl(udtMeas.Cf / 2)) Or (udtSetting.FNeckDepth > iLength) Then
                                        udtSetting.FNeckDepth = iLength - 1
                                    End If

                                Case 2, 3

                                    'Waist
                                    iLength = CDbl(udtMeas.Cf - udtSetting.RaiseWaist)
                                    If (udtSetting.FNeckDepth < CDbl(udtMeas.Cf / 2)) Or (udtSetting.FNeckDepth > iLength) Then
                                        udtSetting.FNeckDepth = iLength - 1
                                    End If

                                Case Else

                                    Select Case udtStyleText.UStyle

                                        Case "Peplum", "Cropped", "Crop Top"

                                            'Waist
                                            iLength = CDbl(udtMeas.Cf - 1)
                                            If (udtSetting.FNeckDepth < CDbl(udtMeas.Cf / 2)) Or (udtSetting.FNeckDepth > iLength) Then
                                                udtSetting.FNeckDepth = iLength - 1
                                            End If

                                        Case Else

                                            'Hips
                                            iLength = CDbl(udtMeas.Cf + (udtSetting.HipDepth / 2))
                                            If (udtSetting.FNeckDepth < CDbl(udtMeas.Cf / 2)) Or (udtSetting.FNeckDepth > iLength) Then
                                                udtSetting.FNeckDepth = udtMeas.Cf
                                            End If

                                    End Select

                            End Select

                            ' The list starts at 4 and runs up to the limit just computed: in
                            ' halves up to iLength for inches, and in whole steps up to
                            ' CInt(iLength * dUnits) for centimetres.
                            Select Case udtGlobal.iUnits

                                Case 0

                                    'inches
                                    For iLoop = 4 To iLength Step 0.5
                                        cmbFNeckDepth.Properties.Items.Add(iLoop)
                                    Next iLoop

                                Case 1

                                    'centimeters
                                    For iLoop = 4 To CInt(iLength * udtGlobal.dUnits)
                                        cmbFNeckDepth.Properties.Items.Add(iLoop)
                                    Next iLoop

                            End Select

                        ' Front 4 and 7 keep the list left by the previous call, but the text
                        ' below is still refreshed from the stored depth.
                        Case 4, 7

                        Case Else

                            cmbFNeckDepth.Properties.Items.Clear()
                            ' Any other front neckline gets whole steps from 1 up to CInt((Cf +
                            ' HipDepth / 2) * dUnits). A depth strictly between 2 and Cf / 2 is
                            ' kept and rounded, even during a load; otherwise, outside a load, it
                            ' becomes 5. Example: with Cf 16, a depth of 6 is kept while 8 or 2
                            ' becomes 5.
                            For iLoop = 1 To CInt((udtMeas.Cf + (udtSetting.HipDepth / 2)) * udtGlobal.dUnits)
                                cmbFNeckDepth.Properties.Items.Add(iLoop)
                            Next iLoop

                            If (udtSetting.FNeckDepth > 2) And (udtSetting.FNeckDepth < CDbl(udtMeas.Cf / 2)) Then
                                udtSetting.FNeckDepth = Math.Round(CDbl(udtSetting.FNeckDepth), udtGlobal.RoundUnits)
                            Else
                                If gbLoadStyle = False Then
                                    udtSetting.FNeckDepth = 5
                                End If
                            End If

                    End Select

                    cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select


        Catch ex As Exception
            Dim strModalName As String

            strModalName = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strModalName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works like CollectionsChangeFrontNeckDepth for the back neck depth. One named style chooses
    ''' the list; otherwise the back neckline does. udtSetting.BNeckDepth is then clamped into that
    ''' range and shown multiplied by dUnits.
    ''' </summary>
    Friend Sub CollectionsChangeBackNeckDepth()
        Dim iLoop As Double = 0

        Try

            Select Case udtStyleText.UStyle
                Case "Sari Blouse Off Shoulder"

                    cmbBNeckDepth.Properties.Items.Clear()

                    ' Unlike the front list, the Off Shoulder back list starts at 1, not 0.
                    ' Outside a load the back depth starts at 3.
                    For iLoop = 1 To CInt(4 * udtGlobal.dUnits)
                        cmbBNeckDepth.Properties.Items.Add(iLoop)
                    Next iLoop

                    If gbLoadStyle = False Then
                        udtSetting.BNeckDepth = 3
                    End If

                    cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                Case Else

                    Select Case udtStyle.BNeckline
                        Case 1, 10, 11, 17, 47

                            ' Inches give -0.5 to 1.5 in eighths (17 items), and centimetres give
                            ' -1 to 4 (6 items). Outside a load, a depth above 1.5 is replaced by
                            ' udtDefault.BNeckDepth.
                            cmbBNeckDepth.Properties.Items.Clear()

                            Select Case udtGlobal.iUnits

                                Case 0

                                    'inches
                                    For iLoop = -0.5 To 1.5 Step 0.125
                                        cmbBNeckDepth.Properties.Items.Add(iLoop)
                                    Next iLoop

                                Case 1

                                    For iLoop = -1 To 4 Step 1
                                        cmbBNeckDepth.Properties.Items.Add(iLoop)
                                    Next iLoop

                            End Select

                            If Not (gbLoadStyle Or (udtSetting.BNeckDepth <= 1.5)) Then
                                udtSetting.BNeckDepth = udtDefault.BNeckDepth
                            End If

                        Case 16

                            ' Back 16 lists 0 to 1 in eighths (9 items) for inches and 0 to 2.5 in
                            ' halves for centimetres. Outside a load, any depth above 1 becomes 0.
                            cmbBNeckDepth.Properties.Items.Clear()

                            Select Case udtGlobal.iUnits

                                Case 0

                                    'inches
                                    For iLoop = 0 To 1 Step 0.125
                                        cmbBNeckDepth.Properties.Items.Add(iLoop)
                                    Next iLoop

                                Case 1

                                    For iLoop = 0 To 2.5 Step 0.5
                                        cmbBNeckDepth.Properties.Items.Add(iLoop)
                                    Next iLoop

                            End Select

                            If Not (gbLoadStyle Or (udtSetting.BNeckDepth <= 1)) Then
                                udtSetting.BNeckDepth = 0
                            End If

                        Case 18 'Collar with vest/dickey effect

                            ' Same rule as front neckline 38: whole steps from 6 to CInt(Cf *
                            ' dUnits), with a depth strictly between 6 and CInt(Cf) kept after
                            ' rounding, and otherwise set to CInt(Cf) when not loading.
                            cmbBNeckDepth.Properties.Items.Clear()
                            For iLoop = 6 To CInt(udtMeas.Cf * udtGlobal.dUnits)
                                cmbBNeckDepth.Properties.Items.Add(iLoop)
                            Next iLoop

                            If (udtSetting.BNeckDepth > 6) And (udtSetting.BNeckDepth < CInt(udtMeas.Cf)) Then
                                udtSetting.BNeckDepth = Math.Round(CDbl(udtSetting.BNeckDepth), udtGlobal.RoundUnits)
                            Else
                                If gbLoadStyle = False Then
                                    udtSetting.BNeckDepth = CInt(udtMeas.Cf)
                                End If

                            End If

                        ' Back 4 keeps the previous list, but its text is still refreshed below.
                        Case 4

                        Case Else

                            ' The inch list runs in halves from 1 to Cf + HipDepth / 2, and the
                            ' centimetre list runs in whole steps up to CInt of that sum times
                            ' dUnits. Unlike the front default, no range check keeps the stored
                            ' depth: outside a load it always becomes 5.
                            cmbBNeckDepth.Properties.Items.Clear()
                            Select Case udtGlobal.iUnits

                                Case 0

                                    'inches
                                    For iLoop = 1 To CDbl(udtMeas.Cf + (udtSetting.HipDepth / 2)) Step 0.5
                                        cmbBNeckDepth.Properties.Items.Add(iLoop)
                                    Next iLoop

                                Case 1

                                    'centimeters
                                    For iLoop = 1 To CInt((udtMeas.Cf + (udtSetting.HipDepth / 2)) * udtGlobal.dUnits)
                                        cmbBNeckDepth.Properties.Items.Add(iLoop)
                                    Next iLoop

                            End Select


                            If gbLoadStyle = False Then
                                udtSetting.BNeckDepth = 5
                            End If

                    End Select

                    cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            End Select

        Catch ex As Exception
            Dim strModalName As String

            strModalName = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strModalName, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Refills the collar width combo and clamps udtSetting.CollarWidth to it, with front neckline
    ''' 33 taking precedence over the collar style. Centimetre items are rounded to one decimal
    ''' using Math.Round's default round-half-to-even, so 1.25 shows as 1.2 and 3.75 as 3.8.
    ''' </summary>
    Friend Sub CollectionsChangeCollarWidth()
        Dim iLoop As Double = 0

        Try
            cmbCollar.Properties.Items.Clear()

            Select Case udtStyle.FNeckline

                Case 33

                    'Crew + 1/2
                    Select Case udtGlobal.iUnits

                        Case 0

                            'inches
                            For iLoop = 1 To 2 Step 0.5
                                cmbCollar.Properties.Items.Add(iLoop)
                            Next iLoop

                        Case 1

                            'centimeters
                            For iLoop = 2.5 To 5 Step 1.25
                                cmbCollar.Properties.Items.Add(Math.Round(iLoop, 1))
                            Next iLoop

                    End Select


                    ' Front 33 always sets the width to 1, even during a load. Its list is 1, 1.5
                    ' and 2 in inches, or 2.5, 3.8 and 5 in centimetres.
                    udtSetting.CollarWidth = 1

                Case Else
                    Select Case udtStyle.CollarStyle

                        Case 19, 20

                            ' Collar styles 19 and 20 use a wide range: a width below 4 or above
                            ' 12 becomes 6, whether or not a style is loading. The lists are 4 to
                            ' 12 in halves or 10 to 30 in 1.25 steps, 17 items each.
                            If (udtSetting.CollarWidth < 4) Or (udtSetting.CollarWidth > 12) Then
                                udtSetting.CollarWidth = 6
                            End If

                            Select Case udtGlobal.iUnits

                                Case 0

                                    'inches
                                    For iLoop = 4 To 12 Step 0.5
                                        cmbCollar.Properties.Items.Add(iLoop)
                                    Next iLoop

                                Case 1

                                    'centimeters
                                    For iLoop = 10 To 30 Step 1.25
                                        cmbCollar.Properties.Items.Add(Math.Round(iLoop, 1))
                                    Next iLoop

                            End Select

                        Case Else

                            ' Other collars cap the width, so anything above 5 drops to 2. Inches
                            ' list 0.5 to 6 in eighths (45 items), and centimetres list 1.25 to 15
                            ' in 1.25 steps (12 items).
                            If udtSetting.CollarWidth > 5 Then
                                udtSetting.CollarWidth = 2
                            End If

                            Select Case udtGlobal.iUnits

                                Case 0 'inches

                                    For iLoop = 0.5 To 6 Step 0.125
                                        cmbCollar.Properties.Items.Add(iLoop)
                                    Next iLoop

                                Case 1 'centimeters

                                    For iLoop = 1.25 To 15 Step 1.25
                                        cmbCollar.Properties.Items.Add(Math.Round(iLoop, 1))
                                    Next iLoop

                            End Select

                    End Select

            End Select

            ' The width shown is the stored value times dUnits, rounded to RoundUnits places.
            cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

        Catch ex As Exception
            Dim strModalName As String

            strModalName = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(strModalName, ex)
        End Try
    End Sub
End Module
