Imports DevExpress.XtraEditors

Friend Module modInfantNavigation

    ''' <summary>
    ''' The steps run in a fixed order: length list, closures, necklines, arm, crotch and neck
    ''' shape, then the baseline, then the style overrides. Later steps overwrite earlier ones;
    ''' Overalls, for example, re-enables closures that the closure step disabled.
    ''' </summary>
    Friend Sub ResetInfantStyles()
        ' Only ChangeInfantFinishedLength(2) for Skirt sets this flag, and that list is measured
        ' without Cb. This call rebuilds the Cb-based list. It also runs when Skirt is picked
        ' again, and the Skirt case then swaps the list back.
        If gbLengthChanged = True Then
            ChangeInfantFinishedLength(1)
        End If
        ' The closure reset inside EnableInfantClosures runs in both branches; style cases below
        ' may force a closure afterwards.
        Select Case udtStyleText.UStyle
            Case "Bloomers", "Overalls", "Panel Pants", "Sleeper", "Swaddling", "Bunting", "Pants", "Kimono", "Skirt", "Shrug"
                'Hide Closure Options
                EnableInfantClosures(False)
            Case Else
                EnableInfantClosures(True)
        End Select

        Select Case udtStyleText.UStyle
            Case "Raglan", "Kimono", "Yoked Dress", "Sundress", "Skirt", "Pants", "Bloomers", "Playsuit", "Overalls", "Panel Pants", "Sleeper", "Swaddling", "Bunting", "Shrug"
                EnableInfantFrontNecklines(False)
            Case Else
                EnableInfantFrontNecklines(True)
        End Select

        Select Case udtStyleText.UStyle
            Case "Tee Shirt", "Raglan", "Kimono", "Sundress", "Skirt", "Pants", "Bloomers", "Playsuit", "Overalls", "Panel Pants", "Sleeper", "Swaddling", "Bunting", "Shrug"
                AllFormSettings.EnableArmShape(False)
            Case Else
                AllFormSettings.EnableArmShape(True)
        End Select

        ' Bloomers is not listed, so its crotch shape stays off even though its case enables the
        ' crotch controls.
        Select Case udtStyleText.UStyle
            Case "Pants", "Playsuit", "Overalls", "Panel Pants", "Sleeper"
                AllFormSettings.EnableCrotchShape(True)
            Case Else
                AllFormSettings.EnableCrotchShape(False)
        End Select

        AllFormSettings.EnableNeckShape()

        ' EnableInfantSettings puts every control back to its baseline, so it must run before
        ' EnableInfantInitialStyleSettings, whose style cases turn controls back on. Swapping the
        ' two calls would undo every style-specific enable.
        EnableInfantSettings()

        EnableInfantInitialStyleSettings()

    End Sub

    Friend Sub EnableInfantInitialStyleSettings()

        'Don't change these settings between skirt/shorts - styles
        udtStyle.HemlineSweep = 1
        ' The sweep resets to Straight on each call; Sundress alone sets Flared below.
        udtStyleText.HemlineSweep = "Straight"

        ' The reset happens only on a real style change, so re-running for the same style keeps
        ' the user's collar, sleeve and cuff.
        If gbInfantStyleChanged = True Then
            ' Do Not Reset Style If Pants To Pants Or Shorts To Shorts Because Style Will Default
            ' To No Collar And No Sleeve Which Are Not Valid Options For Infant Pants
            udtStyle.CollarStyle = 0
            udtStyleText.CollarStyle = "No Collar"
            CollarBtns(udtStyle.CollarStyle).Checked = True
            udtStyle.SleeveStyle = 0
            udtStyleText.SleeveStyle = "No Sleeve"
            SleeveBtns(udtStyle.SleeveStyle).Checked = True
            udtStyle.SleeveCuff = 0
            udtStyleText.SleeveCuff = "No Cuff"
            SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
        End If

        'Set Closure To Front Button When Switching From One Piece Dress With Front Zipper
        If udtStyle.UClosure = 13 Then
            udtStyle.UClosure = 1
            udtStyleText.UClosure = "Front Button"
            UClosureBtns(udtStyle.UClosure).Checked = True
            udtStyle.BClosure = 0
            udtStyleText.BClosure = "No Closure"
            'Set Neckline To Jewel Neck When Switching From One Piece With Front Zipper
            udtStyle.FNeckline = 1
            udtStyleText.FNeckline = "Jewel"
            FNeckBtns(udtStyle.FNeckline).Checked = True
        End If

        ' Every style gets Gathered. Only Two Piece Dress turns the Gathered and Pleated buttons
        ' back on afterwards.
        udtStyle.LStyle = 1
        udtStyleText.LStyle = "Gathered"
        DressSkirtBtns(udtStyle.LStyle).Checked = True

        'Disable Bishop Cuff Option - Causes Incorrect Hem Pattern
        HemBtns(12).Enabled = False
        ' This reset runs before the style Select, so a saved treatment 12 becomes None even for
        ' Pants and Sleeper, which re-enable button 12 below.
        If udtStyle.HemlineTreatment = 12 Then
            udtStyle.HemlineTreatment = 0
            udtStyleText.HemlineTreatment = "None"
            HemBtns(udtStyle.HemlineTreatment).Checked = True
        End If

        Select Case udtStyleText.UStyle
            Case "Shirt"
                udtStyle.ArmholeType = 1 'Set Armhole Type To Set-In Sleeve
                chkLapShoulder.Enabled = True
                chkShoulderPlacket.Enabled = True
                ' While a saved style is loading, its shoulder length is kept rather than replaced
                ' by the default.
                If gbLoadStyle = False Then
                    udtSetting.ShoulderLength = udtDefault.ShoulderLength
                End If
            Case "Tee Shirt"
                udtStyle.ArmholeType = 2 'Set Armhole Type To Extended Shoulder
                ' Tee Shirt keeps a positive shoulder length and turns zero or negative into 0.5.
                ' Tank does the mirror below, turning zero or positive into -0.5. A value with the
                ' right sign is left as it is.
                If udtSetting.ShoulderLength <= 0 Then udtSetting.ShoulderLength = 0.5
            Case "Tank"
                udtStyle.ArmholeType = 4 'Set Armhole Type To Deep Shoulder
                If udtSetting.ShoulderLength >= 0 Then udtSetting.ShoulderLength = -0.5
            Case "Raglan"
                udtStyle.ArmholeType = 6 'Set Armhole Type To Raglan
                udtStyle.SleeveStyle = 30
                cmbArmhole.Enabled = True
            Case "Kimono"
                ' Only the numbers become 13; the closure and neckline texts and checked buttons
                ' are left as they were.
                udtStyle.UClosure = 13
                udtStyle.FNeckline = 13
                udtStyle.ArmholeType = 7 'Set Armhole Type To Kimono
                udtStyle.SleeveStyle = 31
                cmbArmhole.Enabled = True
                HemBtns(0).Enabled = False
                HemBtns(1).Enabled = False
                HemBtns(2).Enabled = False
                HemBtns(8).Enabled = False
                'Reset Hemline Treatment
                If udtStyle.HemlineTreatment > 0 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                    HemBtns(udtStyle.HemlineTreatment).Checked = True
                End If
            Case "One Piece Dress"
                udtStyle.ArmholeType = 1 'Set Armhole Type To Set-In Sleeve
                chkLapShoulder.Enabled = True
                chkShoulderPlacket.Enabled = True
                ' A knee depth longer than the side seam is replaced by half the side seam; side
                ' seam 10 and knee depth 12 give 6. The length text is (Cb + FinLength) * dUnits,
                ' rounded by CInt to the nearest whole with ties to even. Cb 8, FinLength 6 and
                ' dUnits 2.5 show "35".
                If udtSetting.KneeDepth > gdSideseam Then udtSetting.KneeDepth = gdSideseam * 0.5
                udtSetting.FinLength = udtSetting.KneeDepth
                cmbLength.Text = CStr(CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits))
                HemBtns(8).Enabled = False
                'Reset Hemline Treatment
                If udtStyle.HemlineTreatment = 8 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                    HemBtns(udtStyle.HemlineTreatment).Checked = True
                End If
            Case "Two Piece Dress"
                udtStyle.ArmholeType = 1 'Set Armhole Type To Set-In Sleeve
                chkLapShoulder.Enabled = True
                chkShoulderPlacket.Enabled = True
                cmbSkirtGathers.Enabled = True
                udtSetting.FinLength = udtSetting.KneeDepth
                cmbLength.Text = CStr(CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits))
                DressSkirtBtns(1).Enabled = True 'Set Gathered Option To Enabled
                DressSkirtBtns(2).Enabled = True 'Set Pleated Option To Enabled
                HemBtns(0).Enabled = False
                HemBtns(1).Enabled = False
                HemBtns(2).Enabled = False
                HemBtns(8).Enabled = False
                'Reset Hemline Treatment
                If udtStyle.HemlineTreatment > 0 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                    HemBtns(udtStyle.HemlineTreatment).Checked = True
                End If
            Case "Yoked Dress"
                udtStyle.ArmholeType = 1 'Set Armhole Type To Set-In Sleeve
                cmbArmhole.Enabled = False
                chkShoulderPlacket.Enabled = True
                cmbSkirtGathers.Enabled = True
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = True
                udtSetting.FinLength = udtSetting.KneeDepth
                cmbLength.Text = CStr(CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits))
                DressSkirtBtns(1).Enabled = False 'Set Gathered Option To Disabled
                DressSkirtBtns(2).Enabled = False 'Set Pleated Option To Disabled
                HemBtns(0).Enabled = False
                HemBtns(1).Enabled = False
                HemBtns(2).Enabled = False
                HemBtns(8).Enabled = False
                'Reset Hemline Treatment
                If udtStyle.HemlineTreatment > 0 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                    HemBtns(udtStyle.HemlineTreatment).Checked = True
                End If
            Case "Sundress"
                udtStyle.FNeckline = 22
                udtStyleText.FNeckline = "Straight"
                udtStyle.ArmholeType = 0 'Set Armhole Type To Sleeveless
                cmbArmhole.Enabled = False
                udtStyle.HemlineSweep = 2
                udtStyleText.HemlineSweep = "Flared"
                udtSetting.FinLength = udtSetting.KneeDepth
                cmbLength.Text = CStr(CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits))
                HemBtns(8).Enabled = False
                'Reset Hemline Treatment
                If udtStyle.HemlineTreatment = 8 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                    HemBtns(udtStyle.HemlineTreatment).Checked = True
                End If
            Case "Skirt"
                ' This swaps cmbLength to the skirt list, which is not offset by Cb, and sets
                ' gbLengthChanged so the next ResetInfantStyles restores the body list.
                ChangeInfantFinishedLength(2)
                udtStyle.ArmholeType = 0 'Set Armhole Type To Sleeveless
                cmbWaistband.Enabled = True
                HemBtns(0).Enabled = False
                HemBtns(1).Enabled = False
                HemBtns(2).Enabled = False
                HemBtns(8).Enabled = False
                'Reset Hemline Treatment
                If udtStyle.HemlineTreatment > 0 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                    HemBtns(udtStyle.HemlineTreatment).Checked = True
                End If
            Case "Pants"
                udtStyle.ArmholeType = 0 'Set Armhole To Sleeveless
                udtStyle.PantLegStyle = 1 'Set The Pant Leg Style To Pants
                cmbBCrotchExt.Enabled = True
                cmbFCrotchExt.Enabled = True
                cmbPantLength.Enabled = True
                cmbCrotchEase.Enabled = True
                cmbWaistband.Enabled = True
                cmbHemWidth.Enabled = False
                cmbArmhole.Enabled = False
                cmbLength.Enabled = False
                cmbButton.Enabled = False
                chkSnapCrotch.Enabled = True
                ' Bishop Cuff is enabled only here and for Sleeper; every other style leaves it
                ' disabled from the top of this method.
                HemBtns(12).Enabled = True 'Set Bishop Cuff To Enabled - Pants Only Option
            Case "Bloomers"
                udtStyle.ArmholeType = 0 'Set Armhole To Sleeveless
                HemBtns(0).Enabled = False
                HemBtns(1).Enabled = False
                HemBtns(2).Enabled = False
                HemBtns(8).Enabled = False
                'Reset Hemline Treatment
                If udtStyle.HemlineTreatment > 0 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                    HemBtns(udtStyle.HemlineTreatment).Checked = True
                End If
                cmbCrotchWidth.Enabled = True
                cmbBCrotchExt.Enabled = True
                cmbFCrotchExt.Enabled = True
                cmbCrotchEase.Enabled = True
                cmbWaistband.Enabled = True
                cmbPantLength.Enabled = False
                cmbArmhole.Enabled = False
                cmbHemWidth.Enabled = False
                cmbLength.Enabled = False
                cmbButton.Enabled = False
                chkSnapCrotch.Enabled = True
            Case "Playsuit"
                udtStyle.ArmholeType = 0 'Set Armhole To Sleeveless
                cmbBCrotchExt.Enabled = True
                cmbFCrotchExt.Enabled = True
                cmbPantLength.Enabled = True
                cmbCrotchEase.Enabled = True
                cmbHemWidth.Enabled = False
                cmbLength.Enabled = False
                chkSnapCrotch.Enabled = True
                udtSetting.FinLength = udtSetting.HipDepth
                cmbLength.Text = CStr(CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits))
            Case "Overalls"
                udtStyle.ArmholeType = 0 'Set Armhole Type To Sleeveless
                ' Overalls is in the closure-hiding list in ResetInfantStyles, and this turns 0, 1
                ' and 3 back on. Button 6 stays off, so a closure of 6 is moved to Front Button.
                UClosureBtns(0).Enabled = True
                UClosureBtns(1).Enabled = True
                UClosureBtns(3).Enabled = True
                Select Case udtStyle.UClosure
                    Case 6
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Front Button"
                        UClosureBtns(1).Checked = True
                End Select
                cmbArmhole.Enabled = False
                cmbHemWidth.Enabled = False
                cmbLength.Enabled = False
                cmbButton.Enabled = False
                cmbBCrotchExt.Enabled = True
                cmbFCrotchExt.Enabled = True
                cmbPantLength.Enabled = True
                cmbCrotchEase.Enabled = True
                chkSnapCrotch.Enabled = True
            Case "Panel Pants"
                udtStyle.ArmholeType = 0 'Set Armhole To Sleeveless
                udtStyle.PantLegStyle = 1 'Set The Pant Leg Style To Pants
                cmbBCrotchExt.Enabled = True
                cmbFCrotchExt.Enabled = True
                cmbPantLength.Enabled = True
                cmbCrotchEase.Enabled = True
                cmbWaistband.Enabled = True
                cmbLength.Enabled = False
                cmbHemWidth.Enabled = False
                cmbArmhole.Enabled = False
                cmbLength.Enabled = False
                cmbButton.Enabled = False
                chkSnapCrotch.Enabled = True
            Case "Sleeper"
                udtStyle.ArmholeType = 6 'Set Armhole Type To Raglan
                udtStyle.SleeveStyle = 30
                ' Sleeper is in the closure-hiding list, yet its closure is forced to Front Zipper
                ' here. This works because the case runs after EnableInfantClosures has cleared
                ' the closure.
                udtStyle.UClosure = 3
                udtStyleText.UClosure = "Front Zipper"
                UClosureBtns(udtStyle.UClosure).Checked = True
                HemBtns(12).Enabled = True
                cmbHemWidth.Enabled = False
                cmbArmhole.Enabled = True
                cmbBCrotchExt.Enabled = True
                cmbFCrotchExt.Enabled = True
                cmbPantLength.Enabled = True
                cmbCrotchEase.Enabled = True
                cmbLength.Enabled = False
                chkSnapCrotch.Enabled = True
                udtSetting.FinLength = udtSetting.HipDepth
                cmbLength.Text = CStr(CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits))
            Case "Swaddling"
                udtStyle.ArmholeType = 0 'Set Armhole Type To Sleeveless
                HemBtns(0).Enabled = False
                HemBtns(1).Enabled = False
                HemBtns(2).Enabled = False
                HemBtns(8).Enabled = False
                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True
                cmbHemWidth.Enabled = False
                cmbArmhole.Enabled = False
                cmbLength.Enabled = False
                cmbButton.Enabled = False
            Case "Bunting"
                udtStyle.ArmholeType = 5 'Set Armhole Type To Kimono
                udtStyle.SleeveStyle = 41
                cmbHemWidth.Enabled = False 'Set Hem Width Option To Disabled
                ' Bunting also hides closures, but the zipper is forced after the reset to No
                ' Closure.
                udtStyle.UClosure = 3
                udtStyleText.UClosure = "Front Zipper"
                UClosureBtns(udtStyle.UClosure).Checked = True
            Case "Cape"
                udtStyle.ArmholeType = 0
                cmbArmhole.Enabled = False
                HemBtns(8).Enabled = False
                'Reset Hemline Treatment
                If udtStyle.HemlineTreatment = 8 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                    HemBtns(udtStyle.HemlineTreatment).Checked = True
                End If
            Case "Shrug"
                udtStyle.ArmholeType = 7 'Set Armhole Type To Kimono
                udtStyle.SleeveStyle = 31
                HemBtns(0).Enabled = False
                HemBtns(1).Enabled = False
                HemBtns(2).Enabled = False
                HemBtns(8).Enabled = False
                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True
                cmbHemWidth.Enabled = False
                cmbArmhole.Enabled = False
                cmbLength.Enabled = False
                cmbButton.Enabled = False
            Case "Crawler"
                udtStyle.ArmholeType = 1
                AllFormSettings.EnableArmShape(True)
                chkShoulderPlacket.Enabled = True
                HemBtns(0).Enabled = False
                HemBtns(1).Enabled = False
                HemBtns(2).Enabled = False
                HemBtns(8).Enabled = False
                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True
                ' Buttons 1 and 6 are turned off before forcing 3, so the user can still pick 0 or
                ' 3.
                UClosureBtns(1).Enabled = False
                UClosureBtns(6).Enabled = False
                udtStyle.UClosure = 3
                udtStyleText.UClosure = "Front Zipper"
                UClosureBtns(udtStyle.UClosure).Checked = True
                cmbHemWidth.Enabled = False
                cmbLength.Enabled = False
                ' The Crawler length is the crotch depth, shown as Cb + gdCrotchDepth.
                udtSetting.FinLength = gdCrotchDepth
                cmbLength.Text = CStr(CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits))
        End Select

        'Used To Set PantsFinLength Or SkirtFinLength
        If udtStyle.HemlineTreatment > 0 Then
            Select Case udtStyleText.UStyle
                Case "Pants", "Panel Pants", "Playsuit", "Overalls", "Sleeper"
                    ' The displayed whole number is divided back to stored units without rounding;
                    ' text "40" with dUnits 2.5 stores 16.
                    udtSetting.PantsFinLength = CInt(cmbPantLength.Text) / udtGlobal.dUnits
                Case "Two Piece Dress", "Skirt"
                    udtSetting.SkirtFinLength = CInt(cmbLength.Text) / udtGlobal.dUnits
                Case Else
                    ' Text / dUnits less Cb is rounded once, into the Integer FinLength. Text "35",
                    ' dUnits 2.54 and Cb 8.4 give 13.78 - 8.4 = 5.38, stored as 5.
                    udtSetting.FinLength = CInt(cmbLength.Text) / udtGlobal.dUnits - udtMeas.Cb
            End Select
        End If
    End Sub

    ''' <summary>
    ''' This is the baseline for every infant style: pant, crotch, waistband, skirt and collar
    ''' controls off; hem buttons 0, 1, 2 and 8 on; Bishop Cuff off. A failure is logged without a
    ''' dialog, and the remaining lines are skipped.
    ''' </summary>
    Friend Sub EnableInfantSettings()
        Try
            chkLapShoulder.Enabled = False
            chkLapShoulder.Checked = False
            udtStyle.LappedShoulder = False
            udtStyle.SnapCrotch = False
            chkSnapCrotch.Enabled = False
            chkSnapCrotch.Checked = False
            DressSkirtBtns(1).Enabled = False 'Set Gathered Option To Disabled
            DressSkirtBtns(2).Enabled = False 'Set Pleated Option To Disabled
            HemBtns(0).Enabled = True 'Set Straight Hem To Enabled
            HemBtns(1).Enabled = True 'Set Curved Hem To Enabled
            HemBtns(2).Enabled = True 'Set Vented Hem To Enabled
            HemBtns(8).Enabled = True 'Set Mitered Hem To Enabled
            HemBtns(12).Enabled = False
            cmbBCrotchExt.Enabled = False
            cmbFCrotchExt.Enabled = False
            cmbPantLength.Enabled = False
            cmbCrotchEase.Enabled = False
            cmbCrotchWidth.Enabled = False
            cmbWaistband.Enabled = False
            cmbLength.Enabled = True
            cmbHemWidth.Enabled = True
            cmbSkirtGathers.Enabled = False
            chkShoulderPlacket.Enabled = False
            ' A loading style keeps its shoulder placket value, but the checkbox stays disabled
            ' until a style case re-enables it.
            If gbLoadStyle = False Then
                chkShoulderPlacket.Checked = False
                udtStyle.ShoulderPlacket = False
            End If
            cmbButton.Enabled = True
            cmbArmhole.Enabled = True
            cmbCollar.Enabled = False
            cmbCollarBandHeight.Enabled = False
            cmbCollarBandWidth.Enabled = False

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(MethodName, ex)
        End Try

    End Sub

    Friend Sub EnableInfantSkirtStyleSettings(ByVal bEnabled As Boolean)
        cmbRuffleWidth.Enabled = bEnabled
        cmbRuffleGathers.Enabled = bEnabled

    End Sub

    Friend Sub EnableInfantPantsStyleSettings(ByVal bEnabled As Boolean)
        cmbPantLength.Enabled = bEnabled
        cmbCrotchEase.Enabled = bEnabled

    End Sub

    ''' <summary>
    ''' The buttons and the four neck measurement combos follow bEnabled, but a zipper neckline (13)
    ''' keeps the measurements off. Both reset routines run either way.
    ''' </summary>
    Friend Sub EnableInfantFrontNecklines(ByVal bEnabled As Boolean)
        FNeckBtns(1).Enabled = bEnabled
        FNeckBtns(2).Enabled = bEnabled
        FNeckBtns(3).Enabled = bEnabled
        FNeckBtns(5).Enabled = bEnabled
        FNeckBtns(6).Enabled = bEnabled
        cmbFNeckDepth.Enabled = bEnabled
        cmbBNeckDepth.Enabled = bEnabled
        cmbNeckWidth.Enabled = bEnabled
        cmbNeckPoint.Enabled = bEnabled
        If bEnabled = True Then
            Select Case udtStyle.FNeckline
                Case 13 'Zipper
                    cmbFNeckDepth.Enabled = False
                    cmbBNeckDepth.Enabled = False
                    cmbNeckWidth.Enabled = False
                    cmbNeckPoint.Enabled = False
            End Select
        End If
        ResetFrontNecklineOption()
        ResetBackNecklineOption()
    End Sub

    Friend Sub EnableInfantClosures(ByVal bEnabled As Boolean)
        UClosureBtns(0).Enabled = bEnabled
        UClosureBtns(1).Enabled = bEnabled
        UClosureBtns(3).Enabled = bEnabled
        UClosureBtns(6).Enabled = bEnabled
        ' The reset to No Closure happens on any style change outside loading, whether the buttons
        ' are being enabled or disabled.
        If gbInfantStyleChanged = True And gbLoadStyle = False Then
            udtStyle.UClosure = 0
            udtStyleText.UClosure = "No Closure"
            udtStyle.BClosure = 0
            udtStyleText.BClosure = "No Closure"
            UClosureBtns(udtStyle.UClosure).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Lapped shoulder and shoulder placket are mutually exclusive. When both are set, lapped wins
    ''' and the placket is cleared.
    ''' </summary>
    Friend Sub SetInfantShoulderOptions()
        If udtStyle.LappedShoulder = True Then
            'Disable Shoulder Placket
            udtStyle.ShoulderPlacket = False
            chkShoulderPlacket.Enabled = False
            chkShoulderPlacket.Checked = False
        ElseIf udtStyle.ShoulderPlacket = True Then
            'Disable Lapped Shoulder
            udtStyle.LappedShoulder = False
            chkLapShoulder.Enabled = False
            chkLapShoulder.Checked = False
        End If
        ' Only Shirt re-enables the lapped shoulder checkbox; other styles keep its current
        ' Enabled state.
        Select Case udtStyleText.UStyle
            Case "Shirt"
                If udtStyle.ShoulderPlacket = False Then
                    chkLapShoulder.Enabled = True
                End If
            Case Else
        End Select
        ' The placket checkbox is re-enabled for any style whenever lapped shoulder is off.
        If udtStyle.LappedShoulder = False Then
            chkShoulderPlacket.Enabled = True 'Enable Shoulder Placket Checkbox
        End If
    End Sub

    ''' <summary>
    ''' iLength 1 builds the body list from Cb to Cb + gdSideseam; 2 builds the skirt list from
    ''' KneeDepth - 2 to gdSideseam, without Cb. Any other value changes nothing. CInt rounds the
    ''' bounds, so Cb 8.4 and side seam 6 give 8 to 14 in US units. If the upper bound is below the
    ''' lower one, the list stays empty but the text is still set.
    ''' </summary>
    Friend Sub ChangeInfantFinishedLength(ByVal iLength As Integer)
        Dim dTemp As Integer = 0
        Select Case iLength
            Case 1
                Select Case udtGlobal.iUnits
                    Case 0 'US
                        cmbLength.Properties.Items.Clear()

                        For dTemp = CInt(udtMeas.Cb) To CInt((udtMeas.Cb + gdSideseam))
                            cmbLength.Properties.Items.Add(dTemp)
                        Next dTemp
                        'Set Default Length
                        cmbLength.Text = CStr(CInt(udtMeas.Cb + udtSetting.HipDepth))
                        udtSetting.FinLength = udtSetting.HipDepth
                    Case 1 'Metric
                        cmbLength.Properties.Items.Clear()

                        For dTemp = CInt(udtMeas.Cb * udtGlobal.dUnits) To CInt((udtMeas.Cb + gdSideseam) * udtGlobal.dUnits)
                            cmbLength.Properties.Items.Add(dTemp)
                        Next dTemp
                        'Set Default Length
                        cmbLength.Text = CStr(CInt((udtMeas.Cb + udtSetting.HipDepth) * udtGlobal.dUnits))
                        udtSetting.FinLength = udtSetting.HipDepth
                End Select
                ' The flag is cleared so ResetInfantStyles does not rebuild the list again until
                ' Skirt sets it.
                gbLengthChanged = False
            Case 2
                cmbLength.Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'US
                        'Add Length Choices
                        For dTemp = CInt(udtSetting.KneeDepth - 2) To CInt(gdSideseam)
                            cmbLength.Properties.Items.Add(dTemp)
                        Next dTemp
                        'Set Default Length
                        udtSetting.FinLength = udtSetting.KneeDepth
                        ' The US skirt text is the raw FinLength, so a fractional knee depth shows
                        ' with decimals.
                        cmbLength.Text = CStr(udtSetting.FinLength)
                    Case 1 'Metric
                        'Add Length Choices
                        For dTemp = CInt((udtSetting.KneeDepth - 2) * udtGlobal.dUnits) To CInt((gdSideseam) * udtGlobal.dUnits) Step 3
                            cmbLength.Properties.Items.Add(dTemp)
                        Next dTemp
                        'Set Default Length
                        udtSetting.FinLength = udtSetting.KneeDepth
                        cmbLength.Text = CStr(CInt(udtSetting.FinLength * udtGlobal.dUnits))
                End Select
                gbLengthChanged = True
        End Select
    End Sub

    ''' <summary>
    ''' iHem 1 lists from a fixed floor (5 US, 10 metric) up to Bicep + 4; 2 lists from Bicep to
    ''' Bicep + 4, so US Bicep 6 gives 6, 6.5 ... 10. The list is cleared first, so any other iHem
    ''' leaves it empty.
    ''' </summary>
    Friend Sub ChangeInfantSleeveHem(ByVal iHem As Integer)
        Dim dHem As Double = 0 'used to set variable to lower limit of choices
        'populate sleeved hem combos with appropriate values
        cmbSleeveHemCir.Properties.Items.Clear()
        Select Case iHem
            Case 1
                Select Case udtGlobal.iUnits
                    Case 0 'US
                        For dHem = (5) To (udtMeas.Bicep + 4) Step 0.5
                            cmbSleeveHemCir.Properties.Items.Add(dHem)
                        Next dHem
                        'set default hem width
                        cmbSleeveHemCir.Text = CStr(udtSetting.SleeveHemCir)
                    Case 1 'metric
                        For dHem = 10 To CInt((udtMeas.Bicep + 4) * udtGlobal.dUnits)
                            cmbSleeveHemCir.Properties.Items.Add(dHem)
                        Next dHem
                        'set default hem width
                        cmbSleeveHemCir.Text = CStr(CInt(udtSetting.SleeveHemCir * udtGlobal.dUnits))
                End Select
            Case 2
                Select Case udtGlobal.iUnits
                    Case 0 'US
                        For dHem = (udtMeas.Bicep) To (udtMeas.Bicep + 4) Step 0.5
                            cmbSleeveHemCir.Properties.Items.Add(dHem)
                        Next dHem
                        'set default hem width to bicep measurement if not set
                        If udtSetting.SleeveHemCir < udtMeas.Bicep Then udtSetting.SleeveHemCir = udtMeas.Bicep
                        cmbSleeveHemCir.Text = CStr(udtSetting.SleeveHemCir)
                    Case 1 'metric
                        For dHem = CInt(udtMeas.Bicep * udtGlobal.dUnits) To CInt((udtMeas.Bicep + 4) * udtGlobal.dUnits)
                            cmbSleeveHemCir.Properties.Items.Add(dHem)
                        Next dHem
                        'set default hem width to bicep measurement if not set
                        If udtSetting.SleeveHemCir < udtMeas.Bicep Then udtSetting.SleeveHemCir = udtMeas.Bicep
                        cmbSleeveHemCir.Text = CStr(CInt(udtSetting.SleeveHemCir * udtGlobal.dUnits))
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' FNeckline 1 always resets the depth to 0.5 in stored units. FNeckline 4 leaves the list and
    ''' value untouched, and all other necklines get the deeper list.
    ''' </summary>
    Friend Sub ChangeInfantNeckDepth()
        Dim dTemp As Double = 0
        Select Case udtStyle.FNeckline
            Case 1
                Select Case udtGlobal.iUnits
                    Case 0 'US
                        cmbFNeckDepth.Properties.Items.Clear()
                        For dTemp = -0.5 To 1.5 Step 0.25
                            cmbFNeckDepth.Properties.Items.Add(dTemp)
                        Next dTemp
                        'Set Default
                        udtSetting.FNeckDepth = 0.5
                        cmbFNeckDepth.Text = CStr(Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits))

                    Case 1 'Metric
                        cmbFNeckDepth.Properties.Items.Clear()
                        For dTemp = -1 To 4 Step 1
                            cmbFNeckDepth.Properties.Items.Add(dTemp)
                        Next dTemp
                        'Set Default
                        udtSetting.FNeckDepth = 0.5
                        cmbFNeckDepth.Text = CStr(Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits))
                End Select
            Case 4

            Case Else
                Select Case udtGlobal.iUnits
                    Case 0 'US
                        cmbFNeckDepth.Properties.Items.Clear()
                        For dTemp = 1 To 5 Step 0.5
                            cmbFNeckDepth.Properties.Items.Add(dTemp)
                        Next dTemp

                        'Set Default
                        If udtSetting.FNeckDepth > 5 Then
                            cmbFNeckDepth.Text = "2"
                            udtSetting.FNeckDepth = 2
                        ElseIf (udtSetting.FNeckDepth > 2) And _
                                (udtSetting.FNeckDepth <= 5) Then
                            udtSetting.FNeckDepth = CInt(udtSetting.FNeckDepth)
                            cmbFNeckDepth.Text = CStr(udtSetting.FNeckDepth)
                        Else
                            cmbFNeckDepth.Text = "2"
                            udtSetting.FNeckDepth = 2
                        End If

                    Case 1 'Metric
                        cmbFNeckDepth.Properties.Items.Clear()
                        For dTemp = 2 To 10 Step 1
                            cmbFNeckDepth.Properties.Items.Add(dTemp)
                        Next dTemp

                        'Set Default
                        If udtSetting.FNeckDepth > 2 Then
                            udtSetting.FNeckDepth = CInt(udtSetting.FNeckDepth)
                            cmbFNeckDepth.Text = CStr(Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits))
                        Else
                            cmbFNeckDepth.Text = "5"
                            udtSetting.FNeckDepth = 2
                        End If

                End Select
        End Select
    End Sub

    Friend Sub EnableInfantCollarStyles(ByVal bEnabled As Boolean)
        ' Enable Collar Styles That Go With Various Front Necklines
        CollarBtns(0).Enabled = bEnabled 'No Collar - Tee Collar
        CollarBtns(2).Enabled = bEnabled 'Sailor Collar
        CollarBtns(5).Enabled = bEnabled 'Shawl Collar
        CollarBtns(8).Enabled = bEnabled 'Banded Neckline
        CollarBtns(35).Enabled = bEnabled 'Cadet Collar
        CollarBtns(9).Enabled = bEnabled 'Notch Collar
        CollarBtns(29).Enabled = bEnabled 'Peter Pan Collar
        CollarBtns(12).Enabled = bEnabled 'Stand Up Collar
        CollarBtns(22).Enabled = bEnabled 'Cowl Neckline
        CollarBtns(13).Enabled = bEnabled 'Mandarin Collar
        CollarBtns(14).Enabled = bEnabled 'Mock Tuxedo Collar
        CollarBtns(15).Enabled = bEnabled 'Knife Edge Collar
        CollarBtns(16).Enabled = bEnabled 'Full Standing Band With No Collar
        CollarBtns(19).Enabled = bEnabled 'Simple Draped Shawl Collar


        'Kimono Closure - Disable V-Neck Collar Option
        Select Case udtStyle.UClosure
            ' With closure 0 or 6, shawl button 5 is always off, whatever bEnabled was.
            Case 0, 6 'no closure, kimono closure
                CollarBtns(5).Enabled = False 'Shawl Collar Disabled
        End Select
    End Sub

    ''' <summary>
    ''' Necklines other than 1, 2, 3, 5 and 6 leave the collar buttons unchanged. Only the round
    ''' neck clears a selected collar 19. V-neck and 2, 5, 6 disable buttons without resetting the
    ''' current collar.
    ''' </summary>
    Friend Sub EnableInfantCollarStylesByNeckline()
        Select Case udtStyle.FNeckline
            Case 1 'Round Neck
                EnableInfantCollarStyles(True) 'enable all collar styles
                'Disable Shawl Collar Option
                CollarBtns(19).Enabled = False
                If udtStyle.CollarStyle = 19 Then
                    udtStyleText.CollarStyle = "No Collar"
                    udtStyle.CollarStyle = 0
                    CollarBtns(udtStyle.CollarStyle).Checked = True
                End If
            Case 3 'V-Neck
                EnableInfantCollarStyles(False) 'disable certain collar styles
                'Enable The V-Neck Collars
                CollarBtns(0).Enabled = True 'V-Neck - No Collar
                CollarBtns(19).Enabled = True 'V-Neck - Shawl Collar
                CollarBtns(22).Enabled = True 'V-Neck Cowl'
                CollarBtns(29).Enabled = True 'V-Neck - Peter Pan Collar
            Case 2, 5, 6
                EnableInfantCollarStyles(False) 'disable certain collar styles
        End Select
    End Sub

    ''' <summary>
    ''' Each case only turns its own controls on. The others keep their prior state, which
    ''' EnableInfantSettings leaves off.
    ''' </summary>
    Friend Sub EnableInfantCollarSettings()
        ' Various Collar Measurement Settings Need To Be Turned On/OFF Depending
        ' Upon The Collar Style Selected

        Select Case udtStyle.CollarStyle

            ' cmbCollar Measurement
            Case 2, 5, 8, 9, 12, 13, 14, 15, 29, 35
                cmbCollar.Enabled = True

            ' - cmbCollarBandHeight Measurement
            ' - cmbCollarBandWidth Measurement
            Case 16
                cmbCollarBandHeight.Enabled = True
                cmbCollarBandWidth.Enabled = True

                ' cmbCollar Measurement
                ' cmbCollarBandHeight Measurement
                ' cmbCollarBandWidth Measurement
            Case Else
                cmbCollar.Enabled = False
                cmbCollarBandHeight.Enabled = False
                cmbCollarBandWidth.Enabled = False
        End Select
    End Sub

    Friend Sub SetInfantCollarWidth()
        Select Case udtGlobal.iUnits
            Case 0 'US
                ' A width of 0 means unset and becomes 1 in stored units.
                If udtSetting.CollarWidth = 0 Then
                    cmbCollar.Text = "1"
                    udtSetting.CollarWidth = 1
                Else
                    cmbCollar.Text = CStr(udtSetting.CollarWidth)
                End If
            Case 1 'Metric
                If udtSetting.CollarWidth = 0 Then
                    udtSetting.CollarWidth = 1
                    cmbCollar.Text = "2.5"
                Else
                    cmbCollar.Text = CStr(udtSetting.CollarWidth * udtGlobal.dUnits)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The arm-specific buttons start off. Armhole 1 enables all eight, 2 and 3 enable only 0 and
    ''' 2, and other armholes enable none.
    ''' </summary>
    Friend Sub EnableInfantSleeveStyles()
        'some sleeve styles are only valid for specific arm shapes
        'disable these sleeve options to prevent improper style selection
        SleeveBtns(0).Enabled = False 'Set-in Sleeve Option
        SleeveBtns(2).Enabled = False 'Extended Shoulder Sleeve
        SleeveBtns(4).Enabled = False 'Deep Shoulder Sleeve
        SleeveBtns(7).Enabled = False 'Kimono Sleeve
        SleeveBtns(8).Enabled = False 'Saddle Shoulder Sleeve
        SleeveBtns(13).Enabled = False 'Simple Raglan Sleeve - Cap To Hem
        SleeveBtns(28).Enabled = False 'Extended Raglan Sleeve - Cap To Hem
        SleeveBtns(25).Enabled = False 'Drop Shoulder Sleeve

        ' These three clears run before the armhole Select below. Bunting (armhole 5), Sleeper (6)
        ' and Shrug (7) lose their sleeve here and get it back from the matching case. Only
        ' Crawler, Raglan and Kimono keep 41, 30 or 31 through this block.
        If udtStyle.SleeveStyle = 41 And udtStyleText.UStyle <> "Crawler" Then  'if the armhole is a kimono and no sleeve type is kimono, set sleeve style to no sleeve
            udtStyle.SleeveStyle = 0
            udtStyleText.SleeveStyle = "No Sleeve"
            SleeveBtns(udtStyle.SleeveStyle).Checked = True
        End If

        If udtStyle.SleeveStyle = 30 And udtStyleText.UStyle <> "Raglan" Then  'if the armhole is not a raglan and raglan sleeve style selected, set sleeve style to no sleeve
            udtStyle.SleeveStyle = 0
            udtStyleText.SleeveStyle = "No Sleeve"
            SleeveBtns(udtStyle.SleeveStyle).Checked = True
        End If

        If udtStyle.SleeveStyle = 31 And udtStyleText.UStyle <> "Kimono" Then  'if the armhole is not a kimono and kimono sleeve style selected, set sleeve style to no sleeve
            udtStyle.SleeveStyle = 0
            udtStyleText.SleeveStyle = "No Sleeve"
            SleeveBtns(udtStyle.SleeveStyle).Checked = True
        End If

        'set valid sleeve styles
        Select Case udtStyle.ArmholeType
            Case 1
                SleeveBtns(0).Enabled = True 'Set-in Sleeve Option
                SleeveBtns(2).Enabled = True 'Extended Shoulder Sleeve
                SleeveBtns(4).Enabled = True 'Deep Shoulder Sleeve
                SleeveBtns(7).Enabled = True 'Kimono Sleeve
                SleeveBtns(8).Enabled = True 'Saddle Shoulder Sleeve
                SleeveBtns(13).Enabled = True 'Simple Raglan Sleeve - Cap To Hem
                SleeveBtns(28).Enabled = True 'Extended Raglan Sleeve - Cap To Hem
                SleeveBtns(25).Enabled = True 'Drop Shoulder Sleeve
            Case 2
                SleeveBtns(0).Enabled = True 'Set-in Sleeve Option
                SleeveBtns(2).Enabled = True 'Extended Shoulder Sleeve
            Case 3
                SleeveBtns(0).Enabled = True 'Set-in Sleeve Option
                SleeveBtns(2).Enabled = True 'Extended Shoulder Sleeve
            Case 4
                'Force No Sleeve
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
            ' The forced styles for 6, 7 and 5 set only the number, not the text or the checked
            ' button.
            Case 6
                'Force Raglan Sleeve
                udtStyle.SleeveStyle = 30
            Case 7
                'Force Kimono Sleeve
                udtStyle.SleeveStyle = 31
            Case 5
                'Force Kimono Sleeve
                udtStyle.SleeveStyle = 41
        End Select
    End Sub

    Friend Sub EnableInfantSleeveCuffs(ByVal bEnabled As Boolean)
        SleeveCuffBtns(0).Enabled = bEnabled
        SleeveCuffBtns(1).Enabled = bEnabled
        SleeveCuffBtns(8).Enabled = bEnabled
        SleeveCuffBtns(10).Enabled = bEnabled
        SleeveCuffBtns(5).Enabled = bEnabled
        SleeveCuffBtns(20).Enabled = bEnabled
        cmbSleeveCuffWidth.Enabled = bEnabled
    End Sub

    ''' <summary>
    ''' The three Selects are independent. Cap buttons are on only for styles outside the first
    ''' list, so 7 and 24 get them. Cuffs are on for 30, 31, 41 and every unlisted style; seam
    ''' buttons 1 and 2 are on for 41 and unlisted styles.
    ''' </summary>
    Friend Sub EnableInfantSleeveSettings()
        Select Case udtStyle.SleeveStyle
            Case 0, 1, 4, 8, 13, 25, 28, 30, 31, 41 'No Sleeve, Set-in, One Piece, Saddle Shoulder, Simple Raglan, Drop Shoulder, Extended Raglan, Raglan, Kimono, Kimono Cap
                cmdCapUp.Enabled = False
                cmdCapDown.Enabled = False
                cmdCapReset.Enabled = False
            Case Else
                cmdCapUp.Enabled = True
                cmdCapDown.Enabled = True
                cmdCapReset.Enabled = True
        End Select

        Select Case udtStyle.SleeveStyle
            Case 0 'No Sleeve
                cmbSleeveLength.Enabled = False
                cmbSleeveHemCir.Enabled = False
                cmbSleeveCapHeight.Enabled = False
            Case 1 'Set-in Sleeve
                cmbSleeveLength.Enabled = False
                cmbSleeveHemCir.Enabled = False
                cmbSleeveCapHeight.Enabled = False
            Case 25 'Drop Shoulder Sleeve
                cmbSleeveLength.Enabled = False
                cmbSleeveHemCir.Enabled = False
                cmbSleeveCapHeight.Enabled = False
            Case 4 'One Piece Sleeve
                cmbSleeveLength.Enabled = False
                cmbSleeveHemCir.Enabled = False
                cmbSleeveCapHeight.Enabled = True
            Case 7 'Extended Shoulder Sleeve
                cmbSleeveLength.Enabled = False
                cmbSleeveHemCir.Enabled = False
                cmbSleeveCapHeight.Enabled = True
            Case 24 'Deep Shoulder Sleeve
                cmbSleeveLength.Enabled = True
                cmbSleeveHemCir.Enabled = False
                cmbSleeveCapHeight.Enabled = True
            Case 13 'Simple Raglan Sleeve - Cap To Hem
                cmbSleeveLength.Enabled = True
                cmbSleeveHemCir.Enabled = False
                cmbSleeveCapHeight.Enabled = False
            Case 28 'Extended Raglan Sleeve - Cap To Hem
                cmbSleeveLength.Enabled = True
                cmbSleeveHemCir.Enabled = False
                cmbSleeveCapHeight.Enabled = False
            Case 30 'Raglan Sleeve
                cmbSleeveLength.Enabled = True
                cmbSleeveHemCir.Enabled = True
                cmbSleeveCapHeight.Enabled = False
            Case 31 'Kimono Sleeve
                cmbSleeveLength.Enabled = True
                cmbSleeveHemCir.Enabled = True
                cmbSleeveCapHeight.Enabled = False
            Case 41 'Kimono Cap Sleeve
                cmbSleeveLength.Enabled = True
                cmbSleeveHemCir.Enabled = True
                cmbSleeveCapHeight.Enabled = False
            Case Else
                cmbSleeveLength.Enabled = True
                cmbSleeveHemCir.Enabled = True
                cmbSleeveCapHeight.Enabled = True
        End Select

        Select Case udtStyle.SleeveStyle
            Case 0 'No Sleeve
                EnableInfantSleeveCuffs(False)
            Case 1 'Set-in Sleeve
                EnableInfantSleeveCuffs(False)
            Case 4 'One Piece Sleeve
                EnableInfantSleeveCuffs(False)
            Case 7 'Extended Shoulder Sleeve
                EnableInfantSleeveCuffs(False)
            Case 13 'Simple Raglan Sleeve - Cap To Hem
                EnableInfantSleeveCuffs(False)
            Case 24 'Deep Shoulder Sleeve
                EnableInfantSleeveCuffs(False)
            Case 25 'Drop Shoulder Sleeve
                EnableInfantSleeveCuffs(False)
            Case 28 'Extended Raglan Sleeve - Cap To Hem
                EnableInfantSleeveCuffs(False)
            Case Else
                EnableInfantSleeveCuffs(True)
        End Select

        Select Case udtStyle.SleeveStyle
            Case 0 'No Sleeve
                SleeveSeamBtns(1).Enabled = False
                SleeveSeamBtns(2).Enabled = False
            Case 1 'Set-in Sleeve
                SleeveSeamBtns(1).Enabled = False
                SleeveSeamBtns(2).Enabled = False
            Case 4 'One Piece Sleeve
                SleeveSeamBtns(1).Enabled = False
                SleeveSeamBtns(2).Enabled = False
            Case 7 'Extended Shoulder Sleeve
                SleeveSeamBtns(1).Enabled = False
                SleeveSeamBtns(2).Enabled = False
            Case 13 'Simple Raglan Sleeve - Cap To Hem
                SleeveSeamBtns(1).Enabled = False
                SleeveSeamBtns(2).Enabled = False
            Case 24 'Deep Shoulder Sleeve
                SleeveSeamBtns(1).Enabled = False
                SleeveSeamBtns(2).Enabled = False
            Case 25 'Drop Shoulder Sleeve
                SleeveSeamBtns(1).Enabled = False
                SleeveSeamBtns(2).Enabled = False
            Case 28 'Extended Raglan Sleeve - Cap To Hem
                SleeveSeamBtns(1).Enabled = False
                SleeveSeamBtns(2).Enabled = False
            Case 30 'Raglan Sleeve
                SleeveSeamBtns(1).Enabled = False
                SleeveSeamBtns(2).Enabled = False
            Case 31 'Kimono Sleeve
                SleeveSeamBtns(1).Enabled = False
                SleeveSeamBtns(2).Enabled = False
            Case Else
                SleeveSeamBtns(1).Enabled = True
                SleeveSeamBtns(2).Enabled = True
        End Select

    End Sub

End Module
