' Sets up the pattern form for the garment style named in udtStyleText.UStyle: one Select Case
' picks the style's group, writes numeric armhole, sleeve and yoke codes into udtStyle, and calls
' AllFormSettings.EnableArmShape. It then disables combo boxes that do not apply, zeroing both
' their text and the matching udtSetting field, and seeds some default measurements. State is
' shared through the udtStyle, udtStyleText, udtSetting, udtDefault and udtGlobal structures, the
' form's controls and two flags. When gbLoadStyle is True most seeding is skipped so held values
' survive, and gbResetShoulderLength is a one-shot request cleared after each pass that raises no
' exception.
#Region " Imports "

Imports System.Reflection
Imports DevExpress.XtraEditors

#End Region

Partial Friend Module modEnableByStyle

#Region " Public Methods "

    ' Enable / Disable armshape function of cmbArmhole
    Friend Sub EnableArmShapeByStyle()
        ' Branches mostly follow one order: set the udtStyle codes, call EnableArmShape, then
        ' disable and zero individual controls, so the per-control changes are applied after
        ' whatever EnableArmShape sets. Wherever a combo's text is set to "0", its udtSetting
        ' field is set to 0 beside it, so the screen and the stored setting agree. An exception
        ' anywhere jumps to the Catch, which skips the flag reset at the end and leaves
        ' gbResetShoulderLength True for the next call.
        Try
            ' Style names are compared as whole strings. A name that matches no Case changes
            ' nothing here and only clears gbResetShoulderLength below. Several names share a
            ' branch when their settings are identical, but some branches, such as the cropped
            ' group and "Swing", repeat the same body under separate Case headings, so a change to
            ' one has to be made in each if they are to stay alike.
            Select Case udtStyleText.UStyle
                ' These styles keep every arm-shape control on and only touch settings when a
                ' shoulder reset is pending.
                Case "Classic", "Princess", "Scarf Wrap", "One Shoulder", "Asian", "Weskit", "Peplum", "Inset Yoke", "Belted", "Pleated", "Twist", "Criss Cross", "Side Placket", "Wrap Dress"
                    AllFormSettings.EnableArmShape(True)
                    ' The shoulder reset runs only when gbLoadStyle is False and
                    ' gbResetShoulderLength is True. It puts ArmholeType back to 1 and copies the
                    ' default shoulder length from udtDefault, so a shoulder length set for an
                    ' earlier style is replaced; during a load, or with no pending request, the
                    ' held values stay.
                    If Not gbLoadStyle And gbResetShoulderLength Then
                        udtStyle.ArmholeType = 1
                        udtSetting.ShoulderLength = udtDefault.ShoulderLength
                        ' The combo shows the stored value multiplied by udtGlobal.dUnits and
                        ' rounded to udtGlobal.RoundUnits decimals. For example a ShoulderLength
                        ' of 0.75 with dUnits 2 and RoundUnits 1 shows "1.5", and with RoundUnits
                        ' 0 Math.Round rounds 1.5 to the even value, giving "2".
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                    End If
                ' Same shoulder reset as the group above, after which these styles lock all three
                ' side points (arm, waist, hip) at zero.
                Case "Blazer", "Slant Seam"
                    AllFormSettings.EnableArmShape(True)
                    If Not gbLoadStyle And gbResetShoulderLength Then
                        udtStyle.ArmholeType = 1
                        udtSetting.ShoulderLength = udtDefault.ShoulderLength
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                    End If
                    ' Disabling the combo alone would leave its old number in udtSetting, so the
                    ' field is zeroed too and no earlier value survives into the settings.
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' These styles keep the side arm point untouched but lock the side waist and hip
                ' points at zero; otherwise they match the fitted group.
                Case "Crop Top", "Cropped", "Box", "Waistband"
                    AllFormSettings.EnableArmShape(True)
                    If Not gbLoadStyle And gbResetShoulderLength Then
                        udtStyle.ArmholeType = 1
                        udtSetting.ShoulderLength = udtDefault.ShoulderLength
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                    End If
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' Body identical to the cropped group above: shoulder reset if requested, side
                ' waist and hip points zeroed, side arm point left as it was.
                Case "Swing", "Tent"
                    AllFormSettings.EnableArmShape(True)
                    If Not gbLoadStyle And gbResetShoulderLength Then
                        udtStyle.ArmholeType = 1
                        udtSetting.ShoulderLength = udtDefault.ShoulderLength
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                    End If
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' No shoulder reset is needed even when gbResetShoulderLength is True, because
                ' shoulder length, height and point are forced to zero and disabled regardless of
                ' gbLoadStyle; the flag is still cleared at the end.
                Case "Strapped"
                    AllFormSettings.EnableArmShape(True)
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                ' EnableArmShape gets False and cmbArmhole is then disabled explicitly. Outside a
                ' load, ArmholeType is set to 1 and BYokeDepth to 3; during a load those two keep
                ' their held values, but the shoulder fields and the side waist and hip points are
                ' still zeroed.
                Case "Yoked Swing"
                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    If Not gbLoadStyle Then
                        udtStyle.ArmholeType = 1
                        udtSetting.BYokeDepth = 3
                    End If
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' ArmholeType is forced to 1 with no gbLoadStyle check, so even a loaded style
                ' leaves this branch with type 1. The three side points are then locked at zero
                ' while the shoulder fields are not touched.
                Case "Panel"
                    udtStyle.ArmholeType = 1
                    AllFormSettings.EnableArmShape(True)
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' Like Panel, the type is forced to 1 on every call. This branch zeroes all three
                ' shoulder fields and the side waist and hip points, but leaves the side arm point
                ' alone.
                Case "Bolero"
                    udtStyle.ArmholeType = 1
                    AllFormSettings.EnableArmShape(True)
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' Forces ArmholeType 1 and UYoke 5 on every call and enables both yoke check
                ' boxes; only the two depth combos depend on the seam choice.
                Case "Yoked"
                    udtStyle.ArmholeType = 1
                    AllFormSettings.EnableArmShape(True)
                    udtStyle.UYoke = 5
                    ' YokeSeam 1 or 4 leaves only the back yoke depth enabled; any other value, 0
                    ' included, enables both front and back. For example YokeSeam 4 gives
                    ' cmbFYokeDepth disabled and cmbBYokeDepth enabled. The front depth value
                    ' itself is not zeroed.
                    Select Case udtStyle.YokeSeam
                        Case 1, 4
                            cmbFYokeDepth.Enabled = False
                            cmbBYokeDepth.Enabled = True
                        Case Else
                            cmbFYokeDepth.Enabled = True
                            cmbBYokeDepth.Enabled = True
                    End Select
                    chkFYoke.Enabled = True
                    chkBYoke.Enabled = True
                ' ArmholeType 2 with the arm-shape controls turned off. Outside a load, a
                ' ShoulderLength of zero or below is raised to 1 and redisplayed, so -0.5 becomes
                ' 1; a positive length is left as it is.
                Case "Tee Shirt"
                    udtStyle.ArmholeType = 2
                    AllFormSettings.EnableArmShape(False)
                    If Not gbLoadStyle Then
                        If udtSetting.ShoulderLength <= 0 Then
                            udtSetting.ShoulderLength = 1
                            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                        End If
                    End If
                ' Shares the Tee Shirt shoulder rule, then, outside a load, seeds shoulder height
                ' 0.5, hem flare 3 and arm drop 1 and re-enables cmbFlare. These three are
                ' overwritten every time the style is applied without gbLoadStyle set, whereas the
                ' shoulder length is only raised when it is not positive.
                Case "Trench Coat"
                    udtStyle.ArmholeType = 2
                    AllFormSettings.EnableArmShape(False)
                    If Not gbLoadStyle Then
                        If udtSetting.ShoulderLength <= 0 Then
                            udtSetting.ShoulderLength = 1
                            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                        End If
                        udtSetting.ShoulderHeight = 0.5
                        cmbShoulderHeight.Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                        udtSetting.HemFlare = 3
                        cmbFlare.Text = Math.Round(udtSetting.HemFlare * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                        cmbFlare.Enabled = True
                        ' The arm drop is stored in Armdrop but shown in cmbArmhole, so that combo
                        ' displays the drop value converted by dUnits; with dUnits 2 and
                        ' RoundUnits 0 it shows "2".
                        udtSetting.Armdrop = 1
                        cmbArmhole.Text = Math.Round(udtSetting.Armdrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                    End If
                    ' The side points are zeroed after the gbLoadStyle block, so they are cleared
                    ' even during a load and no Trench Coat leaves this method with nonzero side
                    ' points.
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' Sets the sleeve code and its display text as a pair, SleeveStyle 1 with
                ' "Facing", so the number and text stay consistent. The shoulder check has no
                ' gbLoadStyle guard: any length of zero or more becomes -1 even during a load,
                ' while an already negative length such as -0.5 is kept.
                Case "Sleeveless"
                    udtStyle.ArmholeType = 4
                    udtStyle.SleeveStyle = 1
                    udtStyleText.SleeveStyle = "Facing"
                    AllFormSettings.EnableArmShape(True)
                    If udtSetting.ShoulderLength >= 0 Then
                        udtSetting.ShoulderLength = -1
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                    End If
                ' Same as Sleeveless except that the forced negative length is -0.75; with dUnits
                ' 2 and RoundUnits 2 the combo shows "-1.5".
                Case "Jumper"
                    udtStyle.ArmholeType = 4
                    udtStyle.SleeveStyle = 1
                    udtStyleText.SleeveStyle = "Facing"
                    AllFormSettings.EnableArmShape(True)
                    If udtSetting.ShoulderLength >= 0 Then
                        udtSetting.ShoulderLength = -0.75
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                    End If
                    ' Only an ArmDropSetting of exactly 0 is raised to 1 and shown in cmbArmhole;
                    ' any nonzero value, negative included, is kept. This branch uses the
                    ' ArmDropSetting field, not the Armdrop field that the Trench Coat and cape
                    ' branches set.
                    If udtSetting.ArmDropSetting = 0 Then
                        udtSetting.ArmDropSetting = 1
                        cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                    End If
                ' Vest styles set ArmholeType 4 but, unlike Sleeveless, leave the sleeve style
                ' untouched and apply the -1 shoulder rule only outside a load; the side waist and
                ' hip points are zeroed on every call.
                Case "Classic Vest", "Bolero Vest", "Pinafore Vest"
                    udtStyle.ArmholeType = 4
                    AllFormSettings.EnableArmShape(True)
                    If Not gbLoadStyle Then
                        If udtSetting.ShoulderLength >= 0 Then
                            udtSetting.ShoulderLength = -1
                            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                        End If
                    End If
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' Tank applies only the guarded -1 shoulder rule and leaves all three side points
                ' untouched.
                Case "Tank"
                    udtStyle.ArmholeType = 4
                    AllFormSettings.EnableArmShape(True)
                    If Not gbLoadStyle Then
                        If udtSetting.ShoulderLength >= 0 Then
                            udtSetting.ShoulderLength = -1
                            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                        End If
                    End If
                ' ArmholeType 2 with arm shape enabled. The dart override combo is disabled but
                ' its value is not cleared, and the side waist and hip points are zeroed.
                Case "Tie Front", "Coveralls"
                    udtStyle.ArmholeType = 2
                    AllFormSettings.EnableArmShape(True)
                    cmbDartOverride.Enabled = False
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' Dress Shirt zeroes all three shoulder fields and all three side points while
                ' still calling EnableArmShape(True), and disables the dart override without
                ' clearing it.
                Case "Dress Shirt"
                    udtStyle.ArmholeType = 2
                    AllFormSettings.EnableArmShape(True)
                    cmbDartOverride.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' All three names share ArmholeType 2 with arm shape off, and the side points are
                ' zeroed on every call, load or not.
                Case "Jeans", "Motorcyle", "Motorcycle"
                    udtStyle.ArmholeType = 2
                    AllFormSettings.EnableArmShape(False)
                    If Not gbLoadStyle Then
                        ' Only an exact zero shoulder length is replaced here; a negative length
                        ' is kept, unlike Tee Shirt which also replaces negatives. The display is
                        ' 1 times dUnits without Math.Round, so dUnits 2.345 shows "2.345"
                        ' whatever RoundUnits holds.
                        If udtSetting.ShoulderLength = 0 Then
                            udtSetting.ShoulderLength = 1
                            cmbShoulderLength.Text = (1 * udtGlobal.dUnits).ToString()
                        End If
                    End If
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' Forces the kimono sleeve pair (ArmholeType 8, SleeveStyle 23, text "Kimono") and
                ' locks every shoulder and side field at zero. Unlike the Kimono branch, the
                ' kimono style buttons are not enabled and cmbArmhole is disabled.
                Case "Hooded Wrap"
                    udtStyle.ArmholeType = 8
                    udtStyle.SleeveStyle = 23
                    udtStyleText.SleeveStyle = "Kimono"
                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' ArmholeType 5 group: arm shape, armhole and dart override are all disabled and
                ' every shoulder and side field is zeroed, so these styles take no per-point
                ' adjustments at all.
                Case "Casual Shirt", "Oversized Shirt", "Oversized", "Caftan", "Hoodie", "Casual"
                    udtStyle.ArmholeType = 5
                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    cmbDartOverride.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' Sets the no-sleeve pair (ArmholeType 0, SleeveStyle 0, text "No Sleeve") and
                ' zeroes only the shoulder fields; the side points keep their values.
                Case "Off Shoulder"
                    udtStyle.ArmholeType = 0
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    AllFormSettings.EnableArmShape(False)
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                ' Same sleeve reset as Off Shoulder, but the three side points are zeroed as well.
                Case "Kimono Robe"
                    udtStyle.ArmholeType = 0
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    AllFormSettings.EnableArmShape(False)
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' ArmholeType 5 like the group above, but cmbArmhole and the dart override are not
                ' disabled here; only the shoulder and side fields are locked.
                Case "Straight Arm"
                    udtStyle.ArmholeType = 5
                    AllFormSettings.EnableArmShape(False)
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' Peasant gets its own sleeve pair (ArmholeType 9, SleeveStyle 24, text
                ' "Peasant"). The side arm point is the one side point left untouched, while waist
                ' and hip are zeroed.
                Case "Peasant"
                    udtStyle.ArmholeType = 9
                    udtStyle.SleeveStyle = 24
                    udtStyleText.SleeveStyle = "Peasant"
                    AllFormSettings.EnableArmShape(False)
                    cmbDartOverride.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' Dolman enables kimono style buttons 1 and 2 after EnableArmShape(False), so they
                ' end enabled whatever that call set. The side hip point is not zeroed here,
                ' unlike the shoulder fields and the side arm and waist points.
                Case "Dolman"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                    AllFormSettings.EnableArmShape(False)
                    KimonoStyleBtns(1).Enabled = True
                    KimonoStyleBtns(2).Enabled = True
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                ' The dolman sleeve codes are written first and ArmholeType is then overwritten
                ' with 0, so this branch ends with ArmholeType 0, SleeveStyle 22 and sleeve text
                ' "Dolman".
                Case "Poncho"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                    udtStyle.ArmholeType = 0
                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    udtSetting.Armdrop = 0
                    cmbArmhole.Text = "0"
                    ' Waist and hip ease are disabled without changing their values, while the arm
                    ' drop shown in cmbArmhole was cleared to 0 just above.
                    cmbWaistEase.Enabled = False
                    cmbHipEase.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' Shrugs use the dolman codes with cmbArmhole disabled and only the shoulder
                ' fields zeroed; the side points keep their values.
                Case "Shrug", "Overlapped Shrug"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                ' Raglan writes its codes and texts in matching pairs (SleeveStyle 21 with
                ' "Raglan", RaglanStyle 1 with "One Piece") and zeroes the shoulder fields only.
                Case "Raglan"
                    udtStyle.ArmholeType = 6
                    udtStyle.SleeveStyle = 21
                    udtStyle.RaglanStyle = 1
                    udtStyleText.SleeveStyle = "Raglan"
                    udtStyleText.RaglanStyle = "One Piece"
                    AllFormSettings.EnableArmShape(False)
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                ' Warm Up repeats the Raglan codes and also zeroes all three side points.
                Case "Warm Up"
                    udtStyle.ArmholeType = 6
                    udtStyle.SleeveStyle = 21
                    udtStyle.RaglanStyle = 1
                    udtStyleText.SleeveStyle = "Raglan"
                    udtStyleText.RaglanStyle = "One Piece"
                    AllFormSettings.EnableArmShape(False)
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' Kimono mirrors Dolman in structure: buttons 1 and 2 enabled, shoulder fields and
                ' the side arm and waist points zeroed, side hip point kept.
                Case "Kimono"
                    udtStyle.ArmholeType = 8
                    udtStyle.SleeveStyle = 23
                    udtStyleText.SleeveStyle = "Kimono"
                    AllFormSettings.EnableArmShape(False)
                    KimonoStyleBtns(1).Enabled = True
                    KimonoStyleBtns(2).Enabled = True
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                ' Capes get ArmholeType 0 with the arm drop cleared and every shoulder and side
                ' field zeroed. Waist and hip ease are disabled but keep their values, and chest
                ' ease is left as it is.
                Case "Cape", "Capelet", "Swing Cape"
                    udtStyle.ArmholeType = 0
                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    udtSetting.Armdrop = 0
                    cmbArmhole.Text = "0"
                    cmbWaistEase.Enabled = False
                    cmbHipEase.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' This cape group locks more than the one above: chest, waist and hip ease,
                ' facings and hem width are all disabled, again without resetting the values they
                ' hold.
                Case "Layered Cape", "Crossover Wrap", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Wench Cape", "Evening Cloak"
                    udtStyle.ArmholeType = 0
                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    udtSetting.Armdrop = 0
                    cmbArmhole.Text = "0"
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbChestEase.Enabled = False
                    cmbWaistEase.Enabled = False
                    cmbHipEase.Enabled = False
                    cmbFacings.Enabled = False
                    cmbHemWidth.Enabled = False
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' The slip clears the arm drop and shoulder fields and zeroes only the side waist
                ' point; the side arm and side hip points are kept.
                Case "Bias Cut Slip"
                    udtStyle.ArmholeType = 0
                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    udtSetting.Armdrop = 0
                    cmbArmhole.Text = "0"
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                ' This group clears the arm drop, all shoulder fields and all three side points.
                Case "Empire Sundress", "Camisole", "Empire Peasant", "Chemise"
                    udtStyle.ArmholeType = 0
                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    udtSetting.Armdrop = 0
                    cmbArmhole.Text = "0"
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                ' This group clears the arm drop and the shoulder fields but keeps all three side
                ' points as they were.
                Case "Sundress", "Halter", "Tie Top", "Bib Top", "Strapless", "Overalls"
                    udtStyle.ArmholeType = 0
                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    udtSetting.Armdrop = 0
                    cmbArmhole.Text = "0"
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                ' Same clearing as the group above, plus a Styleline of 0 is raised to 1; any
                ' other Styleline value is kept, so 3 stays 3.
                Case "Bustier", "Victorian"
                    udtStyle.ArmholeType = 0
                    AllFormSettings.EnableArmShape(False)
                    If udtStyle.Styleline = 0 Then udtStyle.Styleline = 1
                    cmbArmhole.Enabled = False
                    udtSetting.Armdrop = 0
                    cmbArmhole.Text = "0"
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                ' The five numbered corsets share the arm drop and shoulder clearing and zero the
                ' side hip point only, with two extra steps keyed on the exact name below.
                Case "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5"
                    udtStyle.ArmholeType = 0
                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    udtSetting.Armdrop = 0
                    cmbArmhole.Text = "0"
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
                    ' Corset 3 sets CfWaistDepth to 5 on every call, load or not, and shows it
                    ' with CInt rather than Math.Round with RoundUnits, so decimals are dropped.
                    ' CInt rounds half to even: with dUnits 2.5 the value 12.5 displays as "12".
                    If udtStyleText.UStyle = "Corset 3" Then
                        udtSetting.CfWaistDepth = 5
                        cmbCfWaistDepth.Text = CInt(udtSetting.CfWaistDepth * udtGlobal.dUnits).ToString()
                    End If
                    ' ResetFrontDartOption runs last in this branch, after the shared corset
                    ' settings have been applied.
                    If udtStyleText.UStyle = "Corset 5" Then ResetFrontDartOption()
                ' Corset 6 has its own branch because it also zeroes the side arm and side waist
                ' points, which the other corsets keep.
                Case "Corset 6"
                    udtStyle.ArmholeType = 0
                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    udtSetting.Armdrop = 0
                    cmbArmhole.Text = "0"
                    cmbShoulderLength.Enabled = False
                    cmbShoulderLength.Text = "0"
                    udtSetting.ShoulderLength = 0
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderHeight.Text = "0"
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderPoint.Text = "0"
                    udtSetting.ShoulderPoint = 0
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbSideWaistPoint.Enabled = False
                    cmbSideWaistPoint.Text = "0"
                    udtSetting.SideWaistPoint = 0
                    cmbSideHipPoint.Enabled = False
                    cmbSideHipPoint.Text = "0"
                    udtSetting.SideHipPoint = 0
            End Select

            ' Cleared after the Select so a reset request lasts for one call only; a later call
            ' for a fitted style will not reset the shoulder length unless the flag is set again.
            ' This line runs for matched and unmatched style names alike, but not after an
            ' exception.
            gbResetShoulderLength = False
        Catch ex As Exception
            ' Nothing here rolls back, so any control or setting changed before the exception
            ' keeps its new value; GeneralError receives this method's name from
            ' MethodBase.GetCurrentMethod.
            GeneralError(MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

#End Region

End Module
