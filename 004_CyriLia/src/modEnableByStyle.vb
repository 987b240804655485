' Sets which arm-shape, waist-fit and shoulder controls are enabled for the current garment style
' and bodice style, and for a newly chosen style resets the sleeve, armhole type and shoulder
' length to that style's defaults. The single routine reads udtStyleText.UStyle and BodiceStyle,
' writes into udtStyle, udtStyleText and udtSetting, and toggles the form combos. gbLoadStyle
' separates loading a saved style, where stored values are kept, from picking a new one, where
' defaults are applied. gbResetShoulderLength is read once and cleared at the end, and any
' exception is passed to GeneralError with the procedure name.
Option Explicit On
Imports System.Reflection

Module modEnableByStyle
    Friend Sub EnableArmShapeByStyle()
        Try
            ' A new style starts at sleeve index 0, "No Sleeve", so that the style branches below
            ' can override it. A loaded style keeps its stored sleeve.
            If gbLoadStyle = False Then
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
            End If
            ' Arm shape is disabled for strap or strapless bodices of the fitted styles and for
            ' styles whose sleeve is fixed below. Every other combination, including an unlisted
            ' style, enables it.
            Select Case udtStyleText.UStyle
                Case "Classic", "Leotard", "Bodysuit"
                    Select Case udtStyleText.BodiceStyle
                        Case "Bandeau", "Halter", "Spaghetti Strap"
                            AllFormSettings.EnableArmShape(False)
                        Case Else
                            AllFormSettings.EnableArmShape(True)
                    End Select
                Case "Yoga Top", "Raglan", "Tee Shirt", "Sweatshirt", "Warm Up", "Dolman", "Hoodie"
                    AllFormSettings.EnableArmShape(False)
                Case Else
                    AllFormSettings.EnableArmShape(True)
            End Select

            ' The second argument differs by group, 3 or 1. Unlike the arm-shape block there is no
            ' Case Else, so an unlisted style leaves waist fit as it was.
            Select Case udtStyleText.UStyle
                Case "Sweatshirt", "Yoga Top", "Hoodie", "Panel Shirt", "Sports Top"
                    AllFormSettings.EnableWaistFit(False, 3)
                Case "Classic", "Tee Shirt", "Tank", "Scarf Wrap", "Warm Up", "Dolman"
                    AllFormSettings.EnableWaistFit(True, 1)
                Case "Bodysuit", "Leotard", "Bike Shirt"
                    AllFormSettings.EnableWaistFit(False, 1)
            End Select

            ' Each branch sets the armhole type code and which shoulder combos are usable. A style
            ' or bodice that no branch matches leaves both unchanged.
            Select Case udtStyleText.UStyle
                Case "Classic", "Leotard", "Bodysuit", "Leotard"
                    Select Case udtStyleText.BodiceStyle
                        Case "Classic", "Ballerina", "One Shoulder"
                            cmbArmhole.Enabled = True
                            cmbShoulderLength.Enabled = True
                            cmbShoulderPoint.Enabled = True
                            cmbShoulderHeight.Enabled = True
                            ' The default shoulder length is restored only for a new style, and
                            ' only when no reset was flagged. For example, a dUnits of 2.54 with
                            ' RoundUnits 1 would show a length of 1 as "2.5".
                            If Not gbLoadStyle And Not gbResetShoulderLength Then
                                udtStyle.ArmholeType = 1
                                udtSetting.ShoulderLength = udtDefault.ShoulderLength
                                cmbShoulderLength.Text = System.Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                            End If
                        Case "Halter", "Bandeau", "Spaghetti Strap"
                            ' These bodices get type 0 and locked shoulder combos even while
                            ' loading, because the assignment is not guarded by gbLoadStyle.
                            udtStyle.ArmholeType = 0
                            cmbArmhole.Enabled = False
                            cmbShoulderLength.Enabled = False
                            cmbShoulderPoint.Enabled = False
                            cmbShoulderHeight.Enabled = False
                        Case "Raglan"
                            ' Forcing sleeve 32 here replaces the "No Sleeve" reset above. It also
                            ' applies while loading, so a saved sleeve is overwritten.
                            udtStyle.ArmholeType = 6
                            udtStyle.SleeveStyle = 32
                            udtStyleText.SleeveStyle = "Raglan"
                            udtStyleText.RaglanStyle = "One Piece"
                            cmbArmhole.Enabled = True
                            cmbShoulderLength.Enabled = False
                            cmbShoulderPoint.Enabled = False
                            cmbShoulderHeight.Enabled = False
                    End Select
                Case "Bike Shirt", "Panel Shirt", "Scarf Wrap"
                    udtStyle.ArmholeType = 1
                    cmbArmhole.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbShoulderHeight.Enabled = True
                    ' A new style of this group starts with a zero shoulder length. A loaded style
                    ' keeps its stored value.
                    If Not gbLoadStyle Then
                        cmbShoulderLength.Text = "0"
                        udtSetting.ShoulderLength = 0
                    End If

                Case "Tee Shirt"
                    udtStyle.ArmholeType = 2
                    cmbArmhole.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderHeight.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    If Not gbLoadStyle Then
                        ' This style needs a positive length. A value of zero or less becomes 1,
                        ' so a -1 left over from a Tank becomes 1, while a positive value is kept.
                        If udtSetting.ShoulderLength <= 0 Then
                            udtSetting.ShoulderLength = 1
                            cmbShoulderLength.Text = System.Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                        End If
                    End If

                Case "Sweatshirt"
                    udtStyle.ArmholeType = 3
                    cmbArmhole.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbShoulderHeight.Enabled = False
                    If Not gbLoadStyle Then
                        ' Same rule as Tee Shirt, but the shoulder-height combo stays disabled for
                        ' this style.
                        If udtSetting.ShoulderLength <= 0 Then
                            udtSetting.ShoulderLength = 1
                            cmbShoulderLength.Text = System.Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                        End If
                    End If

                Case "Tank", "Sports Top"
                    udtStyle.ArmholeType = 4
                    cmbArmhole.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbShoulderHeight.Enabled = True
                    If Not gbLoadStyle Then
                        ' This group needs a negative length. A value of zero or more becomes -1,
                        ' so the 0 left by a Bike Shirt becomes -1.
                        If udtSetting.ShoulderLength >= 0 Then
                            udtSetting.ShoulderLength = -1
                            cmbShoulderLength.Text = System.Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                        End If
                    End If

                Case "Yoga Top"
                    udtStyle.ArmholeType = 0
                    cmbArmhole.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderHeight.Enabled = False

                Case "Warm Up"
                    ' Warm Up uses the same raglan armhole and sleeve settings as the Raglan
                    ' bodice branch, whatever the bodice style is.
                    udtStyle.ArmholeType = 6
                    udtStyle.SleeveStyle = 32
                    udtStyleText.SleeveStyle = "Raglan"
                    udtStyleText.RaglanStyle = "One Piece"
                    cmbArmhole.Enabled = True
                    cmbShoulderLength.Enabled = False
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderHeight.Enabled = False

                Case "Dolman"
                    ' Dolman has its own armhole type 7 and sleeve 33, and these are set even when
                    ' loading.
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 33
                    udtStyleText.SleeveStyle = "Dolman"
                    cmbArmhole.Enabled = True
                    cmbShoulderLength.Enabled = False
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderHeight.Enabled = False

                Case "Hoodie"
                    udtStyle.ArmholeType = 5
                    udtStyle.SleeveStyle = 29
                    udtStyleText.SleeveStyle = "Straight"
                    cmbArmhole.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderHeight.Enabled = False
                    ' Only this branch touches the dart override, and nothing in this routine
                    ' enables it again.
                    cmbDartOverride.Enabled = False

            End Select

            ' Check the button for the sleeve style that the branches above settled on.
            If gbLoadStyle = False And SleeveBtns(udtStyle.SleeveStyle) IsNot Nothing Then
                ' When loading, no button is checked here, so the button already on the form stays
                ' as it is.
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
            End If

            ' Clearing the flag means it suppresses the shoulder-length reset for just this one
            ' call.
            gbResetShoulderLength = False
        Catch ex As System.Exception
            ' Errors are reported rather than rethrown. Any settings changed before the failure
            ' stay as they are.
            Dim sProcName As String
            'Get the current procedure name.
            sProcName = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
