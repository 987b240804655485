' Keeps the pattern form consistent with the chosen style. Each Friend procedure reads the upper
' style name udtStyleText.UStyle, the lower style name or code, the garment type giGarmentType and
' other udtStyle codes. It then enables or disables form controls, forces dependent values in
' udtStyle, udtStyleText and udtSetting, and writes matching text or checked state back to the
' controls. gbLoadStyle separates loading a saved style, where several forced defaults are
' skipped, from an interactive change. The procedures share these globals and read values that
' others write, such as HemlineSweep, HemShape and HemlineTreatment, so the order of calls decides
' which values each one sees.
Imports CADEngineCameo.NET
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraPrinting

Module modEnableByStyle
    ''' <summary>
    ''' Chooses the armhole type and the arm-shape controls for the upper style.
    ''' AllFormSettings.EnableArmShape switches the arm-shape group on or off as a whole, and each
    ''' case then disables single combos and zeroes their settings after that group call. Shoulder
    ''' values shown in combos are stored values multiplied by udtGlobal.dUnits and rounded to
    ''' udtGlobal.RoundUnits places. A style name that no case matches leaves every value unchanged
    ''' but still clears gbResetShoulderLength.
    ''' </summary>
    Friend Sub EnableArmShapeByStyle()
        Try
            Select Case udtStyleText.UStyle
                ' Set-in styles keep the arm shape editable. The shoulder length is restored from
                ' udtDefault only when a style change, not a load, has asked for it through
                ' gbResetShoulderLength.
                Case "Classic", "Weskit", "Peplum", "Deco", "Scarf Wrap", "Ribbing Inset", "Tail Coat", "Ballerina", "Crop Top", "Cropped", "Box", "Side Placket"
                    AllFormSettings.EnableArmShape(True)

                    'allow change to shoulder length when the root style changes
                    If gbLoadStyle = False And gbResetShoulderLength = True Then
                        ' ArmholeType is assigned only on this reset path; during a load, or when
                        ' no reset is pending, it keeps its earlier value.
                        udtStyle.ArmholeType = 1
                        udtSetting.ShoulderLength = udtDefault.ShoulderLength
                        ' Worked example: if dUnits were 2.54 and RoundUnits 1, a stored length of
                        ' 1 gives 2.54, rounded to 2.5 and shown as "2.5".
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If

                ' Sweatshirt sets ArmholeType 3 and turns the arm-shape group off. Its shoulder
                ' and arm-drop defaults apply only outside a style load, so saved values survive
                ' loading.
                Case "Sweatshirt"
                    udtStyle.ArmholeType = 3
                    AllFormSettings.EnableArmShape(False)

                    If gbLoadStyle = False Then
                        'Default shoulder length if zero
                        If udtSetting.ShoulderLength <= 0 Then
                            ' The test is <= 0, so an inset length such as the -0.5 that
                            ' Sleeveless leaves is also replaced by 1, not only an empty zero.
                            udtSetting.ShoulderLength = 1
                            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        End If

                        ' The arm drop is forced to 1 whatever it held before, unlike Jumper,
                        ' which only fills in a zero.
                        udtSetting.ArmDropSetting = 1
                        cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If

                ' Bolero keeps the arm shape enabled but fixes shoulder height, length and point
                ' at zero and locks their combos. The literal "0" needs no unit conversion because
                ' zero scales to zero.
                Case "Bolero"
                    udtStyle.ArmholeType = 1
                    AllFormSettings.EnableArmShape(True)
                    cmbShoulderHeight.Enabled = False
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderHeight.Text = "0"
                    cmbShoulderLength.Enabled = False
                    udtSetting.ShoulderLength = 0
                    cmbShoulderLength.Text = "0"
                    cmbShoulderPoint.Enabled = False
                    udtSetting.ShoulderPoint = 0
                    cmbShoulderPoint.Text = "0"
                ' Tee Shirt, Tie Front and Coveralls use ArmholeType 2 with the arm-shape group
                ' off. A zero or negative shoulder length becomes 0.5, but only when no style is
                ' being loaded.
                Case "Tee Shirt", "Tie Front", "Coveralls"
                    udtStyle.ArmholeType = 2
                    AllFormSettings.EnableArmShape(False)
                    'default shoulder length if zero
                    If gbLoadStyle = False Then
                        If udtSetting.ShoulderLength <= 0 Then
                            udtSetting.ShoulderLength = 0.5
                            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        End If
                    End If

                ' Sleeveless forces a facing sleeve, as both code and text, and an inset
                ' (negative) shoulder length. This case is not gated by gbLoadStyle, so it applies
                ' during a load as well.
                Case "Sleeveless"
                    udtStyle.ArmholeType = cnArmholeBodice
                    udtStyle.SleeveStyle = cnFacingSleeve
                    udtStyleText.SleeveStyle = "Facing"
                    AllFormSettings.EnableArmShape(True)
                    ' Only a zero or positive length is replaced: 0 or 1.2 becomes -0.5, while an
                    ' existing inset such as -0.25 is kept.
                    If udtSetting.ShoulderLength >= 0 Then
                        udtSetting.ShoulderLength = -0.5
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                ' Jumper follows Sleeveless but uses a deeper -0.75 inset and also supplies a
                ' default arm drop.
                Case "Jumper"
                    udtStyle.ArmholeType = cnArmholeBodice
                    udtStyle.SleeveStyle = cnFacingSleeve
                    udtStyleText.SleeveStyle = "Facing"

                    AllFormSettings.EnableArmShape(True)
                    If udtSetting.ShoulderLength >= 0 Then
                        udtSetting.ShoulderLength = -0.75
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If

                    'Default when blank
                    If udtSetting.ArmDropSetting = 0 Then
                        ' Only an exact zero is filled in; a negative arm drop is kept, and this
                        ' also runs during a load.
                        udtSetting.ArmDropSetting = 1
                        cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If

                ' The vest styles get the bodice armhole and a -0.5 inset like Sleeveless, but
                ' they keep the current sleeve style.
                Case "Classic Vest", "Bolero Vest", "Pinafore Vest"
                    udtStyle.ArmholeType = cnArmholeBodice
                    AllFormSettings.EnableArmShape(True)
                    If udtSetting.ShoulderLength >= 0 Then
                        udtSetting.ShoulderLength = -0.5
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If

                ' Tank and Pinafore push the shoulder inset to -1, but only outside a load, so a
                ' loaded positive length stays as saved.
                Case "Tank", "Pinafore"
                    udtStyle.ArmholeType = cnArmholeBodice
                    AllFormSettings.EnableArmShape(True)
                    If gbLoadStyle = False Then
                        If udtSetting.ShoulderLength >= 0 Then
                            udtSetting.ShoulderLength = -1
                            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        End If
                    End If
                ' Formal Vest makes no EnableArmShape call. It only locks the armhole, side arm
                ' point and shoulder height combos at zero, and it writes udtSetting.Armdrop, not
                ' ArmDropSetting.
                Case "Formal Vest"
                    udtStyle.ArmholeType = cnArmholeBodice
                    cmbArmhole.Enabled = False
                    cmbArmhole.Text = "0"
                    udtSetting.Armdrop = 0
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0

                    cmbShoulderHeight.Enabled = False
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderHeight.Text = "0"
                    ' As with Tank, a zero or positive length is forced to -1; here this also
                    ' happens during a load.
                    If udtSetting.ShoulderLength >= 0 Then
                        udtSetting.ShoulderLength = -1
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If

                ' Dress Shirt keeps the arm-shape group enabled with ArmholeType 2, yet locks
                ' every shoulder combo and the side arm point at zero.
                Case "Dress Shirt"
                    udtStyle.ArmholeType = 2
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
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                ' Both the "Motorcyle" and "Motorcycle" names reach this case.
                Case "Jeans", "Motorcyle", "Motorcycle"
                    udtStyle.ArmholeType = 2
                    AllFormSettings.EnableArmShape(False)
                    ' Only an exact zero becomes 1, so a negative inset is kept. The check also
                    ' runs during a load, unlike Sweatshirt's <= 0 test, which is gated by
                    ' gbLoadStyle.
                    If udtSetting.ShoulderLength = 0 Then
                        udtSetting.ShoulderLength = 1
                        cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If

                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                ' These styles use ArmholeType 5 with the arm-shape group off, and they lock all
                ' shoulder combos and the side arm point at zero.
                Case "Casual Shirt", "Oversized Shirt", "Oversized", "Caftan", "Hoodie", "Casual"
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

                ' Peasant sets its own armhole and sleeve codes, 9 and 33, and the "Peasant"
                ' sleeve text; the side arm point is left as it was.
                Case "Peasant"
                    udtStyle.ArmholeType = 9
                    udtStyle.SleeveStyle = 33
                    udtStyleText.SleeveStyle = "Peasant"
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
                ' ArmholeType is assigned twice in this case. The later cnArmholeNoArm is the
                ' value that remains, while SleeveStyle 31 and the "Dolman" text stay.
                Case "Poncho"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 31
                    udtStyleText.SleeveStyle = "Dolman"

                    udtStyle.ArmholeType = cnArmholeNoArm
                    AllFormSettings.EnableArmShape(False)

                    ' The armhole combo is locked and udtSetting.Armdrop is zeroed, together with
                    ' every shoulder and side arm control.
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
                ' Dolman turns the arm-shape group off, then re-enables the armhole combo and
                ' kimono buttons 1 and 2. Those lines follow the group call, so they are applied
                ' after it.
                Case "Dolman"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 31
                    udtStyleText.SleeveStyle = "Dolman"

                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = True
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
                ' The shrug styles take the dolman sleeve codes but lock the armhole combo. Its
                ' text and udtSetting.Armdrop are not changed here.
                Case "Shrug", "Overlapped Shrug"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 31
                    udtStyleText.SleeveStyle = "Dolman"
                    AllFormSettings.EnableArmShape(False)

                    cmbArmhole.Enabled = False
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0
                    cmbShoulderHeight.Enabled = False
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderHeight.Text = "0"
                    cmbShoulderLength.Enabled = False
                    udtSetting.ShoulderLength = 0
                    cmbShoulderLength.Text = "0"
                    cmbShoulderPoint.Enabled = False
                    udtSetting.ShoulderPoint = 0
                    cmbShoulderPoint.Text = "0"
                ' Raglan sets the raglan armhole, the raglan sleeve and the one-piece raglan
                ' style, both as codes and as text. The side arm point is left alone, which Warm
                ' Up does not do.
                Case "Raglan"
                    udtStyle.ArmholeType = cnArmholeRaglan
                    udtStyle.SleeveStyle = cnRaglanSleeve
                    udtStyle.RaglanStyle = cnOnePiece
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
                ' Warm Up repeats Raglan and also locks the side arm point at zero.
                Case "Warm Up"
                    udtStyle.ArmholeType = cnArmholeRaglan
                    udtStyle.SleeveStyle = cnRaglanSleeve
                    udtStyle.RaglanStyle = cnOnePiece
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
                ' Kimono sets armhole 8 and sleeve 32, and re-enables kimono buttons 1 and 2 after
                ' the group-wide disable.
                Case "Kimono"
                    udtStyle.ArmholeType = 8
                    udtStyle.SleeveStyle = 32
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

                ' Hooded Wrap takes the same codes as Kimono but leaves the kimono buttons and the
                ' armhole combo disabled. udtStyleText.SleeveStyle is not written, so it keeps its
                ' previous text.
                Case "Hooded Wrap"
                    udtStyle.ArmholeType = 8
                    udtStyle.SleeveStyle = 32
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
                ' These styles have no armhole: every arm and shoulder control is locked at zero,
                ' and the waist and hip ease combos are disabled as well.
                Case "Cape", "Capelet", "Pleated Shrug"
                    udtStyle.ArmholeType = cnArmholeNoArm
                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    udtSetting.Armdrop = 0
                    cmbArmhole.Text = "0"
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0

                    cmbShoulderHeight.Enabled = False
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderHeight.Text = "0"
                    cmbShoulderLength.Enabled = False
                    udtSetting.ShoulderLength = 0
                    cmbShoulderLength.Text = "0"
                    cmbShoulderPoint.Enabled = False
                    udtSetting.ShoulderPoint = 0
                    cmbShoulderPoint.Text = "0"
                    cmbWaistEase.Enabled = False
                    cmbHipEase.Enabled = False
                ' Same as the group above, except that the facings and hem width combos are
                ' disabled instead of the ease combos.
                Case "Layered Cape", "Petal Capelet", "Cloak"
                    udtStyle.ArmholeType = cnArmholeNoArm
                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    udtSetting.Armdrop = 0
                    cmbArmhole.Text = "0"
                    cmbSideArmPoint.Enabled = False
                    cmbSideArmPoint.Text = "0"
                    udtSetting.SideArmPoint = 0

                    cmbShoulderHeight.Enabled = False
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderHeight.Text = "0"
                    cmbShoulderLength.Enabled = False
                    udtSetting.ShoulderLength = 0
                    cmbShoulderLength.Text = "0"
                    cmbShoulderPoint.Enabled = False
                    udtSetting.ShoulderPoint = 0
                    cmbShoulderPoint.Text = "0"
                    cmbFacings.Enabled = False
                    cmbHemWidth.Enabled = False
                ' These styles use the no-arm type and lock the shoulder combos. The armhole combo
                ' is disabled, but udtSetting.Armdrop and the side arm point keep their values.
                Case "Sundress", "Halter", "Tie Top", "Bib Top", "Overalls"
                    udtStyle.ArmholeType = cnArmholeNoArm
                    AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    cmbShoulderHeight.Enabled = False
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderHeight.Text = "0"
                    cmbShoulderLength.Enabled = False
                    udtSetting.ShoulderLength = 0
                    cmbShoulderLength.Text = "0"
                    cmbShoulderPoint.Enabled = False
                    udtSetting.ShoulderPoint = 0
                    cmbShoulderPoint.Text = "0"
                ' Leotard styles set ArmholeType 1 with the arm-shape group off and change no
                ' settings.
                Case "Leotard", "Skirted Leotard", "Bodysuit"
                    udtStyle.ArmholeType = 1
                    AllFormSettings.EnableArmShape(False)
            End Select
            ' Cleared on every pass that gets this far, matched or not, so a requested shoulder
            ' reset is applied at most once. An exception skips this line and leaves the flag set.
            gbResetShoulderLength = False

        Catch ex As Exception
            ' The running method's name, taken by reflection, is passed with the exception to the
            ' shared handler.
            Call GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the centre-front and centre-back extension controls on or off together. Garment types
    ''' 3 and 8 are judged by the lower style name, and types 2 and 4 by the upper style name; any
    ''' other garment type changes nothing. There is no Try block, so an exception here passes to
    ''' the caller.
    ''' </summary>
    Friend Sub EnableCenterExtensionByStyle()

        Select Case giGarmentType
            Case 3, 8
                Select Case udtStyleText.LStyle
                    ' Lower styles in this list get no extensions; every other lower style gets
                    ' both.
                    Case "Box Pleats", "Knife Pleats", "Circle", "Slinky", "Handkerchief", "Inset Hem", "Tiered", "Paper Bag", "Flounced", "Asymmetrical", "Eight Panel", "Sarong", "Chevron", "Dirndl", "Crinoline", "Petticoat", "Hoop Skirt", "Scarf Hem", "Draped", "Puzzle"
                        EnableCfExtension(False)
                        EnableCbExtension(False)
                    Case Else
                        EnableCfExtension(True)
                        EnableCbExtension(True)
                End Select
            Case 2, 4
                Select Case udtStyleText.UStyle
                    ' Upper styles in this list get no extensions; any other upper style,
                    ' including one this module never names, gets both.
                    Case "Pinafore", "Tie Front", "Dress Shirt", "Caftan", "Casual Shirt", "Oversized Shirt", "Peasant", "Box", "Cape", "Oversized", "Crop Top", "Jeans", "Bolero", "Shrug", "Hoodie", "Hooded Wrap", "Motorcycle", "Capelet", "Poncho", "Layered Cape", "Pleated Shrug", "Petal Capelet", "Cloak", "Formal Vest", "Tail Coat", "Warm Up", "Classic Vest", "Pinafore Vest", "Bolero Vest"
                        EnableCfExtension(False)
                        EnableCbExtension(False)
                    Case Else
                        EnableCfExtension(True)
                        EnableCbExtension(True)
                End Select
        End Select

    End Sub


    ''' <summary>
    ''' Sets which upper length options are allowed and moves the current length code to an allowed
    ''' one. ULengthBtns is indexed by the length code, so checking ULengthBtns(udtStyle.ULength)
    ''' selects the button for the value just stored. The blousing step at the end runs for every
    ''' style and depends on the length chosen here.
    ''' </summary>
    Friend Sub EnableDressWaistLengthsByStyle()
        Select Case udtStyleText.UStyle
            ' Pinafore and Peasant lock the length group and force cnNoWaist with the text "Dress
            ' Length". Overalls and the bodysuit styles below use the same code with "No
            ' Waistline".
            Case "Pinafore", "Peasant"
                AllFormSettings.EnableDressWaistLengths(False)
                udtStyle.ULength = cnNoWaist
                udtStyleText.ULength = "Dress Length"
                ULengthBtns(udtStyle.ULength).Checked = True
            Case "Raglan", "Kimono", "Dolman", "Sundress", "Halter", "Jumper", "Tie Top"
                AllFormSettings.EnableDressWaistLengths(True)

                ' Option 3 is not allowed: a current value of 3 falls back to 1, labelled "Waist
                ' Length", and any other value is kept.
                ULengthBtns(3).Enabled = False
                If udtStyle.ULength = 3 Then
                    udtStyle.ULength = 1
                    udtStyleText.ULength = "Waist Length"
                    ULengthBtns(udtStyle.ULength).Checked = True
                End If

            ' Bib Top applies the same rule as the group above.
            Case "Bib Top"
                AllFormSettings.EnableDressWaistLengths(True)
                ULengthBtns(3).Enabled = False
                If udtStyle.ULength = 3 Then
                    udtStyle.ULength = 1
                    udtStyleText.ULength = "Waist Length"
                    ULengthBtns(udtStyle.ULength).Checked = True
                End If
            Case "Overalls", "Bodysuit", "Skirted Leotard"
                AllFormSettings.EnableDressWaistLengths(False)
                udtStyle.ULength = cnNoWaist
                udtStyleText.ULength = "No Waistline"
                ULengthBtns(udtStyle.ULength).Checked = True
            Case "Leotard"
                AllFormSettings.EnableDressWaistLengths(True)
                ' Leotard disallows option 1 instead: a current 1 becomes cnNoWaist, and other
                ' values stay.
                ULengthBtns(1).Enabled = False
                If udtStyle.ULength = 1 Then
                    udtStyle.ULength = cnNoWaist
                    udtStyleText.ULength = "No Waistline"
                    ULengthBtns(udtStyle.ULength).Checked = True
                End If
            Case Else
                AllFormSettings.EnableDressWaistLengths(True)
        End Select


        'blousing 
        If udtStyle.ULength = 1 Then
            ' Blousing is allowed only for length code 1, the value this procedure labels "Waist
            ' Length".
            cmbBlousing.Enabled = True
        Else
            ' Any other length, including those forced above, zeroes the stored blousing and its
            ' combo, so no earlier value carries over.
            udtSetting.Blousing = 0
            cmbBlousing.Text = "0"
            cmbBlousing.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Handles only garment type 4. The listed upper styles lose the centre-back shape option and
    ''' every other upper style has it enabled; other garment types leave the control as it is.
    ''' </summary>
    Friend Sub EnableCenterBackShapeByStyle()
        Select Case giGarmentType
            Case 4
                Select Case udtStyleText.UStyle
                    Case "Box", "Cape", "Oversized", "Cropped", "Panel", "Jeans", "Bolero", "Peplum", "Shrug", "Hooded Wrap", "Warm Up", "Hoodie", "Capelet", "Poncho", "Layered Cape", "Pleated Shrug", "Petal Capelet", "Cloak", "Tail Coat"
                        AllFormSettings.EnableCbShape(False)
                    Case Else
                        AllFormSettings.EnableCbShape(True)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Only ever enables the front and back yoke checkboxes, and only for four styles. It never
    ''' disables them, so for other styles they keep whatever state earlier code left.
    ''' </summary>
    Friend Sub EnableYokesByStyle()
        Select Case udtStyleText.UStyle
            Case "Classic", "Sleeveless", "Tee Shirt", "Dolman"
                chkFYoke.Enabled = True
                chkBYoke.Enabled = True
        End Select
    End Sub


    ''' <summary>
    ''' Enables the waist casing checkbox for the listed upper styles in garment types 2 and 4. It
    ''' never disables the checkbox, so any disabling must happen before this call.
    ''' </summary>
    Friend Sub EnableWaistCasingByStyle()
        Select Case giGarmentType
            Case 2, 4
                Select Case udtStyleText.UStyle
                    Case "Classic", "Tee Shirt", "Sleeveless", "Dolman", "Halter", "Kimono", "Peasant", "Raglan", "Warm Up", "Sundress", "Tie Top", "Casual Shirt"
                        chkWaistCasing.Enabled = True
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' For garment types 2 through 5 inclusive, sets the waist-fit group and the waist ease combo
    ''' from the upper style. Disabled groups pass a fixed second argument, 3 or 1 depending on the
    ''' list, while enabled styles pass the current udtStyle.WaistFit. Other garment types change
    ''' nothing.
    ''' </summary>
    Friend Sub EnableWaistFitByStyle()
        Try
            Select Case giGarmentType
                Case 2 To 5
                    Select Case udtStyleText.UStyle
                        Case "Casual Shirt", "Pinafore", "Dress Shirt", "Sweatshirt", "Side Placket", "Tie Front", "Oversized Shirt", "Bolero Vest", "Box", "Cropped", "Crop Top", "Oversized", "Cape", "Capelet", "Jeans", "Bolero", "Shrug", "Hoodie", "Hooded Wrap", "Poncho", "Layered Cape", "Pleated Shrug", "Petal Capelet", "Cloak", "Peasant", "Caftan"
                            AllFormSettings.EnableWaistFit(False, 3)
                            cmbWaistEase.Enabled = False
                        Case "Ribbing Inset", "Bib Top", "Formal Vest", "Classic Vest", "Pinafore Vest", "Bodysuit", "Leotard", "Skirted Leotard"
                            AllFormSettings.EnableWaistFit(False, 1)
                            cmbWaistEase.Enabled = False
                        ' Case Else re-enables the waist ease combo that EnableArmShapeByStyle
                        ' disables for its cape group. Cape, Capelet and Pleated Shrug are in the
                        ' first list here, so for them the combo stays off.
                        Case Else
                            AllFormSettings.EnableWaistFit(True, udtStyle.WaistFit)
                            cmbWaistEase.Enabled = True
                    End Select
            End Select


        Catch ex As Exception
            ' Unlike EnableArmShapeByStyle, errors here go to GeneralError rather than
            ' GeneralErrorNoDialog.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the hemline sweep choice and the hip ease and depth combos. Garment types 3 and 8 are
    ''' judged by the lower style, and types 2 and 4 by the upper style. HemSweepBtns is indexed by
    ''' the sweep code, and other garment types are left unchanged.
    ''' </summary>
    Friend Sub EnableHemSweepByStyle()

        Select Case giGarmentType
            Case 3, 8
                Select Case udtStyleText.LStyle
                    ' These lower styles lock the sweep group and the hip ease and depth combos;
                    ' nothing in this branch enables those combos again.
                    Case "Gathered", "Knife Pleats", "Box Pleats", "Circle", "Slinky", "Handkerchief", "A-Line", "Inset Hem", "Tiered", "Paper Bag", "Flounced", "Asymmetrical", "Eight Panel", "Sarong", "Chevron", "Dirndl", "Crinoline", "Petticoat", "Hoop Skirt", "Scarf Hem", "Draped", "Puzzle", "Wrap"
                        AllFormSettings.EnableHemlineSweep(False)
                        cmbHipEase.Enabled = False
                        cmbHipDepth.Enabled = False
                    Case "Trouser Pleats", "Jeans"
                        AllFormSettings.EnableHemlineSweep(True)
                        ' Trouser Pleats and Jeans may not flare: the flared button is disabled,
                        ' and a flared value is moved to straight.
                        HemSweepBtns(cnHemFlared).Enabled = False
                        If udtStyle.HemlineSweep = cnHemFlared Then
                            udtStyle.HemlineSweep = cnHemStraight
                            udtStyleText.HemlineSweep = "Straight"
                            HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                        End If
                    Case Else
                        AllFormSettings.EnableHemlineSweep(True)
                End Select
                ' This second Select runs for every lower style and always overwrites
                ' HemlineSweep. Box Pleats and A-Line get 2, labelled "Flared"; everything else
                ' gets 1, labelled "Straight". In these garment types, the sweep value set earlier
                ' in this branch does not outlast the call.
                Select Case udtStyleText.LStyle
                    Case "Box Pleats", "A-Line"
                        udtStyle.HemlineSweep = 2
                        udtStyleText.HemlineSweep = "Flared"
                        HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                        cmbHipEase.Enabled = False
                        cmbHipDepth.Enabled = False
                    Case Else
                        udtStyle.HemlineSweep = 1
                        udtStyleText.HemlineSweep = "Straight"
                        HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                End Select

            Case 2, 4
                Select Case udtStyleText.UStyle
                    ' Listed upper styles lock the sweep group and always reset it to 1,
                    ' "Straight".
                    Case "Ribbing Inset", "Dress Shirt", "Caftan", "Casual Shirt", "Sweatshirt", "Ballerina", "Tie Front", "Oversized Shirt", "Classic Vest", "Pinafore Vest", "Bolero Vest", "Box", "Cape", "Capelet", "Oversized", "Cropped", "Crop Top", "Jeans", "Bolero", "Shrug", "Hoodie", "Hooded Wrap", "Poncho", "Layered Cape", "Pleated Shrug", "Petal Capelet", "Cloak", "Formal Vest", "Tail Coat", "Puzzle", "Scarf Wrap", "Peplum"
                        AllFormSettings.EnableHemlineSweep(False)
                        udtStyle.HemlineSweep = 1
                        udtStyleText.HemlineSweep = "Straight"
                        HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                    Case Else
                        ' Other upper styles unlock hip ease and depth here. The cape styles are
                        ' in the list above, so the hip ease that EnableArmShapeByStyle disabled
                        ' for them stays off.
                        cmbHipEase.Enabled = True
                        cmbHipDepth.Enabled = True
                        AllFormSettings.EnableHemlineSweep(True)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Builds the allowed hem shapes in layers. First the whole group is enabled or disabled by
    ''' style, then single buttons are disabled by style, garment type, closures, front neckline,
    ''' hemline treatment and Peasant. Apart from Capelet's buttons 1 and 6, later layers only
    ''' disable, so a shape stays available only if no layer removed it. HemShapeBtns is indexed by
    ''' the shape code, and the HemlineSweep and HemlineTreatment values read here are whatever
    ''' their own procedures last left.
    ''' </summary>
    Friend Sub EnableHemShapeByStyle()

        Select Case giGarmentType
            Case 3, 8
                Select Case udtStyleText.LStyle
                    Case "Box Pleats", "Knife Pleats", "Gathered", "Circle", "Slinky", "Handkerchief", "A-Line", "Inset Hem", "Tiered", "Paper Bag", "Flounced", "Asymmetrical", "Eight Panel", "Sarong", "Chevron", "Dirndl", "Crinoline", "Petticoat", "Hoop Skirt", "Scarf Hem", "Draped", "Puzzle", "Wrap"
                        AllFormSettings.EnableHemShape(False)
                    Case Else
                        ' A flared sweep leaves the group as it was. Exit Select quits only this
                        ' inner Select, so the Select on "Gored" below still runs.
                        If udtStyle.HemlineSweep = cnHemFlared Then
                            Exit Select
                        End If
                        AllFormSettings.EnableHemShape(True)
                End Select
                Select Case udtStyleText.LStyle
                    Case "Gored"
                        ' Gored loses hem shape button 9 even when the group was enabled above.
                        HemShapeBtns(9).Enabled = False
                End Select
            Case Else
                Select Case udtStyleText.UStyle
                    Case "Pinafore", "Pinafore Vest", "Peasant", "Formal Vest", "Sweatshirt", "Classic Vest", "Ribbing Inset", "Dress Shirt", "Caftan", "Bolero Vest", "Crop Top", "Oversized", "Jeans", "Bolero", "Shrug", "Hoodie", "Hooded Wrap", "Poncho", "Layered Cape", "Pleated Shrug", "Petal Capelet", "Cloak", "Cape", "Tail Coat", "Peplum", "Cropped", "Box", "Oversized Shirt", "Puzzle", "Scarf Wrap", "Tie Front"
                        AllFormSettings.EnableHemShape(False)
                    ' Weskit locks the group on code 4, "V-Center". When gbLoadStyle is False, the
                    ' reset at the end of this procedure stores cnHemStraight over it, so the
                    ' value 4 remains only during a load.
                    Case "Weskit"
                        AllFormSettings.EnableHemShape(False)
                        udtStyle.HemShape = 4
                        udtStyleText.HemShape = "V-Center"
                        HemShapeBtns(udtStyle.HemShape).Checked = True
                    Case Else
                        ' Same flared guard as in the lower-style branch: the group keeps its
                        ' earlier state, and the per-style Select below still runs.
                        If udtStyle.HemlineSweep = cnHemFlared Then
                            Exit Select
                        End If
                        AllFormSettings.EnableHemShape(True)
                End Select
                Select Case udtStyleText.UStyle
                    Case "Ballerina", "Casual Shirt", "Side Placket"
                        HemShapeBtns(cnHemRound).Enabled = False
                    Case "Deco"
                        HemShapeBtns(cnHemRound).Enabled = False
                        HemShapeBtns(9).Enabled = False
                    ' Capelet is not in the locked list above, so it reaches Case Else. Buttons 1
                    ' and 6 are then enabled even when a flared sweep skipped the group enable.
                    Case "Capelet"
                        HemShapeBtns(1).Enabled = True
                        HemShapeBtns(6).Enabled = True
                End Select
        End Select
        Select Case giGarmentType
            Case 3, 8
                ' In garment types 3 and 8 the round shape is always removed, whatever the lower
                ' style.
                HemShapeBtns(cnHemRound).Enabled = False
        End Select
        Select Case giGarmentType
            Case 2, 4
                ' In garment types 2 and 4, upper closure codes 0, 5, 7 and 8 remove button 6, and
                ' back closure codes 3 and 4 remove button 7. Other codes leave those buttons as
                ' set above.
                Select Case udtStyle.UClosure
                    Case 0, 5, 7, 8
                        HemShapeBtns(6).Enabled = False
                End Select
                Select Case udtStyle.BClosure
                    Case 3, 4
                        HemShapeBtns(7).Enabled = False
                End Select
        End Select
        Select Case udtStyle.FNeckline
            Case 29, 30
                ' Front neckline codes 29 and 30 lock the whole group, for every garment type.
                AllFormSettings.EnableHemShape(False)
        End Select
        ' Any hemline treatment above zero locks hem shape. EnableHemlineTreatmentByStyle in turn
        ' locks treatment when HemShape is above 1, so each procedure restricts the other.
        If udtStyle.HemlineTreatment > 0 Then
            AllFormSettings.EnableHemShape(False)
        End If

        Select Case udtStyleText.UStyle
            Case "Peasant"
                AllFormSettings.EnableHemShape(False)
        End Select

        ' Outside a load, the shape is reset to straight after all enabling, whichever style was
        ' chosen, Weskit included.
        If gbLoadStyle = False Then
            udtStyle.HemShape = cnHemStraight
            udtStyleText.HemShape = "Straight"
            HemShapeBtns(udtStyle.HemShape).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Sets which hemline treatments are allowed. Garment types 3 and 8 use the lower style and
    ''' yoke. Types 5 and 6 use the separate pants hemline controls and leave HemlineTreatment
    ''' alone. All other garment types use the upper style. Checks on the front neckline and the hem
    ''' shape then run for every garment type, and HemBtns is indexed by the treatment code.
    ''' </summary>
    Friend Sub EnableHemlineTreatmentByStyle()
        Select Case giGarmentType
            Case 3, 8
                Select Case udtStyleText.LStyle
                    ' These lower styles lock treatments and force cnNoTreatment, "None".
                    Case "Box Pleats", "Knife Pleats", "Circle", "Slinky", "Handkerchief", "Inset Hem", "Tiered", "Paper Bag", "Flounced", "Asymmetrical", "Eight Panel", "Sarong", "Chevron", "Dirndl", "Crinoline", "Petticoat", "Hoop Skirt", "Scarf Hem", "Draped", "Wrap"
                        AllFormSettings.EnableHemTreatment(False)
                        udtStyle.HemlineTreatment = cnNoTreatment
                        udtStyleText.HemlineTreatment = "None"
                        HemBtns(udtStyle.HemlineTreatment).Checked = True
                    ' Gathered locks the group and re-enables only buttons 0 and 1. A stored
                    ' treatment of 6 is kept; any other, for example 3, becomes cnNoTreatment.
                    Case "Gathered"
                        AllFormSettings.EnableHemTreatment(False)
                        HemBtns(0).Enabled = True
                        HemBtns(1).Enabled = True
                        If Not udtStyle.HemlineTreatment = 6 Then
                            udtStyle.HemlineTreatment = cnNoTreatment
                            udtStyleText.HemlineTreatment = "None"
                            HemBtns(udtStyle.HemlineTreatment).Checked = True
                        End If
                    ' Yoked lower styles are judged by the yoke style, using the same two rules as
                    ' above.
                    Case "Yoked"
                        Select Case udtStyleText.LYoke
                            Case "Circle", "Pleated", "Handkerchief", "Draped"
                                AllFormSettings.EnableHemTreatment(False)
                                udtStyle.HemlineTreatment = cnNoTreatment
                                udtStyleText.HemlineTreatment = "None"
                                HemBtns(udtStyle.HemlineTreatment).Checked = True

                            Case "Gathered"
                                AllFormSettings.EnableHemTreatment(False)
                                HemBtns(0).Enabled = True
                                HemBtns(1).Enabled = True
                                If Not udtStyle.HemlineTreatment = 6 Then
                                    udtStyle.HemlineTreatment = cnNoTreatment
                                    udtStyleText.HemlineTreatment = "None"
                                    HemBtns(udtStyle.HemlineTreatment).Checked = True
                                End If

                            Case Else
                                AllFormSettings.EnableHemTreatment(True)
                        End Select
                    Case Else
                        AllFormSettings.EnableHemTreatment(True)
                End Select
                ' Lower closure code 2 is checked after the style Select, so it locks treatments
                ' and forces "None" for every lower style in these garment types.
                If udtStyle.LClosure = 2 Then
                    AllFormSettings.EnableHemTreatment(False)
                    udtStyle.HemlineTreatment = cnNoTreatment
                    udtStyleText.HemlineTreatment = "None"
                    HemBtns(udtStyle.HemlineTreatment).Checked = True
                End If
            Case 5, 6
                Select Case udtStyleText.LStyle
                    Case "Contoured", "Briefs", "Work Out", "Tap Shorts", "Wrap Pants", "Running Shorts", "Bloomers", "Boxers", "Tiered", "Puzzle", "Side Placket"
                        ' These lower styles get no pants hemline: the controls are locked and
                        ' PantsHemline is forced to cnHemNone. PantHemBtns is indexed by the
                        ' hemline code.
                        EnablePantsHemlines(False)
                        udtStyle.PantsHemline = cnHemNone
                        udtStyleText.PantsHemline = "None"
                        PantHemBtns(udtStyle.PantsHemline).Checked = True

                    Case Else
                        EnablePantsHemlines(True)
                End Select

                ' These styles come after the first Select has enabled the pants hemlines. They
                ' then lose the shorts and pegged options, and a stored shorts or pegged hemline
                ' becomes cnHemNone, while other stored values remain.
                Select Case udtStyleText.LStyle
                    Case "Sweat Pants", "Convertible", "No Sideseam", "Pegged", "Sailor", "Panel"
                        PantHemBtns(cnHemShorts).Enabled = False
                        PantHemBtns(cnHemPegged).Enabled = False
                        Select Case udtStyle.PantsHemline
                            Case cnHemShorts, cnHemPegged
                                udtStyle.PantsHemline = cnHemNone
                                udtStyleText.PantsHemline = "None"
                                PantHemBtns(udtStyle.PantsHemline).Checked = True
                        End Select
                End Select
            Case Else
                Select Case udtStyleText.UStyle
                    ' Listed upper styles lock treatments and force "None"; all others unlock the
                    ' group.
                    Case "Pinafore", "Pinafore Vest", "Bolero Vest", "Formal Vest", "Sweatshirt", "Classic Vest", "Dress Shirt", "Caftan", "Scarf Wrap", "Jeans", "Bolero", "Shrug", "Hooded Wrap", "Poncho", "Layered Cape", "Pleated Shrug", "Petal Capelet", "Cloak", "Tail Coat", "Side Placket", "Tie Front"
                        AllFormSettings.EnableHemTreatment(False)
                        udtStyle.HemlineTreatment = cnNoTreatment
                        udtStyleText.HemlineTreatment = "None"
                        HemBtns(udtStyle.HemlineTreatment).Checked = True
                    Case Else
                        AllFormSettings.EnableHemTreatment(True)
                End Select
        End Select
        ' Front neckline 29 forces no treatment in every garment type. Code 30, which locks hem
        ' shape, is not matched here.
        Select Case udtStyle.FNeckline
            Case 29
                AllFormSettings.EnableHemTreatment(False)
                udtStyle.HemlineTreatment = cnNoTreatment
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True
        End Select
        ' Case Is > 1 matches any shape code above 1, for example the 4 that Weskit uses. It only
        ' locks the group; the stored HemlineTreatment is not reset here.
        Select Case udtStyle.HemShape
            Case Is > 1
                AllFormSettings.EnableHemTreatment(False)
        End Select
    End Sub

    ''' <summary>
    ''' Decides which box and kick pleat checkboxes are allowed. Each disable sets three things
    ''' together, the checkbox's Enabled and Checked and the matching udtStyle flag, so the form and
    ''' the data agree. Enables come mainly from the closure steps at the top, while the later steps
    ''' mostly only disable, so an option survives only if no step removes it. A code that a step
    ''' does not list leaves that step's controls untouched.
    ''' </summary>
    Friend Sub EnablePleatsByStyle()
        Try

            'Center front closure
            Select Case udtStyle.UClosure
                ' Upper closure 3 rules out a centre-front box pleat and allows a front kick
                ' pleat. Codes 1, 2, 7, 8 and 14 rule out both, and codes 0 and 5 allow only the
                ' box pleat.
                Case 3
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False

                    chkFKickPleat.Enabled = True

                Case 1, 2, 7, 8, 14
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False

                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False

                Case 0, 5
                    chkCfBoxPleat.Enabled = True
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False
            End Select
            'Center back closure
            Select Case udtStyle.BClosure
                ' Back closure 0 allows only the centre-back box pleat, 1 allows only the back
                ' kick pleat, and 2 to 4 allow neither.
                Case 0
                    chkCbBoxPleat.Enabled = True
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False
                Case 1
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                    chkBKickPleat.Enabled = True
                Case 2, 3, 4
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False
            End Select

            'Front necklines that do not allow a box pleat
            Select Case udtStyle.FNeckline
                ' These front neckline codes drop the centre-front box pleat; the next case also
                ' drops the front kick pleat.
                Case 2, 3, 5, 7, 9, 10, 11, 12, 15, 16, 17, 18, 24, 25, 26, 27, 28, 34
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False

                Case 8, 13, 14, 20, 29, 30
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False
            End Select
            ' Back neckline codes 2, 3, 5, 7 and 14 drop the centre-back box pleat; 8 and 9 also
            ' drop the back kick pleat.
            Select Case udtStyle.BNeckline
                Case 2, 3, 5, 7, 14
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                Case 8, 9
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False
            End Select

            'Sailor Collar
            Select Case udtStyle.CollarStyle
                ' Collar codes 11, 33 and 40 drop both front pleats.
                Case 11, 33, 40
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False
            End Select

            Select Case giGarmentType
                ' Garment types 2 and 5 never offer kick pleats, whatever the closures allowed
                ' above.
                Case 2, 5
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False
            End Select
            Select Case udtStyle.HemlineSweep
                ' Sweep codes 2 and 3 drop the side box pleat. The checkbox is chkSfBoxPleat,
                ' while the flag it pairs with is udtStyle.SsBoxPleat.
                Case 2, 3
                    chkSfBoxPleat.Enabled = False
                    chkSfBoxPleat.Checked = False
                    udtStyle.SsBoxPleat = False
            End Select

            'Side box pleat only when the garment is long enough
            Select Case udtStyleText.UStyle
                ' For these styles the side box pleat depends on length, and every other upper
                ' style drops it. This step runs after the sweep step, so for listed styles its
                ' result is what chkSfBoxPleat keeps.
                Case "Pinafore", "Pinafore Vest", "Peasant", "Classic Vest", "Bolero Vest", "Scarf Wrap", "Sleeveless", "Classic", "Jumper", "Raglan", "Dolman", "Kimono", "Tee Shirt", "Tank", "Sundress", "Halter", "Bolero"
                    Select Case udtSetting.FinLength
                        ' Worked example: FinLength 8 with HipDepth 9 drops the pleat. FinLength 9
                        ' with HipDepth 9 falls to Case Else and enables it, since the test is
                        ' strictly less than.
                        Case Is < udtSetting.HipDepth
                            chkSfBoxPleat.Enabled = False
                            chkSfBoxPleat.Checked = False
                            udtStyle.SsBoxPleat = False
                        Case Else
                            chkSfBoxPleat.Enabled = True
                    End Select
                Case Else
                    chkSfBoxPleat.Enabled = False
                    chkSfBoxPleat.Checked = False
                    udtStyle.SsBoxPleat = False
            End Select

            ' Each of the four lists below drops one pleat by upper style name: centre-back box,
            ' centre-front box, front kick and back kick, in that order. They run last, so they
            ' override any enable above.
            Select Case udtStyleText.UStyle
                Case "Ribbing Inset", "Sweatshirt", "Layered Cape", "Deco Cape", "Pleated Shrug", "Petal Capelet", "Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Pinafore", "Bolero Vest", "Wrap", "Waistband", "Jeans", "Bolero", "Shrug", "Bib Top"
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
            End Select

            Select Case udtStyleText.UStyle
                Case "Twist", "Sweatshirt", "Layered Cape", "Deco Cape", "Pleated Shrug", "Petal Capelet", "Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Pinafore", "Bolero Vest", "Wrap", "Waistband", "Jeans", "Bolero", "Shrug", "Bib Top", "Scarf Wrap", "Dress Shirt", "Deco", "Puzzle", "Ribbing Inset", "Ballerina"
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
            End Select

            Select Case udtStyleText.UStyle
                Case "Scarf Wrap", "Puzzle", "Pinafore", "Pinafore Vest", "Deco", "Ribbing Inset", "Ballerina", "Capelet", "Box", "Sweatshirt", "Cropped", "Shrug", "Hoodie", "Hooded Wrap", "Kimono Robe", "Motorcycle", "Layered Cape", "Poncho", "Petal Capelet", "Cloak", "Deco Cape", "Pleated Shrug", "Crossover Wrap"
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False
            End Select

            Select Case udtStyleText.UStyle
                Case "Capelet", "Box", "Pinafore", "Pinafore Vest", "Sweatshirt", "Layered Cape", "Cropped", "Belted", "Peplum", "Tail Coat", "Petal Capelet", "Deco Cape", "Pleated Shrug", "Crossover Wrap"
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False
            End Select

        Catch ex As Exception
            ' The method name found by reflection goes with the exception to GeneralError; pleat
            ' changes already made before the failure stay in place.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Applies pleat rules keyed on the numeric lower style code udtStyle.LStyle rather than a
    ''' style name, with the same three-part disable as EnablePleatsByStyle. The closure cases
    ''' differ from that procedure. Here back closure 2 still allows a back kick pleat, and upper
    ''' closures other than 0, 5 and 3 leave the front controls untouched.
    ''' </summary>
    Friend Sub EnableDressSkirtPleatsByStyle()
        Dim blFoldback As Boolean = False
        Try

            Select Case udtStyle.LStyle
                ' These lower style codes drop all five pleats, and Exit Sub skips the closure and
                ' side pleat steps below.
                Case 3, 7, 8, 11, 12, 13, 15, 16, 17
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                    chkSfBoxPleat.Enabled = False
                    chkSfBoxPleat.Checked = False
                    udtStyle.SsBoxPleat = False
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False
                    Exit Sub

                Case Else

                    ' Upper closure 0 or 5 allows only the centre-front box pleat; 3 allows only
                    ' the front kick pleat.
                    Select Case udtStyle.UClosure
                        Case 0, 5
                            chkFKickPleat.Enabled = False
                            chkFKickPleat.Checked = False
                            udtStyle.FKickPleat = False
                            chkCfBoxPleat.Enabled = True
                        Case 3
                            chkCfBoxPleat.Enabled = False
                            chkCfBoxPleat.Checked = False
                            udtStyle.CFBoxPleat = False
                            chkFKickPleat.Enabled = True
                    End Select

                    ' Back closure 1 or 2 allows only the back kick pleat; 0 allows only the
                    ' centre-back box pleat.
                    Select Case udtStyle.BClosure
                        Case 1, 2
                            chkCbBoxPleat.Enabled = False
                            chkCbBoxPleat.Checked = False
                            udtStyle.CbBoxPleat = False
                            chkBKickPleat.Enabled = True
                        Case 0
                            chkCbBoxPleat.Enabled = True
                            chkBKickPleat.Enabled = False
                            chkBKickPleat.Checked = False
                            udtStyle.BKickPleat = False
                    End Select

                    Select Case udtStyle.LStyle
                        ' Lower style codes 4, 9, 10, 14, 18 and 19 drop the side box pleat; any
                        ' other code not stopped above enables it.
                        Case 4, 9, 10, 14, 18, 19
                            chkSfBoxPleat.Enabled = False
                            chkSfBoxPleat.Checked = False
                            udtStyle.SsBoxPleat = False

                        Case Else
                            chkSfBoxPleat.Enabled = True
                    End Select
            End Select

        Catch ex As Exception
            ' Errors go to GeneralError with this method's name, as in EnableWaistFitByStyle and
            ' EnablePleatsByStyle.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub


End Module
