' Keeps the sleeve option controls of a garment-style form consistent with the chosen sleeve,
' armhole, body style, seam, hem shape and cuff. The selections live in shared records that these
' routines both read and write: udtStyle holds numeric codes, udtStyleText the matching labels,
' udtSetting the measurements, and udtDefault and udtGlobal supply defaults and the unit factor.
' EnableSleeveStyles decides which sleeve style buttons are offered, and SetSleeveStyles opens the
' detail fields that the current sleeve allows. The smaller Enable helpers switch whole button
' groups on or off. When such a helper closes a group while gbLoadStyle is False, it also puts
' that group's selection back to a fixed default. Because the helpers and their callers touch the
' same controls, the order of calls decides the final state.
Imports DevExpress.XtraEditors

Friend Module modSleevesNavigation
    ''' <summary>
    ''' Resets every sleeve detail control it manages to disabled, then re-enables what the current
    ''' udtStyle.SleeveStyle allows. Each branch first calls the four group helpers (cuffs, lengths,
    ''' hem shape, underarm seam) and then opens or closes single buttons. A later line in a branch
    ''' therefore overrides what a helper just did. Several branches also rewrite udtStyle,
    ''' udtStyleText and udtSetting to a fixed fallback when the old value no longer fits the
    ''' sleeve.
    ''' </summary>
    Friend Sub SetSleeveStyles()
        ' Scratch flag shared by the branches below. Some branches flip it from False to True part
        ' way through, so each control takes whatever value the flag holds at its own line. A
        ' branch that never assigns it sees False.
        Dim bEnabled = False

        Try

            ' Blanket reset: the raglan and godet buttons, the measurement boxes and the three cap
            ' buttons all start disabled, so a branch only has to switch on what its style
            ' permits. Anything a branch does not mention stays off.
            SleeveRaglanBtns(1).Enabled = False
            SleeveRaglanBtns(2).Enabled = False
            SleeveRaglanBtns(3).Enabled = False

            SleeveGodetBtns(1).Enabled = False
            SleeveGodetBtns(2).Enabled = False
            SleeveGodetBtns(3).Enabled = False

            cmbSleeveCapHeight.Enabled = False
            cmbSleeveLength.Enabled = False
            cmbSleeveHemCir.Enabled = False
            cmbSleeveHemWidth.Enabled = False
            cmbSleeveGathers.Enabled = False
            cmbSleeveFlare.Enabled = False
            cmbSleevePleatWidth.Enabled = False

            cmbSleeveElbowCir.Enabled = False
            cmbSleeveElbowDepth.Enabled = False

            cmdCapUp.Enabled = False
            cmdCapDown.Enabled = False
            cmdCapReset.Enabled = False

            ' Skipped while gbLoadStyle is True. During that time the stored detachable and gusset
            ' flags are not cleared, and their checkboxes are left as they are.
            If Not gbLoadStyle Then
                ' Detachable is offered for styles 2, 20 and 21 only. For any other style the flag
                ' and the checkbox are cleared together, so udtStyle and the form agree. Style 21
                ' can still close it again further down for the 'Warm Up' body style.
                Select Case udtStyle.SleeveStyle
                    Case 2, 20, 21
                        chkDetachableSleeve.Enabled = True

                    Case Else
                        udtStyle.SleeveDetachable = False
                        chkDetachableSleeve.Checked = False
                        chkDetachableSleeve.Enabled = False
                End Select

                ' Gusset list. A style outside it, for example 4, unchecks the box and clears
                ' udtStyle.SleeveGusset, so a gusset chosen for an earlier sleeve does not carry
                ' over.
                Select Case udtStyle.SleeveStyle
                    Case 2, 3, 5, 6, 8, 9, 10, 11, 14, 15, 16, 17, 18, 19, 20, 21, 24, 26, 30, 32, 33, 34, 35, 36, 39, 41, 44, 100
                        chkSleeveGusset.Enabled = True

                    Case Else
                        chkSleeveGusset.Enabled = False
                        chkSleeveGusset.Checked = False
                        udtStyle.SleeveGusset = False
                End Select

            End If

            ' Called before the per-style branch, so each control the branch sets afterwards ends
            ' in the state the branch gives it.
            Call ChangeSleeveLength()

            ' A pattern repeats in many branches below. The hem circumference box opens only when
            ' no cuff (SleeveCuff = 0) is chosen. The hem width box opens only when
            ' udtSetting.SeamAll is greater than 0, so a zero or negative value leaves it closed.
            Select Case udtStyle.SleeveStyle

                ' Styles 0, 1 and 43 close all four groups. When gbLoadStyle is False, the helpers
                ' also reset cuff, length option, hem shape and seam to their defaults.
                Case 0, 1, 43
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    ' The 'Oversized Tunic' body style reopens the length buttons and the length
                    ' box after the helper closed them. Any wrist default that the closing call
                    ' already wrote to the length option stays in place.
                    Select Case udtStyleText.UStyle
                        Case "Oversized Tunic"
                            Call EnableSleeveLengths(True)
                            cmbSleeveLength.Enabled = True
                    End Select

                ' Every group, the cap height box and the cap buttons open. Gathers and flare are
                ' explicitly kept closed.
                Case 2              'set
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(True)
                    Call EnableSleeveUnderarmSeam(True)

                    cmbSleeveLength.Enabled = True

                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True

                    cmbSleeveGathers.Enabled = False       'gathers
                    cmbSleeveFlare.Enabled = False

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                ' Style 38 opens none of the groups or boxes. After the helpers reset its
                ' selections, every control from the blanket reset stays disabled.
                Case 38
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                ' Style 39 keeps cuffs and lengths but resets hem shape and seam through their
                ' helpers. Hem width stays closed whatever SeamAll is, unlike style 2.
                Case 39
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    cmbSleeveLength.Enabled = True

                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    cmbSleeveHemWidth.Enabled = False

                    cmbSleeveCapHeight.Enabled = True

                    cmbSleeveGathers.Enabled = False       'gathers
                    cmbSleeveFlare.Enabled = False

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                ' Style 100 matches style 2 except that hem shape and seam close. The cap height
                ' box is not reopened, even though the cap up, down and reset buttons are.
                Case 100
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    cmbSleeveLength.Enabled = True

                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveGathers.Enabled = False       'gathers
                    cmbSleeveFlare.Enabled = False

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                ' The seam helper, although given True, narrows style 44 to seams 1 and 2 and
                ' forces 'Tapered'. Gathers and flare are not mentioned, so they stay closed from
                ' the blanket reset.
                Case 44             'bolero
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(True)

                    bEnabled = True

                    cmbSleeveLength.Enabled = bEnabled

                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' Like style 2, but hem shape and seam close. When gbLoadStyle is False, that
                ' resets them to 'Straight' and 'Tapered'.
                Case 36, 44                 'Tunic & Bolero
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    cmbSleeveLength.Enabled = True

                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True

                    cmbSleeveGathers.Enabled = False       'gathers
                    cmbSleeveFlare.Enabled = False

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                ' Opens the same controls as style 2. The cap buttons follow bEnabled, which is
                ' True at that point.
                Case 3              'set kimono
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(True)
                    Call EnableSleeveUnderarmSeam(True)

                    bEnabled = True

                    cmbSleeveLength.Enabled = bEnabled

                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True

                    cmbSleeveGathers.Enabled = False       'gathers
                    cmbSleeveFlare.Enabled = False

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' Every group and box closes except cap height, and the cap buttons stay closed
                ' too.
                Case 4              'leg puff
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    bEnabled = False

                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' bEnabled is False for hem circumference, gathers and flare, then set to True
                ' before the cap buttons. The cap buttons therefore open while those three stay
                ' closed. The length box opens along with the lengths, but the cuffs close.
                Case 5              'puff
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False

                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    bEnabled = True

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled


                ' Differs from style 5 only in keeping the cuff group open. The same
                ' False-then-True use of bEnabled closes hem circumference, gathers and flare and
                ' opens the cap buttons.
                Case 26             'dolman
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False

                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    bEnabled = True

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' Also closes the placket buttons. EnableSleevePlacket(False) resets the placket
                ' to 0 without checking gbLoadStyle, unlike the group helpers.
                Case 6              'dart
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)
                    Call EnableSleevePlacket(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                ' Style 7 closes all groups, the length, hem and gathers boxes, but keeps cap
                ' height and the cap buttons open.
                Case 7
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                ' Style 31 closes everything, cap height included. It also zeroes the stored cap
                ' height and writes '0' into its box, so a value left from another sleeve is not
                ' kept.
                Case 31
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    udtSetting.SleeveCapHeight = 0
                    cmbSleeveCapHeight.Text = "0"

                ' Hem circumference opens even when a cuff is chosen, and gathers open while cap
                ' height and the cap buttons close. The shoulder length is forced to -0.5 and
                ' locked. The box shows it multiplied by udtGlobal.dUnits without rounding, so
                ' with dUnits 2 it reads -1.
                Case 8              'ragaln
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(True)
                    Call EnableSleeveUnderarmSeam(True)

                    bEnabled = False

                    cmbSleeveLength.Enabled = True

                    cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = True
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    udtSetting.ShoulderLength = -0.5
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
                    cmbShoulderLength.Enabled = False

                ' The seam group is opened through its helper, and seams 4 and 5 are closed right
                ' after. Reversing those two steps would leave 4 and 5 open. A selected seam 4 or
                ' 5 falls back to 1 ('Tapered') and that button is checked.
                Case 10 'torn slv
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(True)
                    Call EnableSleeveUnderarmSeam(True)
                    bEnabled = True

                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select

                    cmbSleeveLength.Enabled = False

                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False       'gathers
                    cmbSleeveFlare.Enabled = False

                    ' The stored length is replaced by udtDefault.SleeveWristLen even when
                    ' gbLoadStyle is True. It is shown multiplied by dUnits with no rounding,
                    ' while most other length writes in this module use Math.Round.
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' Pleat width opens here; in this routine only styles 11 and 29 open it. The cap
                ' height box is not reopened, but the cap buttons are.
                Case 11             'bell
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(True)
                    Call EnableSleeveUnderarmSeam(True)

                    bEnabled = True

                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmbSleevePleatWidth.Enabled = True

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' Only the length buttons and the length box open. Cuffs, hem, seam, cap height
                ' and the cap buttons stay closed.
                Case 12             'keyhole
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' Same setup as style 12.
                Case 28             'butterfly
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled


                ' Same setup as style 12.
                Case 13             'bubble
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' Styles 14 and 35 close the whole cuff group, then reopen only cuff buttons 3, 5,
                ' 6, 9, 10, 15 and 16. The cuff is then forced to 0 ('No Cuff') even while
                ' gbLoadStyle is True, so the hem circumference box opens below.
                Case 14, 35
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    'enable sleeve and cuff length
                    SleeveCuffBtns(3).Enabled = True
                    SleeveCuffBtns(5).Enabled = True
                    SleeveCuffBtns(6).Enabled = True
                    SleeveCuffBtns(9).Enabled = True
                    SleeveCuffBtns(10).Enabled = True

                    SleeveCuffBtns(15).Enabled = True
                    SleeveCuffBtns(16).Enabled = True

                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True

                    bEnabled = False

                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    cmbSleeveHemWidth.Enabled = False  'cuff width
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    ' Shoulder length is forced to -0.5 and locked, as for styles 8 and 18.
                    udtSetting.ShoulderLength = -0.5
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
                    cmbShoulderLength.Enabled = False

                ' Reopens the same cuff subset as style 14 and forces no cuff. Unlike style 14, it
                ' also opens the length box, hem width when SeamAll is above 0, the cap controls
                ' and both elbow boxes. Length buttons 3 and 4 reopen after
                ' EnableSleeveLengths(False) closed all four, so options 1 and 2 stay closed.
                Case 15
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    'enable sleeve and cuff length
                    SleeveCuffBtns(3).Enabled = True
                    SleeveCuffBtns(5).Enabled = True
                    SleeveCuffBtns(6).Enabled = True
                    SleeveCuffBtns(9).Enabled = True
                    SleeveCuffBtns(10).Enabled = True

                    SleeveCuffBtns(15).Enabled = True
                    SleeveCuffBtns(16).Enabled = True

                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    cmbSleeveElbowCir.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True

                ' Elbow depth opens but elbow circumference stays closed. All four groups close,
                ' the whole cuff group included.
                Case 16
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    cmbSleeveElbowDepth.Enabled = True

                    cmbSleeveLength.Enabled = True

                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True

                    bEnabled = False

                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmbSleeveElbowCir.Enabled = bEnabled

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                ' The seam helper is called last, after the other groups, so the closing of seams
                ' 4, 5 and 6 right after it wins. For style 17 the helper itself disables seam 6
                ' and forces seam 1. The cap height box stays closed, but the cap buttons open
                ' because bEnabled is True.
                Case 17
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)
                    bEnabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = False

                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    Call EnableSleeveUnderarmSeam(True)
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = False

                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' Opens the same seven cuff buttons as style 14, checks button 0 and forces 'No
                ' Cuff'. It then locks the length box, and locks the shoulder length at -0.5.
                Case 18
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    'enable cuffs
                    SleeveCuffBtns(3).Enabled = True
                    SleeveCuffBtns(5).Enabled = True
                    SleeveCuffBtns(6).Enabled = True
                    SleeveCuffBtns(9).Enabled = True
                    SleeveCuffBtns(10).Enabled = True
                    SleeveCuffBtns(15).Enabled = True
                    SleeveCuffBtns(16).Enabled = True

                    SleeveCuffBtns(0).Checked = True
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"

                    bEnabled = False

                    cmbSleeveLength.Enabled = bEnabled

                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    udtSetting.ShoulderLength = -0.5
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
                    cmbShoulderLength.Enabled = False

                ' Writes the wrist default into the stored length and its box before locking the
                ' box, regardless of gbLoadStyle. The cap buttons stay closed.
                Case 19
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveUnderarmSeam(False)

                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString
                    bEnabled = False

                    cmbSleeveLength.Enabled = bEnabled

                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True  'cuff style
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' Opens all four groups, then closes hem shapes 6 and 8 and seams 4 to 6, each
                ' with a fallback to code 1. bEnabled is never assigned in this branch, so it is
                ' still False and the cap buttons stay closed. Cap height is not reopened either.
                Case 20
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveUnderarmSeam(True)
                    Call EnableSleeveHemShape(True)


                    cmbSleeveLength.Enabled = True

                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveGathers.Enabled = False       'gathers
                    cmbSleeveFlare.Enabled = False

                    SleeveHemShapeBtns(6).Enabled = False
                    SleeveHemShapeBtns(8).Enabled = False

                    Select Case udtStyle.SleeveHemShape
                        Case 6, 8
                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                    End Select

                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = False

                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 21
                    'raglan
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    ' For 'Warm Up', hem shape and seam close and the detachable flag is cleared.
                    ' Otherwise both groups open, detachable is offered and seams 4 and 5 close.
                    ' The fallback below runs on both paths, so a stored seam 4 or 5 becomes
                    ' 'Tapered' either way.
                    If udtStyleText.UStyle = "Warm Up" Then
                        Call EnableSleeveHemShape(False)

                        Call EnableSleeveUnderarmSeam(False)

                        chkDetachableSleeve.Enabled = False
                        chkDetachableSleeve.Checked = False
                        udtStyle.SleeveDetachable = False

                    Else
                        Call EnableSleeveHemShape(True)

                        Call EnableSleeveUnderarmSeam(True)

                        chkDetachableSleeve.Enabled = True

                        SleeveSeamBtns(4).Enabled = False
                        SleeveSeamBtns(5).Enabled = False
                    End If
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select

                    cmbSleeveLength.Enabled = True

                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False

                    ' The three raglan sub-style buttons were closed by the blanket reset and
                    ' reopen only outside 'Warm Up'.
                    If udtStyleText.UStyle = "Warm Up" Then
                        SleeveRaglanBtns(1).Enabled = False
                        SleeveRaglanBtns(2).Enabled = False
                        SleeveRaglanBtns(3).Enabled = False
                    Else
                        SleeveRaglanBtns(1).Enabled = True
                        SleeveRaglanBtns(2).Enabled = True
                        SleeveRaglanBtns(3).Enabled = True
                    End If

                ' Cuffs and lengths open, but not hem shape or seam. Cap height is not reopened,
                ' and the cap buttons follow bEnabled, which is False.
                Case 22
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' Same setup as style 22.
                Case 23
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' Hem shape and seam close, and both are also set to code 1 directly. The reset
                ' therefore holds even when gbLoadStyle made the helpers skip their own.
                Case 24
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                    SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True

                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False

                ' All groups, boxes and cap buttons close. Cap height is not reopened, so it stays
                ' off from the blanket reset.
                Case 25, 37, 38
                    'wraps
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False

                ' Keeps cuffs but closes the length group, then reopens length options 3 and 4 and
                ' both elbow boxes.
                Case 9              'sleeve band
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)
                    bEnabled = True

                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    cmbSleeveElbowCir.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True

                    ' A length at or below the elbow depth is replaced with the wrist default and
                    ' option 4 ('Wrist'), shown rounded to RoundUnits places. Example: length 10
                    ' with elbow depth 12 passes 10 <= 12 and resets, 12 against 12 also resets,
                    ' and 13 is kept.
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                    End If

                ' Closes the cuff group but reopens the same seven cuff buttons as style 14 and
                ' forces 'No Cuff'. It opens the length, cap and pleat width controls.
                Case 29             'extended cuffs
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    'enable sleeve and cuff length
                    SleeveCuffBtns(3).Enabled = True
                    SleeveCuffBtns(5).Enabled = True
                    SleeveCuffBtns(6).Enabled = True
                    SleeveCuffBtns(9).Enabled = True
                    SleeveCuffBtns(10).Enabled = True
                    SleeveCuffBtns(15).Enabled = True
                    SleeveCuffBtns(16).Enabled = True

                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = True
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmbSleevePleatWidth.Enabled = True

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                ' Closes hem shape, then reopens shapes 1 and 3 only. Flare, both elbow boxes and
                ' length options 3 and 4 open, and the same elbow-depth clamp as style 9 follows.
                Case 30
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    bEnabled = True

                    SleeveHemShapeBtns(1).Enabled = True
                    SleeveHemShapeBtns(3).Enabled = True

                    cmbSleeveLength.Enabled = bEnabled

                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = False  'fix cir only for now
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True

                    cmbSleeveFlare.Enabled = True

                    ' Gathers follow the hem shape label, not the code. They open only when
                    ' udtStyleText.SleeveHemShape reads exactly 'Gathered'.
                    If udtStyleText.SleeveHemShape = "Gathered" Then
                        cmbSleeveGathers.Enabled = True
                    Else
                        cmbSleeveGathers.Enabled = False
                    End If

                    cmbSleeveElbowCir.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True

                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If

                ' Reopens the seven-button cuff subset and forces 'No Cuff'. The length box is
                ' locked, yet the clamp below can still replace a length at or below the elbow
                ' depth with the wrist default.
                Case 32, 33
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    'enable cuffs
                    SleeveCuffBtns(3).Enabled = True
                    SleeveCuffBtns(5).Enabled = True
                    SleeveCuffBtns(6).Enabled = True
                    SleeveCuffBtns(9).Enabled = True
                    SleeveCuffBtns(10).Enabled = True
                    SleeveCuffBtns(15).Enabled = True
                    SleeveCuffBtns(16).Enabled = True

                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True

                    bEnabled = True
                    cmbSleeveLength.Enabled = False
                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    ' Example: with length 8 and elbow depth 8 the length resets, because the test
                    ' uses <=.
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If

                ' Opens flare, both elbow boxes and length options 3 and 4, keeps gathers closed,
                ' and applies the same elbow-depth clamp.
                Case 34
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    bEnabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = True

                    cmbSleeveElbowDepth.Enabled = True
                    cmbSleeveElbowCir.Enabled = True

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True

                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If

                ' Seams are opened after the other groups, and then seams 4 to 6 are closed. A
                ' stored seam 4, 5 or 6 falls back to code 1 with button 1 checked.
                Case 41 'bishop
                    Call EnableSleeveCuffs(True)
                    Call EnableSleeveLengths(True)
                    Call EnableSleeveHemShape(False)

                    bEnabled = True

                    cmbSleeveLength.Enabled = bEnabled

                    If udtStyle.SleeveCuff = 0 Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    Call EnableSleeveUnderarmSeam(True)
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = False

                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            SleeveSeamBtns(1).Checked = True
                            udtStyle.SleeveSeam = 1
                    End Select

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' These styles do no work in the branch. The boxes and cap buttons stay as the
                ' blanket reset left them, and the four button groups are not touched.
                Case 27, 40
                Case 42
            End Select

            ' Applied after the per-style branch, so the 'Swing Cape' body style reopens the
            ' length box whatever sleeve was chosen.
            Select Case udtStyleText.UStyle
                Case "Swing Cape"
                    cmbSleeveLength.Enabled = True
            End Select

            ' Runs last, so it works from the final enabled states and stored values set above.
            Call ChangeSleeveHemCircumference()

        Catch ex As Exception

            ' An exception ends the routine at the failing line, and the controls keep whatever
            ' state they had reached by then.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Sets the hem shape buttons from the argument, then the current seam code, then the
    ''' detachable flag, each step able to override the one before. Seam codes 4 to 6 force the
    ''' argument to False: all shape buttons close and, unless gbLoadStyle is True, the shape resets
    ''' to 1 ('Straight'). A detachable sleeve then reopens shapes 1, 2 and 4 and closes the rest,
    ''' whatever the argument was. Button 8 stays open only while the seam label is 'Tapered'.
    ''' </summary>
    Friend Sub EnableSleeveHemShape(ByVal bEnabled As Boolean)

        Try

            ' Buttons 3 and 8 depend on the seam. Seam 2 closes 8 but leaves 3 in whatever state
            ' it already had, and seam 1 lets both follow the argument. A seam code outside 1 to 6
            ' leaves both untouched.
            Select Case udtStyle.SleeveSeam

                Case 4, 5, 6
                    ' Overwriting the parameter here also changes the group below and the reset,
                    ' so seams 4 to 6 behave exactly like a False call.
                    bEnabled = False
                    SleeveHemShapeBtns(3).Enabled = bEnabled
                    SleeveHemShapeBtns(8).Enabled = bEnabled
                Case 3
                    SleeveHemShapeBtns(3).Enabled = False
                    SleeveHemShapeBtns(8).Enabled = False

                Case 2
                    SleeveHemShapeBtns(8).Enabled = False

                Case 1
                    SleeveHemShapeBtns(3).Enabled = bEnabled
                    SleeveHemShapeBtns(8).Enabled = bEnabled
            End Select

            SleeveHemShapeBtns(1).Enabled = bEnabled
            SleeveHemShapeBtns(2).Enabled = bEnabled
            SleeveHemShapeBtns(4).Enabled = bEnabled
            SleeveHemShapeBtns(5).Enabled = bEnabled
            SleeveHemShapeBtns(6).Enabled = bEnabled
            SleeveHemShapeBtns(7).Enabled = bEnabled

            ' Resets only when the group ends closed and gbLoadStyle is False. With seam 4 to 6
            ' this happens even for a True call.
            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"
                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            End If

            ' Runs after the reset, so the selection may already be 'Straight' when shapes 1, 2
            ' and 4 reopen.
            If udtStyle.SleeveDetachable Then
                bEnabled = True
                SleeveHemShapeBtns(1).Enabled = bEnabled
                SleeveHemShapeBtns(2).Enabled = bEnabled
                SleeveHemShapeBtns(4).Enabled = bEnabled

                bEnabled = False
                SleeveHemShapeBtns(3).Enabled = bEnabled
                SleeveHemShapeBtns(5).Enabled = bEnabled
                SleeveHemShapeBtns(6).Enabled = bEnabled
                SleeveHemShapeBtns(7).Enabled = bEnabled
                SleeveHemShapeBtns(8).Enabled = bEnabled
            End If

            ' Tested by label, not code. Any seam label other than 'Tapered' closes shape 8 and
            ' overrides the seam-1 case above.
            If udtStyleText.SleeveSeam <> "Tapered" Then
                SleeveHemShapeBtns(8).Enabled = False
            End If
        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' Errors here go to GeneralErrorNoDialog, while most routines in this module use
            ' GeneralError.
            GeneralErrorNoDialog(sProcName, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Decides which sleeve style buttons are offered and which one is checked. It clears every
    ''' button, drops styles 20 to 24 to 0 ('No Sleeve') when the body style does not allow them,
    ''' and enables a set of buttons per armhole type. It then applies body-style overrides and
    ''' finally the dart and neckline restrictions, each step able to override earlier ones. The
    ''' resets in the validation and dart steps also zero gdCapDiff.
    ''' </summary>
    Friend Sub EnableSleeveStyles()
        Dim iStyle As Integer = 0
        Dim bEnabled As Boolean = True

        Try

            'Disable sleeve buttons
            For iStyle = 0 To SleeveBtns.Count - 1
                ' Null entries are skipped, so the array may have unused indices. After this loop
                ' no button is enabled or checked.
                If SleeveBtns(iStyle) IsNot Nothing Then SleeveBtns(iStyle).Enabled = False
                If SleeveBtns(iStyle) IsNot Nothing Then SleeveBtns(iStyle).Checked = False
            Next

            'check if sleeve style is allowed
            If udtStyle.SleeveStyle = 20 And udtStyleText.UStyle <> "Caftan" And udtStyleText.UStyle <> "Oversized" _
                And udtStyleText.UStyle <> "Casual" And udtStyleText.UStyle <> "Casual Shirt" _
                And udtStyleText.UStyle <> "Oversized Shirt" And udtStyleText.UStyle <> "Hoodie" _
                And udtStyleText.UStyle <> "Straight Arm" Then

                'if not allowed, then turn it off
                udtStyle.SleeveStyle = 0
                ' Reached when style 20 is not allowed for the body style. For example, 'Hoodie'
                ' keeps style 20, while 'Peasant' lands here: the label becomes 'No Sleeve',
                ' button 0 is checked and gdCapDiff is zeroed.
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0

            Else
                'if not turned off/on then re-turn it on
                If udtStyle.SleeveStyle = 20 Then
                    ' The first loop unchecked every button, so an allowed style 20 has to be
                    ' checked again.
                    SleeveBtns(20).Checked = True
                End If
            End If

            'check if sleeve style is allowed
            If udtStyle.SleeveStyle = 24 And udtStyleText.UStyle <> "Peasant" Then

                'if not allowed, then turn it off
                udtStyle.SleeveStyle = 0
                ' Style 24 is kept only with the 'Peasant' body style; any other body style drops
                ' it to 0.
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0

            End If

            'check if sleeve style is allowed
            If udtStyle.SleeveStyle = 22 And udtStyleText.UStyle <> "Dolman" And udtStyleText.UStyle <> "Poncho" Then

                'if not allowed, then turn it off
                udtStyle.SleeveStyle = 0
                ' Style 22 is kept only with 'Dolman' or 'Poncho'.
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0

            End If

            'check if sleeve style is allowed
            If udtStyle.SleeveStyle = 21 And udtStyleText.UStyle <> "Raglan" And udtStyleText.UStyle <> "Warm Up" Then

                'if not allowed, then turn it off
                udtStyle.SleeveStyle = 0
                ' Style 21 is kept only with 'Raglan' or 'Warm Up'.
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0

            End If

            'check if sleeve style is allowed
            If udtStyle.SleeveStyle = 23 And udtStyleText.UStyle <> "Kimono" Then

                'if not allowed, then turn it off
                udtStyle.SleeveStyle = 0
                ' Style 23 is kept only with 'Kimono'.
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0

            End If


            'only enable sleeve and override settings as needed below
            Select Case udtStyle.ArmholeType

                ' Armhole types 1 and 2 offer the widest set. Styles 17, 20 to 24, 40, 42 and 100
                ' are not among them.
                Case 1, 2 'armhole1, armhole2

                    SleeveBtns(0).Enabled = True        'no sleeve
                    SleeveBtns(1).Enabled = True        'fface
                    SleeveBtns(43).Enabled = True       'seminole
                    SleeveBtns(2).Enabled = True        'set
                    SleeveBtns(4).Enabled = True        'leg puff slv
                    SleeveBtns(5).Enabled = True        'puff
                    SleeveBtns(26).Enabled = True       'dolman
                    SleeveBtns(6).Enabled = True        'darted slv
                    SleeveBtns(7).Enabled = True        'stiff slv
                    SleeveBtns(8).Enabled = True        'ragln
                    SleeveBtns(9).Enabled = True        'band slv
                    SleeveBtns(10).Enabled = True       'torn cap slv
                    SleeveBtns(11).Enabled = True       'bell slv
                    SleeveBtns(12).Enabled = True       'keyhole slv
                    SleeveBtns(13).Enabled = True       'bubble slv
                    SleeveBtns(14).Enabled = True       'point sleeve
                    SleeveBtns(35).Enabled = True       'top/cap sleeve
                    SleeveBtns(15).Enabled = True       'point cap sleeve
                    SleeveBtns(16).Enabled = True       'cap sleeve
                    SleeveBtns(41).Enabled = True       'bishop
                    SleeveBtns(18).Enabled = True       'cuff
                    SleeveBtns(19).Enabled = True       'short slv
                    SleeveBtns(25).Enabled = True
                    SleeveBtns(37).Enabled = True       'variable slv
                    SleeveBtns(36).Enabled = True       'tunic
                    SleeveBtns(39).Enabled = True       'blousing cuff
                    SleeveBtns(44).Enabled = True       'bolero
                    SleeveBtns(3).Enabled = True        'kimono
                    SleeveBtns(31).Enabled = True       'no slv
                    SleeveBtns(28).Enabled = True       'butterfly
                    SleeveBtns(29).Enabled = True       'extended cuffs
                    SleeveBtns(30).Enabled = True       'cap slv
                    SleeveBtns(32).Enabled = True       'point sleeve
                    SleeveBtns(33).Enabled = True      'top/cap
                    SleeveBtns(34).Enabled = True       'flare
                    ' Styles 27 and 38 are offered only when the front neckline code is not 20.
                    If udtStyle.FNeckline <> 20 Then
                        SleeveBtns(27).Enabled = True       'Capelet
                    End If

                    If udtStyle.FNeckline <> 20 Then
                        SleeveBtns(38).Enabled = True       'No sleeve yes shoulder
                    End If

                    ' Re-checks the current style, which the first loop cleared. Style 0 is not
                    ' re-checked by this step.
                    If udtStyle.SleeveStyle > 0 Then
                        SleeveBtns(udtStyle.SleeveStyle).Checked = True
                    End If

                    ' 'Puzzle' and garment type 4 withdraw buttons enabled just above, so these
                    ' lines must stay after the enabling block.
                    If udtStyleText.UStyle = "Puzzle" Then
                        SleeveBtns(38).Enabled = False  'No sleeve yes shoulder
                        SleeveBtns(27).Enabled = False  'capelet
                    End If

                    Select Case giGarmentType
                        Case 4
                            SleeveBtns(27).Enabled = False      'capelet
                    End Select

                ' Armhole 3 offers a shorter list that includes band (9), bell (11), bishop (41),
                ' tunic (36) and bolero (44).
                Case 3 'armhole2
                    'short sleeves
                    SleeveBtns(0).Enabled = True        'no sleeve
                    SleeveBtns(1).Enabled = True        'facing
                    SleeveBtns(2).Enabled = True        'set

                    SleeveBtns(6).Enabled = True
                    SleeveBtns(7).Enabled = True
                    SleeveBtns(9).Enabled = True        'band

                    SleeveBtns(11).Enabled = True
                    SleeveBtns(41).Enabled = True
                    'need band on tops
                    SleeveBtns(9).Enabled = True        'band slv
                    SleeveBtns(30).Enabled = True

                    SleeveBtns(36).Enabled = True
                    SleeveBtns(39).Enabled = True
                    SleeveBtns(44).Enabled = True

                    ' Re-checks the current style the same way as armholes 1 and 2.
                    If udtStyle.SleeveStyle > 0 Then
                        SleeveBtns(udtStyle.SleeveStyle).Checked = True
                    End If

                ' Offers 0, 43 and 1, and forces style 1 regardless of the current choice or
                ' gbLoadStyle.
                Case 4
                    'sleevelss
                    SleeveBtns(0).Enabled = True        'noslv
                    SleeveBtns(43).Enabled = True
                    SleeveBtns(1).Enabled = True        'facing
                    udtStyle.SleeveStyle = 1
                    udtStyleText.SleeveStyle = "Facing"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

                ' The "Pleated Tunic" starts at 0 ("No Sleeve") with its four styles to pick; any
                ' other body style takes the caftan sleeve (20), its only button.
                Case 5  ' Sulu
                    Select Case udtStyleText.UStyle
                        Case "Pleated Tunic"
                            SleeveBtns(0).Enabled = True        'no slv
                            SleeveBtns(1).Enabled = True
                            SleeveBtns(20).Enabled = True
                            SleeveBtns(43).Enabled = True
                            udtStyle.SleeveStyle = 0
                            udtStyleText.SleeveStyle = "No Sleeve"
                            SleeveBtns(udtStyle.SleeveStyle).Checked = True
                        Case Else
                            SleeveBtns(20).Enabled = True           'caftan
                            SleeveBtns(20).Checked = True
                            udtStyle.SleeveStyle = 20
                            udtStyleText.SleeveStyle = "Oversized"
                    End Select

                ' Armholes 6 to 9 force the matching style (21, 22, 23 or 24) and check its
                ' button. They enable no button, so that button stays disabled from the first
                ' loop.
                Case 6 'RAGLAN                    'ARMHOLES
                    udtStyle.SleeveStyle = 21
                    udtStyleText.SleeveStyle = "Raglan"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

                Case 7

                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

                Case 8 'Kimono
                    udtStyle.SleeveStyle = 23
                    udtStyleText.SleeveStyle = "Kimono"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

                Case 9 'Peasant
                    udtStyle.SleeveStyle = 24
                    udtStyleText.SleeveStyle = "Peasant"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

            End Select

            ' Body-style overrides run after the armhole rules and can withdraw what those rules
            ' enabled.
            Select Case udtStyleText.UStyle

                Case "Shoulder Cut Out"
                    ' Starts again from a cleared set and offers only 0, 43, 1 and 2.
                    For iStyle = 0 To SleeveBtns.Count - 1
                        If SleeveBtns(iStyle) IsNot Nothing Then SleeveBtns(iStyle).Enabled = False
                        If SleeveBtns(iStyle) IsNot Nothing Then SleeveBtns(iStyle).Checked = False
                    Next

                    SleeveBtns(0).Enabled = True        'no sleeve
                    SleeveBtns(43).Enabled = True
                    SleeveBtns(1).Enabled = True        'facing
                    SleeveBtns(2).Enabled = True        'set

                    ' Styles 0, 1, 2 and 43 are kept as they are. Any other style falls back to 0
                    ' ("No Sleeve").
                    Select Case udtStyle.SleeveStyle
                        Case 0, 1, 2, 43
                            'don't change
                        Case Else
                            udtStyle.SleeveStyle = 0
                            udtStyleText.SleeveStyle = "No Sleeve"
                            SleeveBtns(udtStyle.SleeveStyle).Checked = True

                    End Select

                ' These body styles keep the armhole set but remove the 'No Sleeve' button. The
                ' current selection is not changed, even if it is 0.
                Case "Dolman", "Kimono", "Raglan"
                    SleeveBtns(0).Enabled = False       'no sleeve

                Case "Strapped"

                    ' Every button is disabled but not unchecked, and then style 1 is forced and
                    ' checked.
                    For iStyle = 0 To SleeveBtns.Count - 1
                        If SleeveBtns(iStyle) IsNot Nothing Then SleeveBtns(iStyle).Enabled = False
                    Next

                    udtStyle.SleeveStyle = 1
                    udtStyleText.SleeveStyle = "Facing"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

                Case "Off Shoulder"
                    ' Starts again from a cleared set and offers only 0 and 41.
                    For iStyle = 0 To SleeveBtns.Count - 1
                        If SleeveBtns(iStyle) IsNot Nothing Then SleeveBtns(iStyle).Enabled = False
                        If SleeveBtns(iStyle) IsNot Nothing Then SleeveBtns(iStyle).Checked = False
                    Next

                    SleeveBtns(0).Enabled = True        'no sleeve
                    SleeveBtns(41).Enabled = True

                    ' Only 0 and 41 are kept. Any other style falls back to 0 ("No Sleeve"), which
                    ' the final check then shows.
                    Select Case udtStyle.SleeveStyle
                        Case 0, 41
                            'ok
                        Case Else
                            udtStyle.SleeveStyle = 0
                            udtStyleText.SleeveStyle = "No Sleeve"
                    End Select

                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

            End Select

            ' Front dart codes 9 or 13 and back dart codes 2 or 4 withdraw style 38. A selected 38
            ' drops to 0 and gdCapDiff is zeroed.
            If udtStyle.FDarts = 9 Or udtStyle.FDarts = 13 Or udtStyle.BDarts = 2 Or udtStyle.BDarts = 4 Then
                SleeveBtns(38).Enabled = False  'No sleeve yes shoulder
                If udtStyle.SleeveStyle = 38 Then
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True
                    gdCapDiff = 0
                End If
            End If

            ' Front necklines 22 and 23 disable and uncheck every button from index 1 up and set
            ' the style to 0. Button 0 keeps whatever state the earlier steps gave it, and
            ' gdCapDiff is not zeroed here.
            If udtStyle.FNeckline = 23 Or udtStyle.FNeckline = 22 Then
                For iStyle = 1 To SleeveBtns.Count - 1
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    If SleeveBtns(iStyle) IsNot Nothing Then SleeveBtns(iStyle).Enabled = False
                    If SleeveBtns(iStyle) IsNot Nothing Then SleeveBtns(iStyle).Checked = False
                Next
            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Opens or closes length option buttons 1 to 4 together. When closing, it moves the selection
    ''' to option 4 ('Wrist') with the default wrist length. Style 30 is handled separately: options
    ''' 1 and 2 are replaced with 'Wrist' whatever the argument, even while gbLoadStyle is True. The
    ''' displayed length is the stored value times udtGlobal.dUnits, rounded to udtGlobal.RoundUnits
    ''' places.
    ''' </summary>
    Friend Sub EnableSleeveLengths(ByVal bEnabled As Boolean)

        Try

            SleeveLengthBtns(1).Enabled = bEnabled
            SleeveLengthBtns(2).Enabled = bEnabled
            SleeveLengthBtns(3).Enabled = bEnabled
            SleeveLengthBtns(4).Enabled = bEnabled

            Select Case udtStyle.SleeveStyle
                Case 30
                    Select Case udtStyle.SleeveLenOption
                        Case 1, 2
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            ' Math.Round rounds half to even by default, so a default of 23.25
                            ' with dUnits 1 and RoundUnits 1 shows as 23.2, not 23.3.
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    End Select
                Case Else
                    If Not bEnabled And Not gbLoadStyle Then
                        ' An option already at 4 is left alone, so a wrist length the user edited
                        ' is not overwritten.
                        If udtStyle.SleeveLenOption <> 4 Then    'do not change
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        End If
                    End If
            End Select

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Opens or closes every cuff button plus the cuff width and length boxes, then applies
    ''' narrower rules to cuff button 7. Closing while gbLoadStyle is False resets the cuff to 0
    ''' ('No Cuff') and closes the placket. Button 7 is closed for the listed sleeve styles, for any
    ''' hem shape other than 1, and for the 'Warm Up' and 'Poncho' body styles. A caller that wants
    ''' 7 open must reopen it after this call.
    ''' </summary>
    Friend Sub EnableSleeveCuffs(ByVal bEnabled As Boolean)
        Dim iBtn As Integer = 0

        Try


            ' Null entries are skipped. Index 0, the no-cuff button, also follows the argument.
            For iBtn = 0 To SleeveCuffBtns.Count - 1
                If SleeveCuffBtns(iBtn) IsNot Nothing Then SleeveCuffBtns(iBtn).Enabled = bEnabled
            Next
            cmbSleeveCuffWidth.Enabled = bEnabled
            cmbSleeveCuffLength.Enabled = bEnabled

            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.SleeveCuff = 0             'no cuff
                udtStyleText.SleeveCuff = "No Cuff"
                SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
            End If

            ' For these sleeve styles, a selected cuff 7 is replaced with 'No Cuff' even while
            ' gbLoadStyle is True.
            Select Case udtStyle.SleeveStyle
                Case 6, 8, 9, 17, 20, 22, 23, 24, 26, 36, 44, 100
                    SleeveCuffBtns(7).Enabled = False       'buttons cuff
                    If udtStyle.SleeveCuff = 7 Then
                        udtStyle.SleeveCuff = 0             'no cuff
                        udtStyleText.SleeveCuff = "No Cuff"
                        SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    End If
            End Select

            ' A hem shape other than 1 closes button 7 but does not change a cuff 7 that is
            ' already selected.
            If udtStyle.SleeveHemShape <> 1 Then
                SleeveCuffBtns(7).Enabled = False       'buttons cuff
            End If

            ' The placket closes only on a close while gbLoadStyle is False. EnableSleevePlacket
            ' then also resets the placket to 0.
            If Not bEnabled And Not gbLoadStyle Then
                EnableSleevePlacket(False)

            End If


            Select Case udtStyleText.UStyle
                ' The same cuff-7 rule, keyed on the body style. It runs last, so no later step in
                ' this routine reopens 7.
                Case "Warm Up", "Poncho"
                    SleeveCuffBtns(7).Enabled = False       'buttons cuff
                    If udtStyle.SleeveCuff = 7 Then
                        udtStyle.SleeveCuff = 0             'no cuff
                        udtStyleText.SleeveCuff = "No Cuff"
                        SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    End If
            End Select


        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Switches placket buttons 0 to 2 together. There is no error handler here, so an exception
    ''' propagates to the caller.
    ''' </summary>
    Friend Sub EnableSleevePlacket(ByVal bEnabled As Boolean)

        SleevePlacketBtns(0).Enabled = bEnabled
        SleevePlacketBtns(1).Enabled = bEnabled
        SleevePlacketBtns(2).Enabled = bEnabled

        ' The placket is reset when closing or whenever no cuff is chosen, without checking
        ' gbLoadStyle. Example: opening with SleeveCuff = 0 still resets it to 0, so a placket
        ' stays selected only alongside a cuff.
        If Not bEnabled Or udtStyle.SleeveCuff = 0 Then
            udtStyle.SleevePlacket = 0             'no placket
            udtStyleText.SleevePlacket = "No Placket"
            SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
        End If

    End Sub
    ''' <summary>
    ''' Opens or closes seam buttons 1 to 6 together, and when closing with gbLoadStyle False resets
    ''' the seam to 1 ('Tapered'). Later rules narrow the set. A detachable sleeve keeps only seams
    ''' 1 and 2, or only 1 for the 'Dolman' body style. Styles 44 and 17, and style 2 with the
    ''' 'Shoulder Cut Out' body style, close the higher seams and force seam 1; those forced resets
    ''' ignore gbLoadStyle.
    ''' </summary>
    Friend Sub EnableSleeveUnderarmSeam(ByVal bEnabled As Boolean)
        Try
            SleeveSeamBtns(1).Enabled = bEnabled
            SleeveSeamBtns(2).Enabled = bEnabled
            SleeveSeamBtns(3).Enabled = bEnabled
            SleeveSeamBtns(4).Enabled = bEnabled
            SleeveSeamBtns(5).Enabled = bEnabled
            SleeveSeamBtns(6).Enabled = bEnabled

            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End If

            ' Applies whatever the argument, so a False call on a detachable sleeve still reopens
            ' seams 1 and 2. SetSleeveConvertible passes False for a detachable sleeve and ends
            ' with that set.
            If udtStyle.SleeveDetachable Then

                bEnabled = True
                SleeveSeamBtns(1).Enabled = bEnabled
                SleeveSeamBtns(2).Enabled = bEnabled
                'dolman
                If udtStyleText.UStyle = "Dolman" Then
                    bEnabled = False
                    SleeveSeamBtns(2).Enabled = bEnabled

                End If

                bEnabled = False
                SleeveSeamBtns(3).Enabled = bEnabled
                SleeveSeamBtns(4).Enabled = bEnabled
                SleeveSeamBtns(5).Enabled = bEnabled
                SleeveSeamBtns(6).Enabled = bEnabled
            End If

            ' Keeps seams 1 and 2 and forces 'Tapered' each time this runs.
            If udtStyle.SleeveStyle = 44 Then                  'Bolero
                bEnabled = False
                SleeveSeamBtns(3).Enabled = bEnabled
                SleeveSeamBtns(4).Enabled = bEnabled
                SleeveSeamBtns(5).Enabled = bEnabled
                SleeveSeamBtns(6).Enabled = bEnabled
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True

            End If

            ' Closes only seam 6 here. SetSleeveStyles closes 4 and 5 itself after calling this
            ' routine.
            If udtStyle.SleeveStyle = 17 Then
                SleeveSeamBtns(6).Enabled = False
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True

            End If

            ' Style 2 with the 'Shoulder Cut Out' body style keeps seams 1 to 3.
            If udtStyleText.UStyle = "Shoulder Cut Out" And udtStyle.SleeveStyle = 2 Then
                bEnabled = False

                SleeveSeamBtns(4).Enabled = bEnabled
                SleeveSeamBtns(5).Enabled = bEnabled
                SleeveSeamBtns(6).Enabled = bEnabled
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True

            End If
        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)

        End Try


    End Sub
    ''' <summary>
    ''' Rebuilds the controls that depend on the underarm seam code for sleeve styles 2, 3, 8, 10,
    ''' 11, 17 and 21; other styles only get the common setup at the top. That setup zeroes
    ''' gdBicepArmDrop and gdCapIncrement, closes the elbow and flare boxes, closes hem shape 8 with
    ''' a fallback, and opens all cuffs before the seam branch narrows them. Seams 4 to 6 lock the
    ''' length to the wrist default and clear the detachable flag, and seam 3 also clears it.
    ''' </summary>
    Friend Sub SetSleeveUnderarmStyles()
        ' A Boolean constant used as the Case value, so the Select below tests whether
        ' SleeveDetachable is True.
        Const bTest As Boolean = True

        Try

            gdBicepArmDrop = 0
            gdCapIncrement = 0

            cmbSleeveElbowDepth.Enabled = False
            cmbSleeveFlare.Enabled = False
            cmbSleeveElbowCir.Enabled = False

            ' A detachable sleeve loses length options 1 and 2.
            Select Case udtStyle.SleeveDetachable
                Case bTest
                    SleeveLengthBtns(1).Enabled = False     'capsleeve
                    SleeveLengthBtns(2).Enabled = False    'raglan
                Case Else
                    SleeveLengthBtns(1).Enabled = True
                    SleeveLengthBtns(2).Enabled = True
            End Select

            ' The detachable checkbox opens here and is closed again only by seams 3 to 6 below.
            chkDetachableSleeve.Enabled = True
            SleeveLengthBtns(3).Enabled = True
            SleeveHemShapeBtns(8).Enabled = False

            ' Shape 8 is withdrawn before the seam branch; seam 1 can reopen it below.
            If udtStyle.SleeveHemShape = 8 Then
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"
                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            End If

            ' All cuffs open first, so each seam case only needs to close or reopen specific
            ' buttons.
            EnableSleeveCuffs(True)

            Select Case udtStyle.SleeveStyle
                Case 2, 3, 8, 10, 11, 17, 21
                    Select Case udtStyle.SleeveSeam
                        Case 1
                            ' For style 21 with raglan style 2 the hem shapes close, as
                            ' EnableRaglanSleeveStyles also does.
                            If udtStyle.SleeveStyle = 21 And udtStyle.RaglanStyle = 2 Then
                                EnableSleeveHemShape(False)
                            Else
                                EnableSleeveHemShape(True)
                            End If

                            ' Reopens cuff button 7, which EnableSleeveCuffs may have closed, but
                            ' only with a straight hem.
                            If udtStyle.SleeveHemShape = 1 Then
                                SleeveCuffBtns(7).Enabled = True    'cuffs
                            End If

                            cmbSleeveLength.Enabled = True          'always enable length
                            cmbSleeveHemCir.Enabled = True          'always enable hem
                            ' Shape 8, closed at the top, comes back only for a non-detachable
                            ' sleeve.
                            If udtStyle.SleeveDetachable = False Then
                                SleeveHemShapeBtns(8).Enabled = True
                            End If

                        ' Seam 2 keeps the length box open but closes hem circumference.
                        Case 2
                            If udtStyle.SleeveStyle = 21 And udtStyle.RaglanStyle = 2 Then
                                EnableSleeveHemShape(False)
                            Else
                                EnableSleeveHemShape(True)
                            End If

                            If udtStyle.SleeveHemShape = 1 Then
                                SleeveCuffBtns(7).Enabled = True    'cuffs
                            End If

                            cmbSleeveLength.Enabled = True          'always enable length
                            cmbSleeveHemCir.Enabled = False

                        ' Seam 3 withdraws hem shape 3, with a fallback to 'Straight', and makes
                        ' the sleeve non-detachable.
                        Case 3
                            If udtStyle.SleeveStyle = 21 And udtStyle.RaglanStyle = 2 Then
                                EnableSleeveHemShape(False)
                            Else
                                EnableSleeveHemShape(True)
                            End If

                            SleeveHemShapeBtns(3).Enabled = False
                            If udtStyle.SleeveHemShape = 3 Then
                                udtStyle.SleeveHemShape = 1
                                udtStyleText.SleeveHemShape = "Straight"
                                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                            End If

                            If udtStyle.SleeveHemShape = 1 Then
                                SleeveCuffBtns(7).Enabled = True    'cuffs
                            End If

                            cmbSleeveLength.Enabled = True          'always enable length
                            cmbSleeveHemCir.Enabled = True          'always enable hem
                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False
                        Case 4
                            ' Seam 4 closes cuffs and hem shapes, then reopens eight cuff buttons,
                            ' including no cuff (0), and forces no cuff. The length option becomes
                            ' 'Wrist' with the default length, options 1 and 2 close, and the
                            ' sleeve becomes non-detachable.
                            EnableSleeveCuffs(False)
                            EnableSleeveHemShape(False)
                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                            SleeveCuffBtns(0).Enabled = True          'enable the no cuffs
                            SleeveCuffBtns(3).Enabled = True    'cuffs
                            SleeveCuffBtns(5).Enabled = True    'cuffs
                            SleeveCuffBtns(6).Enabled = True    'cuffs
                            SleeveCuffBtns(9).Enabled = True    'cuffs
                            SleeveCuffBtns(10).Enabled = True    'cuffs
                            SleeveCuffBtns(15).Enabled = True
                            SleeveCuffBtns(16).Enabled = True

                            udtStyle.SleeveCuff = 0             'no cuff
                            udtStyleText.SleeveCuff = "No Cuff"
                            SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True

                            ' The length is set to the wrist default and shown; the field is locked.
                            cmbSleeveLength.Enabled = False
                            cmbSleeveHemCir.Enabled = True          'always enable hem
                            cmbSleeveElbowDepth.Enabled = True
                            cmbSleeveElbowCir.Enabled = True

                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            SleeveLengthBtns(1).Enabled = False     'capsleeve
                            SleeveLengthBtns(2).Enabled = False    'raglan

                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False

                        ' Matches seam 4 and also closes length option 3.
                        Case 5
                            EnableSleeveCuffs(False)
                            EnableSleeveHemShape(False)

                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True

                            SleeveCuffBtns(0).Enabled = True          'enable the no cuffs
                            SleeveCuffBtns(3).Enabled = True    'cuffs
                            SleeveCuffBtns(5).Enabled = True    'cuffs
                            SleeveCuffBtns(6).Enabled = True    'cuffs

                            SleeveCuffBtns(9).Enabled = True    'cuffs
                            SleeveCuffBtns(10).Enabled = True    'cuffs
                            SleeveCuffBtns(15).Enabled = True
                            SleeveCuffBtns(16).Enabled = True

                            udtStyle.SleeveCuff = 0             'no cuff
                            udtStyleText.SleeveCuff = "No Cuff"
                            SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True

                            cmbSleeveLength.Enabled = False
                            cmbSleeveHemCir.Enabled = True          'always enable hem
                            cmbSleeveElbowDepth.Enabled = True
                            cmbSleeveElbowCir.Enabled = True

                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            SleeveLengthBtns(1).Enabled = False     'capsleeve
                            SleeveLengthBtns(2).Enabled = False    'raglan
                            SleeveLengthBtns(3).Enabled = False     'driven

                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False

                        ' Closes cuffs without reopening any and closes hem circumference, but
                        ' opens flare. The length handling matches seam 5.
                        Case 6
                            EnableSleeveHemShape(False)
                            EnableSleeveCuffs(False)
                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True

                            cmbSleeveLength.Enabled = False
                            cmbSleeveHemCir.Enabled = False
                            cmbSleeveFlare.Enabled = True
                            cmbSleeveElbowDepth.Enabled = True
                            cmbSleeveElbowCir.Enabled = True

                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            SleeveLengthBtns(1).Enabled = False     'capsleeve
                            SleeveLengthBtns(2).Enabled = False    'raglan
                            SleeveLengthBtns(3).Enabled = False     'driven

                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False
                    End Select
            End Select

            ' Runs after the seam branch, so it works from the final states.
            Call ChangeSleeveHemCircumference()

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Adjusts cuffs, placket, hem circumference, gathers, godet buttons and length options for the
    ''' current hem shape code. It first zeroes gdBicepArmDrop and gdCapIncrement, opens hem
    ''' circumference and length options 3 and 4, and ties options 1 and 2 to the detachable flag.
    ''' The shape branch then closes what that shape excludes. For sleeve style 30 the gathered and
    ''' default shapes leave the cuff group as it is.
    ''' </summary>
    Friend Sub SetSleeveHemShape()

        Try

            gdBicepArmDrop = 0
            gdCapIncrement = 0

            cmbSleeveHemCir.Enabled = True

            cmbSleeveGathers.Enabled = False
            SleeveGodetBtns(1).Enabled = False
            SleeveGodetBtns(2).Enabled = False
            SleeveGodetBtns(3).Enabled = False

            ' Detachable sleeves lose length options 1 and 2, the same rule
            ' SetSleeveUnderarmStyles and SetSleeveConvertible apply.
            If Not udtStyle.SleeveDetachable Then
                SleeveLengthBtns(1).Enabled = True
                SleeveLengthBtns(2).Enabled = True
            Else
                SleeveLengthBtns(1).Enabled = False
                SleeveLengthBtns(2).Enabled = False
            End If
            SleeveLengthBtns(3).Enabled = True
            SleeveLengthBtns(4).Enabled = True

            Select Case udtStyle.SleeveHemShape

                ' Shape 8 closes cuffs, placket, hem circumference and length options 1 to 3, and
                ' sets the length to the wrist default, which the box shows.
                Case 8      'driven
                    ' EnableSleeveCuffs(False) closes the placket only when gbLoadStyle is False,
                    ' so the explicit call here closes it in both cases.
                    EnableSleeveCuffs(False)
                    EnableSleevePlacket(False)
                    cmbSleeveHemCir.Enabled = False

                    SleeveLengthBtns(1).Enabled = False     'capsleeve
                    SleeveLengthBtns(2).Enabled = False    'raglan
                    SleeveLengthBtns(3).Enabled = False     'driven
                    udtStyle.SleeveLenOption = 4
                    udtStyleText.SleeveLenOption = "Wrist"
                    SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Cuff and placket codes are cleared directly, so the reset holds even while
                ' gbLoadStyle is True.
                Case 5, 6    'thrust/pleated

                    EnableSleeveCuffs(False)
                    EnableSleevePlacket(False)
                    cmbSleeveHemCir.Enabled = False

                    udtStyle.SleeveCuff = 0             'no cuff
                    udtStyleText.SleeveCuff = "No Cuff"
                    SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True

                    udtStyle.SleevePlacket = 0             'no placket
                    udtStyleText.SleevePlacket = "None"
                    SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True

                ' Gathered closes hem circumference. Style 30 opens the gathers box. Any other
                ' style reopens all cuffs through EnableSleeveCuffs(True), which still applies its
                ' cuff-7 rules.
                Case 3      'gathered
                    cmbSleeveHemCir.Enabled = False

                    Select Case udtStyle.SleeveStyle
                        Case 30     'dolman cap slv
                            'do not turn off cuffs
                            cmbSleeveGathers.Enabled = True
                        Case Else
                            EnableSleeveCuffs(True)
                    End Select

                ' Closes cuffs and opens the three godet buttons that the top of this routine
                ' closed.
                Case 7      'godet
                    EnableSleeveCuffs(False)

                    SleeveGodetBtns(1).Enabled = True
                    SleeveGodetBtns(2).Enabled = True
                    SleeveGodetBtns(3).Enabled = True

                ' Other shapes reopen cuffs except for style 30. EnableSleeveCuffs closes cuff 7
                ' for any hem other than 1, so only a straight hem can leave it open.
                Case Else
                    Select Case udtStyle.SleeveStyle
                        Case 30     'dolman cap slv
                            'do not turn off cuffs
                        Case Else
                            EnableSleeveCuffs(True)
                    End Select
            End Select

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Applies the detachable flag. For a detachable sleeve the hem shape and seam groups are
    ''' closed; through their own detachable rules this leaves shapes 1, 2 and 4 and seams 1 and 2
    ''' (only 1 for 'Dolman') open. Length options 1 and 2 are also withdrawn. A non-detachable
    ''' sleeve reopens both groups and those options. There is no error handler, so exceptions
    ''' propagate to the caller.
    ''' </summary>
    Friend Sub SetSleeveConvertible()

        Const bTest As Boolean = True

        If udtStyle.SleeveDetachable = bTest Then
            EnableSleeveHemShape(False)
            EnableSleeveUnderarmSeam(False)

            SleeveLengthBtns(1).Enabled = False     'capsleeve
            SleeveLengthBtns(2).Enabled = False     'raglan

            ' Only while gbLoadStyle is False does a selected option 1 or 2 move to 'Wrist' with
            ' the default length; the helpers above reset shape and seam under the same condition.
            If gbLoadStyle = False Then
                Select Case udtStyle.SleeveLenOption
                    Case 1, 2
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End If

        Else
            ' Both helpers are passed True but still apply their seam, style and body-style
            ' limits.
            EnableSleeveHemShape(True)
            EnableSleeveUnderarmSeam(True)
            SleeveLengthBtns(1).Enabled = True      'capsleeve
            SleeveLengthBtns(2).Enabled = True      'raglan

        End If

    End Sub
    ''' <summary>
    ''' Opens the cuff measurement boxes, hem boxes, pleat width and placket that fit the selected
    ''' cuff code. Pleat width is closed first and reopened only for cuff 18. The cuffs in the first
    ''' two groups open the placket. The others close it, which also resets the placket to 0 through
    ''' EnableSleevePlacket.
    ''' </summary>
    Friend Sub SetSleeveCuffStyles()

        Try

            cmbSleevePleatWidth.Enabled = False
            'let user enter value - never auto-default
            'put default in grading
            Select Case udtStyle.SleeveCuff

                ' These cuffs take both a cuff length and a width, and they close hem
                ' circumference and hem width.
                Case 1, 4, 12, 13, 19
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True

                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                    EnableSleevePlacket(True)

                ' Cuff 14 also withdraws placket button 1. A selected placket whose label is
                ' 'Tailored' is replaced with 0.
                Case 14
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True

                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                    EnableSleevePlacket(True)
                    SleevePlacketBtns(1).Enabled = False 'tailored
                    If udtStyleText.SleevePlacket = "Tailored" Then
                        udtStyle.SleevePlacket = 0
                        udtStyleText.SleevePlacket = "No Placket"
                        SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
                    End If
                ' Cuff 2 has a length and a width but no placket.
                Case 2
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True

                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                    EnableSleevePlacket(False)

                ' Cuff 18 keeps hem circumference open with width and pleat width, but closes cuff
                ' length.
                Case 18
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = True

                    cmbSleeveHemCir.Enabled = True      'adjust for sleeve width
                    cmbSleeveHemWidth.Enabled = False

                    cmbSleevePleatWidth.Enabled = True
                    EnableSleevePlacket(False)

                ' These cuffs take only a width, and hem circumference stays open.
                Case 3, 5, 6, 7, 8, 9, 10, 11, 15, 16, 17
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = True

                    cmbSleeveHemCir.Enabled = True      'fix at finished - when pattern is all assembled
                    'set to sleeve width at this point in time
                    cmbSleeveHemWidth.Enabled = False
                    EnableSleevePlacket(False)

                ' No cuff, or any code not listed, closes both cuff boxes and opens hem
                ' circumference. Hem width opens only when SeamAll is above 0.
                Case Else
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = False

                    cmbSleeveHemCir.Enabled = True
                    EnableSleevePlacket(False)

                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
            End Select
        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Sets the hem shape, seam and detachable controls for the raglan sub-style code. Sub-styles 1
    ''' and 3 open hem shapes, close seams 4 and 5 and open 6. Sub-style 2 closes the hem shapes
    ''' except 1 and 7 and makes the sleeve non-detachable. Any other code only opens the detachable
    ''' checkbox.
    ''' </summary>
    Friend Sub EnableRaglanSleeveStyles()

        Try

            chkDetachableSleeve.Enabled = True   'Allow Sleeve to Be Detachable for Raglan (no concern as long as seams are finished)

            Select Case udtStyle.RaglanStyle

                Case 1, 3 'Bell sleeve or Doll Sleeve
                    EnableSleeveHemShape(True)

                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = True

                    ' Seam 6 is reopened, yet a selected 6 is still reset to 1, so after this call
                    ' it is offered but not selected.
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True

                    End Select


                Case 2  '1 piece sleeve (inset sleeve)
                    ' Closing the shapes resets the selection to 'Straight' unless gbLoadStyle is
                    ' True. Shapes 1 and 7 are then reopened.
                    EnableSleeveHemShape(False)


                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = True

                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True

                    End Select

                    SleeveHemShapeBtns(1).Enabled = True
                    SleeveHemShapeBtns(7).Enabled = True


                    ' The detachable flag is cleared here regardless of gbLoadStyle.
                    chkDetachableSleeve.Enabled = False
                    udtStyle.SleeveDetachable = False
                    chkDetachableSleeve.Checked = False

            End Select

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
End Module
