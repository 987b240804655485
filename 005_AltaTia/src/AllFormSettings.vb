' Sets the enabled, checked and text state of the style form's option controls from the garment
' type (giGarmentType), the style label (udtStyleText.UStyle) and the coded choices in udtStyle,
' and reverts choices that stop being available. Most methods take a flag and toggle a fixed group
' of buttons or combos. When disabling outside a style load, they write a default into three
' places kept in step: the numeric code in udtStyle, its label in udtStyleText, and the radio
' button at that code's index. The shared flag gbLoadStyle suppresses those rewrites, so a loaded
' style keeps its saved values while its controls are still switched on or off. The gbSet* flags
' stop the yoke handlers from re-running the style-based enablers for necklines, closures and
' darts. Methods call one another, so call order matters: a later call can re-enable or reset what
' an earlier one set.
Imports System.Reflection

Module AllFormSettings

    ''' <summary>
    ''' Puts the form into its baseline state for an upper-body garment. Outside a style load it
    ''' first resets the style name and the neckline, dart, closure, collar and sleeve choices. It
    ''' then enables the common measurement and fit combos and narrows them by closure code and
    ''' garment type. Errors are passed with the method name to GeneralErrorNoDialog rather than
    ''' raised.
    ''' </summary>
    Friend Sub EnableUpperStyleSettings()

        Try

            'Defaults -- Always set when garment changes
            If Not gbLoadStyle Then
                ' The resets run only outside a style load, so a loaded style keeps its saved
                ' choices.
                ResetStyleName(True)
                ResetFrontNecklineOption()
                ResetBackNecklineOption()
                ResetFrontDartOption()
                ResetBackDartOption()
                ResetFrontClosureOption()
                ResetBackClosureOption()
                ResetCollarOption()
                ResetSleeveOption()
                ' Garment type 5 keeps its current hemline sweep. Every other type returns to
                ' sweep code 1 with label "Straight", and the button at index 1 is checked so
                ' code, label and control agree.
                If Not giGarmentType = 5 Then
                    udtStyle.HemlineSweep = 1
                    udtStyleText.HemlineSweep = "Straight"
                    HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                End If
            End If

            ' The blanket enables below run whether or not a style is loading. The garment-type
            ' and length tests further down switch some of them back off, so a combo enabled here
            ' can still end up disabled.
            KimonoStyleBtns(1).Enabled = False
            KimonoStyleBtns(2).Enabled = False
            cmbChestEase.Enabled = True
            cmbWaistEase.Enabled = True
            cmbHipEase.Enabled = True
            cmbFNeckDepth.Enabled = True
            cmbBNeckDepth.Enabled = True
            cmbNeckWidth.Enabled = True
            cmbNeckPoint.Enabled = True
            cmbSideArmPoint.Enabled = True
            cmbLength.Enabled = True
            ' cmbFlare starts disabled. EnableHemlineSweep opens it only for sweep code 2.
            cmbFlare.Enabled = False
            cmbHipDepth.Enabled = True
            cmbArmhole.Enabled = True
            cmbShoulderLength.Enabled = True
            cmbShoulderDartPos.Enabled = True
            cmbFTorsoDartPosition.Enabled = True
            cmbBTorsoDartPosition.Enabled = True
            cmbFLDartLength.Enabled = True
            cmbBLDartLength.Enabled = True
            cmbFUDartLength.Enabled = True
            cmbBUDartLength.Enabled = True

            cmbLPocketHeight.Enabled = True

            cmbLPocketHeight.Enabled = True

            ' The button combo is offered only for upper closure codes 1, 2 and 8; for example,
            ' code 3 leaves cmbButton disabled.
            Select Case udtStyle.UClosure
                Case 1, 2, 8
                    cmbButton.Enabled = True
                Case Else
                    cmbButton.Enabled = False
            End Select

            'Disable these settings for these garments:
            Select Case giGarmentType
                ' For garment types 2 and 4, the belt and waist-casing options are switched off
                ' and the stored belt flags cleared. There is no gbLoadStyle test, so a loaded
                ' style of these types also loses its belts.
                Case 2, 4
                    cmbBeltWidth.Enabled = False
                    chkBeltBack.Checked = False
                    udtStyle.BeltedBack = False
                    chkBeltFront.Checked = False
                    udtStyle.BeltedFront = False

                    chkWaistCasing.Enabled = False
                    chkWaistCasing.Checked = False

            End Select

            ' Type 5 opens the crotch, knee and hem-circumference controls and leaves
            ' cmbCrotchWidth off. Every other type instead closes flare depth and opens the Cf and
            ' Cb extension combos.
            If giGarmentType = 5 Then
                chkPantGusset.Enabled = True
                cmbCrotchEase.Enabled = True
                cmbCrotchWidth.Enabled = False
                cmbFCrotchExt.Enabled = True
                cmbBCrotchExt.Enabled = True
                cmbHipDepth.Enabled = True
                cmbHipShape.Enabled = True
                cmbKneeDepth.Enabled = True
                cmbKneeWidth.Enabled = True
                cmbHemCir.Enabled = True
            Else
                cmbFlareDepth.Enabled = False
                cmbCfExtension.Enabled = True
                cmbCbExtension.Enabled = True
            End If

            ' For type 3, exactly one length control stays live: ULength 0 uses cmbLength, and any
            ' other code uses cmbSkirtLength. This overrides the earlier cmbLength enable.
            If giGarmentType = 3 Then
                Select Case udtStyle.ULength
                    Case Is = 0
                        cmbLength.Enabled = True
                        cmbSkirtLength.Enabled = False
                    Case Else
                        cmbLength.Enabled = False
                        cmbSkirtLength.Enabled = True
                End Select
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies style-specific adjustments in stages: garment-type defaults first, then a series of
    ''' Select blocks on the style label, each able to override the ones before it. A label absent
    ''' from every list leaves the controls as they were. Errors go to GeneralError with the method
    ''' name.
    ''' </summary>
    Friend Sub EnableInitialStyleSettings()

        Try

            Select Case giGarmentType
                ' Types 2 and 4 start with peplums and belts off. Type 4 also opens the length
                ' options, unless the style is one of the short shapes named below, which closes
                ' them again.
                Case 2
                    EnablePeplumStyles(False)
                    chkBeltBack.Checked = False
                    udtStyle.BeltedBack = False
                    chkBeltFront.Checked = False
                    udtStyle.BeltedFront = False
                Case 4
                    EnablePeplumStyles(False)
                    EnableLengthOptions(True)
                    chkBeltBack.Checked = False
                    udtStyle.BeltedBack = False
                    chkBeltFront.Checked = False
                    udtStyle.BeltedFront = False
                    Select Case udtStyleText.UStyle
                        Case Is = "Box", "Cropped", "Jeans", "Bolero", "Shrug", "Capelet"
                            EnableLengthOptions(False)
                    End Select
            End Select

            'Original Finished Length Settings for Previous Versions
            Select Case udtStyleText.UStyle
                ' These styles mark the length as changed and switch to finished length 2, but
                ' only outside a load. "Tail Coat" sets length 3 even during a load, because its
                ' call has no gbLoadStyle test.
                Case "Formal Vest", "Classic Vest", "Bolero Vest", "Pinafore Vest", "Box", "Jeans", "Motorcycle"
                    gbLengthChanged = True
                    If Not gbLoadStyle Then ChangeFinishedLength(2)
                Case "Tail Coat"
                    gbLengthChanged = True
                    ChangeFinishedLength(3)
            End Select


            Select Case udtStyleText.UStyle
                Case "Tie Front", "Bolero Vest", "Shrug", "Bolero", "Crop Top"
                    ' These styles lose the length combo, and nothing later in this method turns
                    ' it back on.
                    cmbLength.Enabled = False
            End Select

            Select Case udtStyleText.UStyle
                Case "Layered Cape", "Petal Capelet", "Cloak", "Cape", "Capelet", "Pleated Shrug", "Hoodie", "Hooded Wrap", "Shrug", "Poncho", "Peasant", "Casual Shirt", "Oversized Shirt", "Oversized", "Caftan", "Casual", "Dress Shirt", "Tie Front", "Coveralls", "Formal Vest", "Classic Vest", "Bolero Vest", "Pinafore Vest", "Warm Up", "Box", "Jeans", "Motorcycle", "Crop Top", "Cropped", "Side Placket", "Sweatshirt", "Bolero"
                    ' These styles lose hip depth, waist ease and hip ease, undoing the enables
                    ' made by EnableUpperStyleSettings when that method runs first.
                    cmbHipDepth.Enabled = False
                    cmbWaistEase.Enabled = False
                    cmbHipEase.Enabled = False
            End Select
            Select Case udtStyleText.UStyle
                ' Per-style exceptions come last, so they win over the group rules above. "Peplum"
                ' re-enables the peplum and belt controls that the type 2 and 4 branch closed.
                ' "Tail Coat" keeps peplums off but reopens both belts and the raise-waistline
                ' combo.
                Case "Ballerina"
                    cmbNeckWidth.Enabled = True
                Case "Sweatshirt"
                    cmbRuffleWidth.Enabled = True
                Case "Dress Shirt"
                    cmbFYokeDepth.Enabled = False
                    cmbBYokeDepth.Enabled = True
                    ResetBackClosureOption()
                Case "Peplum"
                    EnablePeplumStyles(True)
                    'Disable sections from the Style
                    udtSetting.RaiseWaist = 0
                    ' The raise-waist setting and its combo text are zeroed together so the stored
                    ' and shown values match. This happens during a load as well.
                    cmbRaiseWaistline.Text = "0"
                Case "Tail Coat"
                    EnablePeplumStyles(False)
                    cmbRaiseWaistline.Enabled = True
                    chkBeltFront.Enabled = True
                    chkBeltBack.Enabled = True

                    'Disable sections from the Style
                    udtSetting.RaiseWaist = 0
                    cmbRaiseWaistline.Text = "0"
            End Select

            Select Case udtStyleText.UStyle
                Case "Box", "Jeans", "Shrug", "Motorcycle", "Capelet", "Layered Cape", "Poncho", "Petal Capelet", "Cloak", "Deco Cape", "Pleated Shrug", "Wench Cape", "Crossover Wrap", "Hoodie", "Hooded Wrap"
                    ' A later call to EnablePleatSettings re-enables this combo whenever
                    ' FKickPleat or BKickPleat is set.
                    cmbKickPleat.Enabled = False 'also disabled in CbPanel
            End Select

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Toggles the five back-closure buttons at indices 0 to 4. Disabling outside a load also
    ''' returns the back closure to its default through ResetBackClosureOption.
    ''' </summary>
    Friend Sub EnableBackClosures(ByVal bEnabled As Boolean)

        Try

            BClosureBtns(0).Enabled = bEnabled
            BClosureBtns(1).Enabled = bEnabled
            BClosureBtns(2).Enabled = bEnabled
            BClosureBtns(3).Enabled = bEnabled
            BClosureBtns(4).Enabled = bEnabled
            If Not bEnabled And Not gbLoadStyle Then
                ResetBackClosureOption()
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Toggles dress length buttons 0, 1, 3 and 4; button 2 is left as it is, and type 14 also
    ''' toggles button 5. When disabling outside a load it forces a fallback length per garment
    ''' type. Finally, a length code of 0 or 1 closes the front and back dress waist shapes.
    ''' </summary>
    Friend Sub EnableDressWaistLengths(ByVal bEnabled As Boolean)

        Try

            ULengthBtns(0).Enabled = bEnabled
            ULengthBtns(1).Enabled = bEnabled
            ULengthBtns(3).Enabled = bEnabled
            ULengthBtns(4).Enabled = bEnabled

            Select Case giGarmentType
                Case Is = 3
                    ' Example: for type 3 with bEnabled False and ULength 3, the length becomes 1
                    ' "Waist Length" and button 1 is checked. The closing Select then sees code 1
                    ' and disables both waist shapes.
                    If Not bEnabled And Not gbLoadStyle Then
                        If Not udtStyle.ULength = 1 Then
                            udtStyle.ULength = 1
                            udtStyleText.ULength = "Waist Length"
                            ULengthBtns(udtStyle.ULength).Checked = True
                        End If
                    End If
                ' Types 14, 13 and 5 fall back to code 0 "No Waistline" instead of 1. The inner
                ' test skips the write when that code is already stored.
                Case 14
                    ULengthBtns(5).Enabled = bEnabled
                    If Not bEnabled And Not gbLoadStyle Then
                        If Not udtStyle.ULength = 0 Then
                            udtStyle.ULength = 0
                            udtStyleText.ULength = "No Waistline"
                            ULengthBtns(udtStyle.ULength).Checked = True
                        End If
                    End If
                Case 13
                    If Not bEnabled And Not gbLoadStyle Then
                        If Not udtStyle.ULength = 0 Then
                            udtStyle.ULength = 0
                            udtStyleText.ULength = "No Waistline"
                            ULengthBtns(udtStyle.ULength).Checked = True
                        End If
                    End If
                Case 5
                    If Not bEnabled And Not gbLoadStyle Then
                        If Not udtStyle.ULength = 0 Then
                            udtStyle.ULength = 0
                            udtStyleText.ULength = "No Waistline"
                            ULengthBtns(udtStyle.ULength).Checked = True
                        End If
                    End If
            End Select

            ' This runs for every garment type, whatever bEnabled and gbLoadStyle are, but the two
            ' waist-style methods act only for type 3.
            Select Case udtStyle.ULength
                Case Is = 0, 1
                    EnableFrontDressWaistStyles(False)
                    EnableBackDressWaistStyles(False)
            End Select

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    Friend Sub EnableDressSkirts(ByVal bEnabled As Boolean)

        Try

            Dim I As Integer

            ' The loop runs from index 1 to Count - 1, so entry 0 is never touched. Entries that
            ' are Nothing are skipped, so the collection may hold gaps.
            For I = 1 To DressSkirtBtns.Count - 1
                If Not DressSkirtBtns(I) Is Nothing Then DressSkirtBtns(I).Enabled = bEnabled
            Next I

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    Friend Sub EnableCbShape(ByVal bEnabled As Boolean)
        ' Only a shaped back is reverted. When disabling outside a load and the label reads
        ' "Shaped", code and label go to 1 "Straight". The test reads the label, not the code, so
        ' the two must be in step. There is no Try block here, so exceptions reach the caller.
        CbStyleBtns(1).Enabled = bEnabled
        CbStyleBtns(2).Enabled = bEnabled
        If Not bEnabled And Not gbLoadStyle Then
            If udtStyleText.CbBackStyle = "Shaped" Then
                udtStyle.CbBackStyle = 1
                udtStyleText.CbBackStyle = "Straight"
                CbStyleBtns(udtStyle.CbBackStyle).Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles peplum buttons 1 to 10 together with both belt checkboxes and the belt width combo,
    ''' so peplums and belts are always switched as one group. No stored choice is reset here.
    ''' </summary>
    Friend Sub EnablePeplumStyles(ByVal bEnabled As Boolean)

        Try

            PeplumBtns(1).Enabled = bEnabled
            PeplumBtns(2).Enabled = bEnabled
            PeplumBtns(3).Enabled = bEnabled
            PeplumBtns(4).Enabled = bEnabled
            PeplumBtns(5).Enabled = bEnabled
            PeplumBtns(6).Enabled = bEnabled
            PeplumBtns(7).Enabled = bEnabled
            PeplumBtns(8).Enabled = bEnabled
            PeplumBtns(9).Enabled = bEnabled
            PeplumBtns(10).Enabled = bEnabled
            chkBeltBack.Enabled = bEnabled
            chkBeltFront.Enabled = bEnabled
            cmbBeltWidth.Enabled = bEnabled

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Allow-list form of the shoulder placket rule: only the named styles start enabled, and then
    ''' the listed front neckline codes veto it. Unlike EnableShoulderPlacket, this method takes no
    ''' argument.
    ''' </summary>
    Friend Sub EnableShoulderPlacketByStyle()
        Dim bEnabled As Boolean = False

        Try

            'Enable for the given styles
            Select Case udtStyleText.UStyle
                Case "Classic", "Sleeveless", "Tee Shirt", "Swing", "Tank", "Crop Top", "Criss Cross", "Dolman", "Waistband", "Peplum", "Side Placket", "Jumper"
                    bEnabled = True
            End Select

            'Disable for the given necklines
            Select Case udtStyle.FNeckline
                ' Example: style "Tank" with FNeckline 14 ends disabled, while FNeckline 3 keeps
                ' it enabled. When disabled outside a load, the checkbox and the stored placket
                ' flag are both cleared.
                Case 7, 8, 12, 14, 15, 20, 22, 23, 34, 35
                    bEnabled = False
            End Select

            chkShoulderPlacket.Enabled = bEnabled
            If Not bEnabled And Not gbLoadStyle Then
                chkShoulderPlacket.Checked = False
                udtStyle.ShoulderPlacket = False
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Toggles the hem shape buttons from index 1 and, when disabling outside a load, resets the
    ''' shape to 1 "Straight". The dart and neckline tests after that run whatever bEnabled and
    ''' gbLoadStyle are. Each one removes a single shape and reverts it if it was selected. The
    ''' final shape code decides whether front hem depth is editable.
    ''' </summary>
    Friend Sub EnableHemShape(ByVal bEnabled As Boolean)

        Dim intI As Integer = 1

        Try

            For intI = 1 To HemShapeBtns.Count - 1
                If Not HemShapeBtns(intI) Is Nothing Then
                    HemShapeBtns(intI).Enabled = bEnabled
                End If
            Next intI

            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.HemShape = 1
                udtStyleText.HemShape = "Straight"
                HemShapeBtns(udtStyle.HemShape).Checked = True
            End If

            ' Front or back dart codes 1 and 2 rule out hem shape 9. Example: FDarts 2 with
            ' HemShape 9 becomes shape 1, and the closing Select then disables cmbFHemDepth
            ' because 1 is not in its list.
            Select Case udtStyle.FDarts
                Case Is = 1, 2
                    HemShapeBtns(9).Enabled = False
                    Select Case udtStyle.HemShape
                        Case Is = 9
                            udtStyle.HemShape = 1
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                    End Select
            End Select

            Select Case udtStyle.BDarts
                Case Is = 1, 2
                    HemShapeBtns(9).Enabled = False
                    Select Case udtStyle.HemShape
                        Case Is = 9
                            udtStyle.HemShape = 1
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                    End Select
            End Select

            Select Case udtStyle.FNeckline
                ' Front neckline codes 13 and 14 rule out hem shape 6 in the same way.
                Case Is = 13, 14
                    HemShapeBtns(6).Enabled = False
                    Select Case udtStyle.HemShape
                        Case Is = 6
                            udtStyle.HemShape = 1
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                    End Select
            End Select
            Select Case udtStyle.HemShape
                ' Front hem depth is editable only for shape codes 3, 4, 5, 7, 8 and 9.
                Case 3, 4, 5, 7, 8, 9
                    cmbFHemDepth.Enabled = True
                Case Else
                    cmbFHemDepth.Enabled = False
            End Select

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' This loop starts at index 0, the button that the reset checks for treatment code 0 "None".
    ''' After the enable pass, every godet and ruffle control is closed and then reopened only for
    ''' the current treatment code.
    ''' </summary>
    Friend Sub EnableHemTreatment(ByVal bEnabled As Boolean)

        Dim intI As Integer = 0

        Try

            For intI = 0 To HemBtns.Count - 1
                If Not HemBtns(intI) Is Nothing Then
                    HemBtns(intI).Enabled = bEnabled
                End If
            Next intI

            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True
            End If

            'Disable any remaining Hem settings. These will be enabled during specific style changes in CbPanel
            GodetStyleBtns(1).Enabled = False
            GodetStyleBtns(2).Enabled = False
            GodetStyleBtns(3).Enabled = False
            cmbGodetHeight.Enabled = False
            cmbGodetWidth.Enabled = False
            cmbRuffleWidth.Enabled = False
            cmbRuffleGathers.Enabled = False

            ' Code 6 opens the godet styles and sizes, and code 1 opens ruffle width and gathers.
            ' Codes 2, 3, 7, 8, 9 and 10 open ruffle width only, and any other code leaves them
            ' all closed. Because the code is read after the reset, disabling outside a load
            ' always ends with all of these closed.
            Select Case udtStyle.HemlineTreatment
                'Godets
                Case 6
                    GodetStyleBtns(1).Enabled = True
                    GodetStyleBtns(2).Enabled = True
                    GodetStyleBtns(3).Enabled = True
                    cmbGodetHeight.Enabled = True
                    cmbGodetWidth.Enabled = True
                'Ruffles
                Case 1
                    cmbRuffleWidth.Enabled = True
                    cmbRuffleGathers.Enabled = True
                    'Ruffle Width only
                Case 2, 3, 7, 8, 9, 10
                    cmbRuffleWidth.Enabled = True
            End Select

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    Friend Sub EnableWaistFit(ByVal bEnabled As Boolean, ByVal iSelect As Integer)

        ' Toggles waist fit buttons 1 to 3. Outside a load it stores iSelect 1, 2 or 3 as the fit,
        ' enabling waist ease only for 1 and 2. Any other iSelect leaves the fit and cmbWaistEase
        ' as they were. There is no Try block.
        WaistFitBtns(1).Enabled = bEnabled
        WaistFitBtns(3).Enabled = bEnabled
        WaistFitBtns(2).Enabled = bEnabled

        If Not gbLoadStyle Then
            Select Case iSelect
                Case Is = 1
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    cmbWaistEase.Enabled = True

                Case 2
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Semi-Fitted"
                    cmbWaistEase.Enabled = True

                Case 3
                    udtStyle.WaistFit = 3
                    udtStyleText.WaistFit = "Unfitted"
                    cmbWaistEase.Enabled = False
            End Select
        End If

        ' When disabling for garment types 6 or 8, the fit is forced back to 1 "Fitted" after the
        ' iSelect step. The fit therefore overrides iSelect, while cmbWaistEase keeps the state
        ' iSelect gave it.
        If Not bEnabled And Not gbLoadStyle Then
            Select Case giGarmentType
                Case Is = 6, 8
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
            End Select
        End If
        ' This runs even during a load and checks the button at the stored fit code, so that code
        ' has to be a valid index into WaistFitBtns.
        WaistFitBtns(udtStyle.WaistFit).Checked = True
    End Sub

    Friend Sub EnableHemlineSweep(ByVal bEnabled As Boolean)

        Try

            ' Toggles sweep buttons 1 to 3. Disabling outside a load resets the sweep to 1
            ' "Straight" and closes both flare combos.
            HemSweepBtns(1).Enabled = bEnabled
            HemSweepBtns(2).Enabled = bEnabled
            HemSweepBtns(3).Enabled = bEnabled
            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                cmbFlare.Enabled = False
                cmbFlareDepth.Enabled = False
            End If
            ' This is checked after the reset, so the flare controls open only when sweep 2
            ' survives. Example: during a load with sweep 2 and bEnabled False, the sweep buttons
            ' are disabled but cmbFlare and cmbFlareDepth still end enabled.
            If udtStyle.HemlineSweep = 2 Then
                cmbFlare.Enabled = True
                cmbFlareDepth.Enabled = True
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    Friend Sub EnableSkirtYokeStyles(ByVal bEnabled As Boolean)

        Try

            ' Toggles skirt yoke buttons 1 to 7 and resets the lower yoke to 1 "Straight" when
            ' disabling outside a load.
            SkirtYokeBtns(1).Enabled = bEnabled
            SkirtYokeBtns(2).Enabled = bEnabled
            SkirtYokeBtns(3).Enabled = bEnabled
            SkirtYokeBtns(4).Enabled = bEnabled
            SkirtYokeBtns(5).Enabled = bEnabled
            SkirtYokeBtns(6).Enabled = bEnabled
            SkirtYokeBtns(7).Enabled = bEnabled

            If Not gbLoadStyle And Not bEnabled Then
                udtStyle.LYoke = 1
                udtStyleText.LYoke = "Straight"
                SkirtYokeBtns(udtStyle.LYoke).Checked = True
            End If


            ' Yoke depth availability follows the lower style label alone, independent of
            ' bEnabled: only "Yoked", "Tiered", "Chevron" and "Stretch Yoke" open it.
            Select Case udtStyleText.LStyle
                Case "Yoked", "Tiered", "Chevron", "Stretch Yoke"
                    cmbLYokeDepth.Enabled = True
                Case Else
                    cmbLYokeDepth.Enabled = False
            End Select

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    Friend Sub EnableSkirtWrapShape(ByVal bEnabled As Boolean)

        Try

            ' Same toggle-and-reset pattern for wrap shape buttons 1 to 6, with default 1
            ' "Straight".
            WrapShapeBtns(1).Enabled = bEnabled
            WrapShapeBtns(2).Enabled = bEnabled
            WrapShapeBtns(3).Enabled = bEnabled
            WrapShapeBtns(4).Enabled = bEnabled
            WrapShapeBtns(5).Enabled = bEnabled
            WrapShapeBtns(6).Enabled = bEnabled

            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.SkirtWrapShape = 1
                udtStyleText.SkirtWrapShape = "Straight"
                WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
            End If


        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Acts only for garment type 3; for any other type the call changes nothing. It toggles front
    ''' waist shape buttons 1 to 3 together with cmbCfWaistDepth. When disabling outside a load, it
    ''' resets the front waist style to 1 "Straight".
    ''' </summary>
    Friend Sub EnableFrontDressWaistStyles(ByVal bEnabled As Boolean)

        Try

            Select Case giGarmentType
                Case Is = 3
                    FWaistShapeBtns(1).Enabled = bEnabled
                    FWaistShapeBtns(2).Enabled = bEnabled
                    FWaistShapeBtns(3).Enabled = bEnabled
                    cmbCfWaistDepth.Enabled = bEnabled
                    If Not bEnabled And Not gbLoadStyle Then
                        udtStyle.FWaistStyle = 1
                        udtStyleText.FWaistStyle = "Straight"
                        FWaistShapeBtns(udtStyle.FWaistStyle).Checked = True
                    End If
            End Select

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back counterpart of EnableFrontDressWaistStyles. It is also limited to garment type 3 and
    ''' uses cmbCbWaistDepth.
    ''' </summary>
    Friend Sub EnableBackDressWaistStyles(ByVal bEnabled As Boolean)

        Try

            Select Case giGarmentType
                Case Is = 3
                    BWaistShapeBtns(1).Enabled = bEnabled
                    BWaistShapeBtns(2).Enabled = bEnabled
                    BWaistShapeBtns(3).Enabled = bEnabled
                    cmbCbWaistDepth.Enabled = bEnabled
                    If Not bEnabled And Not gbLoadStyle Then
                        udtStyle.BWaistStyle = 1
                        udtStyleText.BWaistStyle = "Straight"
                        BWaistShapeBtns(udtStyle.BWaistStyle).Checked = True
                    End If
            End Select

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    Friend Sub EnablePantyStyles(ByVal bEnabled As Boolean)

        ' Toggles panty buttons 1 to 5 and, when disabling outside a load, selects 1 "Briefs".
        ' There is no Try block.
        PantyBtns(1).Enabled = bEnabled
        PantyBtns(2).Enabled = bEnabled
        PantyBtns(3).Enabled = bEnabled
        PantyBtns(4).Enabled = bEnabled
        PantyBtns(5).Enabled = bEnabled
        If Not gbLoadStyle And Not bEnabled Then
            udtStyle.PantyStyle = 1
            udtStyleText.PantyStyle = "Briefs"
            PantyBtns(1).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Deny-list form of the shoulder placket rule. The incoming bEnabled is replaced by the style
    ''' test below, so the outcome depends only on the style label and the front neckline code. The
    ''' neckline veto codes are the same as in EnableShoulderPlacketByStyle. Example: "Classic" with
    ''' FNeckline 2 ends enabled here.
    ''' </summary>
    Friend Sub EnableShoulderPlacket(ByVal bEnabled As Boolean)
        'Disable for the given styles
        Select Case udtStyleText.UStyle
            Case "Raglan", "Warm Up Jacket", "Pinafore Vest", "Bolero Vest", "Classic Vest", "Sundress", "Halter", "Peasant", "Tie Top", "Victorian", "Kimono", "Dress Shirt", "Bib Top", "Strapless", "Off Shoulder", "Strapped", "Shrug", "Pleated Shrug", "Cape", "Capelet", "Swing Cape", "Layered Cape", "Deco Cape", "Petal Capelet", "Cloak", "Hoodie", "Hooded Wrap", "Crossover Wrap", "Deco", "Puzzle", "Ballerina", "Formal Vest"
                bEnabled = False
            Case Else
                bEnabled = True
        End Select

        'Disable for the given necklines
        Select Case udtStyle.FNeckline
            Case 7, 8, 12, 14, 15, 20, 22, 23, 34, 35
                bEnabled = False
        End Select

        chkShoulderPlacket.Enabled = bEnabled
        If Not bEnabled And Not gbLoadStyle Then
            chkShoulderPlacket.Checked = False
            udtStyle.ShoulderPlacket = False
        End If

    End Sub

    ''' <summary>
    ''' Only a length code of 3 matters. Front waist styles 2 and 3 switch the front torso darts
    ''' off, and any other style hands them back to EnableFrontTorsoDartsByStyle. Any other length
    ''' leaves the darts untouched.
    ''' </summary>
    Friend Sub EnableFWaistStyle()

        Select Case udtStyle.ULength
            Case 3
                Select Case udtStyle.FWaistStyle
                    Case 2, 3
                        EnableFrontTorsoDarts(False)
                    Case Else
                        EnableFrontTorsoDartsByStyle()
                End Select
        End Select

    End Sub


    ''' <summary>
    ''' Back counterpart of EnableFWaistStyle, driven by BWaistStyle and the back torso dart
    ''' methods.
    ''' </summary>
    Friend Sub EnableBWaistStyle()
        Select Case udtStyle.ULength
            Case 3
                Select Case udtStyle.BWaistStyle
                    Case 2, 3
                        EnableBackTorsoDarts(False)
                    Case Else
                        EnableBackTorsoDartsByStyle()
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Opens or closes the yoke controls and sets both the front and back yoke flags and checkboxes
    ''' to bEnabled, so enabling selects both yokes at once. The yoke style and seam are reset to 1
    ''' ("Straight", "Armscye") on every call, including during a load, because nothing here tests
    ''' gbLoadStyle.
    ''' </summary>
    Friend Sub EnableYokes(ByVal bEnabled As Boolean)

        Try

            Dim UStyle As String

            cmbFYokeDepth.Enabled = bEnabled
            cmbBYokeDepth.Enabled = bEnabled
            chkFYoke.Enabled = bEnabled
            chkBYoke.Enabled = bEnabled
            udtStyle.FYoke = bEnabled
            udtStyle.BYoke = bEnabled
            chkFYoke.Checked = bEnabled
            chkBYoke.Checked = bEnabled

            YokeStyleBtns(1).Enabled = bEnabled
            YokeStyleBtns(2).Enabled = bEnabled
            YokeStyleBtns(3).Enabled = bEnabled
            YokeStyleBtns(4).Enabled = bEnabled
            YokeSeamBtns(1).Enabled = bEnabled
            YokeSeamBtns(2).Enabled = bEnabled
            YokeSeamBtns(3).Enabled = bEnabled
            YokeSeamBtns(4).Enabled = bEnabled
            YokeSeamBtns(5).Enabled = bEnabled

            'Set Yoke Style = Straight
            udtStyle.YokeStyle = 1
            udtStyleText.YokeStyle = "Straight"
            YokeStyleBtns(udtStyle.YokeStyle).Checked = True

            'Set the Yoke Seam position = Armscye
            udtStyle.YokeSeam = 1
            udtStyleText.YokeSeam = "Armscye"
            YokeSeamBtns(udtStyle.YokeSeam).Checked = True

            UStyle = udtStyleText.UStyle
            ' "Dress Shirt" keeps the back yoke depth editable even when yokes are being disabled,
            ' matching the enable made in EnableInitialStyleSettings.
            If UStyle = "Dress Shirt" Then
                cmbBYokeDepth.Enabled = True
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Re-derives the yoke-related state after a yoke toggle. bEnabled is true when either yoke is
    ''' on, and seam button 5 follows the front yoke alone. Yoke style button 4 starts disabled and
    ''' is reopened only for a front yoke on seam 1 or on "Dolman". Darts, closures and necklines
    ''' are then handed to their own enablers unless the matching gbSet flag is raised.
    ''' </summary>
    Friend Sub EnableFrontYokes()

        Dim bEnabled As Boolean = False
        Dim UStyle As String

        Try


            If udtStyle.FYoke Or udtStyle.BYoke Then
                bEnabled = True
            End If

            ' With any yoke on, dress types 3 and 5 lose length option 3, and a length of 3 falls
            ' back to 1 "Waist Length". With no yoke, the style-based length rules take over
            ' again.
            If udtStyle.FYoke Or udtStyle.BYoke Then
                Select Case giGarmentType
                    Case 3, 5
                        ULengthBtns(3).Enabled = False
                        If udtStyle.ULength = 3 Then
                            udtStyle.ULength = 1
                            udtStyleText.ULength = "Waist Length"
                            ULengthBtns(udtStyle.ULength).Checked = True
                        End If
                End Select
            Else
                If giGarmentType = 3 Or giGarmentType = 5 Then EnableDressWaistLengthsByStyle()
            End If

            If udtStyle.FYoke Then
                EnableFrontDarts(False)
            Else
                EnableFrontDarts(True)
            End If

            YokeStyleBtns(1).Enabled = bEnabled
            YokeStyleBtns(2).Enabled = bEnabled
            YokeStyleBtns(3).Enabled = bEnabled
            YokeStyleBtns(4).Enabled = False

            YokeSeamBtns(3).Enabled = bEnabled
            YokeSeamBtns(2).Enabled = bEnabled
            YokeSeamBtns(1).Enabled = bEnabled
            YokeSeamBtns(4).Enabled = bEnabled
            YokeSeamBtns(5).Enabled = udtStyle.FYoke

            ' Seam 5 needs a front yoke, so losing the front yoke moves the seam to 1 "Armscye".
            ' This write has no gbLoadStyle test.
            If udtStyle.FYoke = False And udtStyle.YokeSeam = 5 Then
                udtStyle.YokeSeam = 1
                udtStyleText.YokeSeam = "Armscye"
                YokeSeamBtns(udtStyle.YokeSeam).Checked = True
            End If

            cmbYokeGathers.Enabled = bEnabled

            ' Seam 1 never allows a front yoke depth; other seams allow it whenever any yoke is
            ' on.
            If udtStyle.YokeSeam = 1 Then
                cmbFYokeDepth.Enabled = False
            Else
                cmbFYokeDepth.Enabled = bEnabled
            End If

            'Mimic settings done by ClickYokeStyle for when Yoke Depth = 0
            If udtStyle.FYoke Then
                ' With a front yoke, seam 1 reopens yoke style 4, and seam 3 sets the front torso
                ' dart count to 0. Seam 3 and every other seam also revert style 4 to 1
                ' "Straight".
                Select Case udtStyle.YokeSeam
                    Case 1
                        YokeStyleBtns(4).Enabled = True
                        cmbFYokeDepth.Enabled = False
                    Case 3
                        udtStyle.NumFTorsoDarts = 0
                        FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
                        If udtStyle.YokeStyle = 4 Then
                            udtStyle.YokeStyle = 1
                            udtStyleText.YokeStyle = "Straight"
                            YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                        End If
                    Case Else
                        If udtStyle.YokeStyle = 4 Then
                            udtStyle.YokeStyle = 1
                            udtStyleText.YokeStyle = "Straight"
                            YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                        End If
                End Select

            End If
            'End of Yoke Depth = 0 Mimic settings

            If udtStyle.YokeStyle <> 4 Then
                ' Front closures are re-derived from the style only when the yoke style is not 4
                ' and gbSetFrontClosure is clear.
                If Not gbSetFrontClosure Then EnableFrontClosuresByStyle()
            End If

            'Enable Necklines based on the Dress Style
            UStyle = udtStyleText.UStyle

            ' "Sundress" and "Dolman" pin the seam to 3 "Chest" and lock every seam button. A
            ' sundress with a front yoke loses its front necklines entirely. A dolman with a front
            ' yoke reopens yoke style 4 and uses the yoke neckline set.
            If UStyle = "Sundress" Then
                YokeSeamBtns(3).Enabled = False
                YokeSeamBtns(2).Enabled = False
                YokeSeamBtns(1).Enabled = False
                YokeSeamBtns(4).Enabled = False
                YokeSeamBtns(5).Enabled = False
                YokeStyleBtns(4).Enabled = False
                udtStyle.YokeSeam = 3
                udtStyleText.YokeSeam = "Chest"
                YokeSeamBtns(udtStyle.YokeSeam).Checked = True
                If udtStyle.FYoke = True Then
                    EnableFrontNecklines(False)
                    ResetFrontNecklineOption()
                Else
                    If Not gbSetFrontNeck Then EnableFrontNecklinesByStyle()
                End If

            ElseIf UStyle = "Dolman" Then
                YokeSeamBtns(3).Enabled = False
                YokeSeamBtns(2).Enabled = False
                YokeSeamBtns(1).Enabled = False
                YokeSeamBtns(4).Enabled = False
                YokeSeamBtns(5).Enabled = False
                udtStyle.YokeSeam = 3
                udtStyleText.YokeSeam = "Chest"
                YokeSeamBtns(udtStyle.YokeSeam).Checked = True
                If udtStyle.FYoke = True Then
                    YokeStyleBtns(4).Enabled = True
                    EnableNecklinesForYokes()
                Else
                    If Not gbSetFrontNeck Then EnableFrontNecklinesByStyle()
                End If
            Else
                ' Every other style reopens seams 1 to 4 when any yoke is on, and seam 5 only with
                ' a front yoke. Necklines come from the yoke set for a front yoke; otherwise they
                ' come from the style, unless gbSetFrontNeck is raised.
                If udtStyle.FYoke = True Or udtStyle.BYoke = True Then
                    bEnabled = True
                End If
                YokeSeamBtns(3).Enabled = bEnabled
                YokeSeamBtns(2).Enabled = bEnabled
                YokeSeamBtns(1).Enabled = bEnabled
                YokeSeamBtns(4).Enabled = bEnabled
                YokeSeamBtns(5).Enabled = udtStyle.FYoke

                If udtStyle.FYoke Then
                    EnableNecklinesForYokes()
                Else
                    If Not gbSetFrontNeck Then EnableFrontNecklinesByStyle()
                End If
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back-yoke counterpart of EnableFrontYokes. Back darts follow the back yoke, and the yoke
    ''' style buttons and gathers follow either yoke. The back closure and back neckline choices are
    ''' trimmed to what a back yoke allows.
    ''' </summary>
    Friend Sub EnableBackYokes()

        Dim bEnabled As Boolean = False

        Try

            If udtStyle.FYoke Or udtStyle.BYoke Then
                bEnabled = True
            End If

            If udtStyle.BYoke Then
                EnableBackDarts(False)
            Else
                EnableBackDarts(True)
            End If

            YokeStyleBtns(1).Enabled = bEnabled
            YokeStyleBtns(2).Enabled = bEnabled
            YokeStyleBtns(3).Enabled = bEnabled
            YokeStyleBtns(4).Enabled = False
            cmbYokeGathers.Enabled = bEnabled

            'Mimic settings done by ClickYokeStyle and ClickYokeSeam
            If udtStyle.BYoke Then
                ' With a back yoke, seam 1 leaves style 4 available only if a front yoke is also
                ' on. Seam 3 also sets the back torso dart count to 0. Every other seam removes
                ' style 4 and reverts it to 1 "Straight".
                Select Case udtStyle.YokeSeam
                    Case 1
                        YokeStyleBtns(4).Enabled = udtStyle.FYoke
                    Case 3
                        'Yoke Style Mimic ClickYokeSeam
                        YokeStyleBtns(4).Enabled = False
                        If udtStyle.YokeStyle = 4 Then
                            udtStyle.YokeStyle = 1
                            udtStyleText.YokeStyle = "Straight"
                            YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                        End If
                        'Back Torso Darts Mimic ClickYokeSeam
                        udtStyle.NumBTorsoDarts = 0
                        BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True
                    Case Else
                        'Yoke Style Mimic ClickYokeSeam
                        YokeStyleBtns(4).Enabled = False
                        If udtStyle.YokeStyle = 4 Then
                            udtStyle.YokeStyle = 1
                            udtStyleText.YokeStyle = "Straight"
                            YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                        End If
                End Select
            End If

            ' "Dolman" locks seam buttons 1 to 4; seam button 5 is not touched here.
            Select Case udtStyleText.UStyle
                Case "Dolman"
                    YokeSeamBtns(3).Enabled = False
                    YokeSeamBtns(2).Enabled = False
                    YokeSeamBtns(1).Enabled = False
                    YokeSeamBtns(4).Enabled = False
                Case Else
                    YokeSeamBtns(3).Enabled = bEnabled
                    YokeSeamBtns(2).Enabled = bEnabled
                    YokeSeamBtns(1).Enabled = bEnabled
                    YokeSeamBtns(4).Enabled = bEnabled
            End Select

            ' Closures are re-derived first and then trimmed: back closure 4 is unavailable with a
            ' back yoke, and a selected closure 4 is reset outside a load. Running the trim after
            ' EnableBackClosuresByStyle makes the trim's state for button 4 the final one.
            If Not gbSetBackClosure Then EnableBackClosuresByStyle()
            BClosureBtns(4).Enabled = Not udtStyle.BYoke
            If udtStyle.BYoke And udtStyle.BClosure = 4 And Not gbLoadStyle Then ResetBackClosureOption()

            If udtStyle.BYoke Then
                If udtStyle.YokeSeam = 1 Then
                    cmbBYokeDepth.Enabled = False
                Else
                    cmbBYokeDepth.Enabled = bEnabled
                End If
                ' A straight back yoke (style 1) removes all back necklines. Other yoke styles use
                ' the style-based necklines minus codes 7 and 14, and reset the neckline if it was
                ' one of those.
                Select Case udtStyle.YokeStyle
                    Case 1
                        EnableBackNecklines(False)
                    Case Else
                        If Not gbSetBackNeck Then EnableBackNecklinesByStyle()
                        BNeckBtns(14).Enabled = False
                        BNeckBtns(7).Enabled = False
                        Select Case udtStyle.BNeckline
                            Case 7, 14
                                ResetBackNecklineOption()
                        End Select
                End Select
            Else
                If Not gbSetBackNeck Then EnableBackNecklinesByStyle()
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Recomputes darts and yoke controls for the current yoke seam. The style-based dart enablers
    ''' and ChangeFrontYokeDepth run first, so the seam-specific settings below prevail for anything
    ''' they both set. Front necklines are re-derived last unless gbSetFrontNeck is raised.
    ''' </summary>
    Friend Sub EnableYokeSeams()

        Try

            If Not gbSetFrontDarts Then EnableFrontDartsByStyle()
            If Not gbSetBackDarts Then EnableBackDartsByStyle()
            ChangeFrontYokeDepth()

            Select Case udtStyle.YokeSeam
                ' Seam 5: depths are editable per yoke, gathers are off, and yoke style 4 is
                ' removed. Front darts are reset for a front yoke, and dress types 3 and 5 are
                ' limited to waist length.
                Case Is = 5
                    'Yoke Depths open to change
                    cmbFYokeDepth.Enabled = udtStyle.FYoke
                    cmbBYokeDepth.Enabled = udtStyle.BYoke
                    'Turn off Yoke Gathers
                    cmbYokeGathers.Enabled = False
                    'Yoke Style open to change
                    YokeStyleBtns(1).Enabled = True
                    YokeStyleBtns(2).Enabled = True
                    YokeStyleBtns(3).Enabled = True
                    YokeStyleBtns(4).Enabled = False
                    If udtStyle.FYoke Then ResetFrontDartOption()
                    If udtStyle.YokeStyle = 4 Then
                        udtStyle.YokeStyle = 1
                        udtStyleText.YokeStyle = "Straight"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If

                    'Set Yoke Depth = Cf / 2
                    udtSetting.FYokeDepth = udtMeas.Cf / 2
                    ' The stored depth is half the Cf measurement, and the combo shows it
                    ' multiplied by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits places.
                    ' Example: Cf 15 gives 7.5; with dUnits 1 and RoundUnits 2 the text is "7.5",
                    ' and with dUnits 2.54 it is "19.05".
                    cmbFYokeDepth.Text = Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.YokeGathers = 0
                    cmbYokeGathers.Text = CStr(0)
                    'Turns on Shoulder Dart Position
                    cmbShoulderDartPos.Enabled = True
                    ' Types 3 and 5 lose the midriff styles and length options 2 and 3, and a
                    ' length of 2 or 3 drops to 1 "Waist Length". This length write has no
                    ' gbLoadStyle test, although EnableMidriffStyles guards its own reset.
                    Select Case giGarmentType
                        Case 3, 5
                            EnableMidriffStyles(False)
                            ULengthBtns(3).Enabled = False
                            ULengthBtns(2).Enabled = False
                            Select Case udtStyle.ULength
                                Case 2, 3
                                    udtStyle.ULength = 1
                                    udtStyleText.ULength = "Waist Length"
                                    ULengthBtns(udtStyle.ULength).Checked = True
                            End Select
                    End Select
                ' Seam 4 locks the depths, the gathers and every yoke style button, and forces
                ' yoke style 1.
                Case Is = 4
                    'Yoke Depths closed to change
                    cmbFYokeDepth.Enabled = False
                    cmbBYokeDepth.Enabled = False
                    'Turn off Yoke Gathers
                    cmbYokeGathers.Enabled = False
                    'Yoke Style closed to change
                    YokeStyleBtns(1).Enabled = False
                    YokeStyleBtns(3).Enabled = False
                    YokeStyleBtns(2).Enabled = False
                    YokeStyleBtns(4).Enabled = False
                    udtStyle.YokeStyle = 1
                    udtStyleText.YokeStyle = "Straight"
                    YokeStyleBtns(udtStyle.YokeStyle).Checked = True

                ' Seam 1 opens all four yoke styles and closes both depths. Gathers are offered
                ' only when the front dart code is 0.
                Case Is = 1
                    'Yoke Style open to change
                    YokeStyleBtns(1).Enabled = True
                    YokeStyleBtns(3).Enabled = True
                    YokeStyleBtns(2).Enabled = True
                    YokeStyleBtns(4).Enabled = True
                    'Yoke Depths closed to change
                    cmbFYokeDepth.Enabled = False
                    cmbBYokeDepth.Enabled = False
                    If udtStyle.FDarts = 0 Then
                        cmbYokeGathers.Enabled = True
                    Else
                        cmbYokeGathers.Enabled = False
                    End If

                ' Seam 3 opens yoke styles 1 to 3, the depths per yoke and the gathers. It
                ' switches off torso darts on each yoked side and limits dress types 3 and 5 the
                ' same way seam 5 does.
                Case Is = 3
                    'Yoke Style open to change
                    YokeStyleBtns(1).Enabled = True
                    YokeStyleBtns(3).Enabled = True
                    YokeStyleBtns(2).Enabled = True
                    YokeStyleBtns(4).Enabled = False
                    'Yoke Depth open to change
                    cmbFYokeDepth.Enabled = udtStyle.FYoke
                    cmbBYokeDepth.Enabled = udtStyle.BYoke
                    cmbYokeGathers.Enabled = True

                    If udtStyle.YokeStyle = 4 Then
                        udtStyle.YokeStyle = 1
                        udtStyleText.YokeStyle = "Straight"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If
                    ' The front and back depths are kept within 3 to 5: a value below 3 or above 5
                    ' is replaced by 3. Example: 2.5 becomes 3, 4 stays 4, and 6 becomes 3. The
                    ' combos are then refreshed in display units.
                    If udtSetting.FYokeDepth < 3 Or udtSetting.FYokeDepth > 5 Then udtSetting.FYokeDepth = 3
                    cmbFYokeDepth.Text = Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    If udtSetting.BYokeDepth < 3 Or udtSetting.BYokeDepth > 5 Then udtSetting.BYokeDepth = 3
                    cmbBYokeDepth.Text = Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    If udtStyle.FYoke Then
                        EnableFrontTorsoDarts(False)
                        ResetFrontDartOption()
                    End If
                    ' A back yoke on seam 3 sets the back darts to 0 "No Darts" directly, not
                    ' through ResetBackDartOption.
                    If udtStyle.BYoke Then
                        EnableBackTorsoDarts(False)
                        udtStyle.BDarts = 0
                        udtStyleText.BDarts = "No Darts"
                        UBDartBtns(udtStyle.BDarts).Checked = True
                    End If

                    Select Case giGarmentType
                        Case 3, 5
                            EnableMidriffStyles(False)
                            ULengthBtns(2).Enabled = False
                            ULengthBtns(3).Enabled = False
                            Select Case udtStyle.ULength
                                Case 2, 3
                                    udtStyle.ULength = 1
                                    udtStyleText.ULength = "Waist Length"
                                    ULengthBtns(udtStyle.ULength).Checked = True
                            End Select
                    End Select

                ' Seam 2 drops yoke styles 3 and 4, reverting either to 1 "Straight", and applies
                ' the same 3-to-5 depth rule. It clears the darts on each yoked side without
                ' closing the torso dart buttons.
                Case Is = 2
                    'Yoke Depth open to change
                    cmbFYokeDepth.Enabled = udtStyle.FYoke
                    cmbBYokeDepth.Enabled = udtStyle.BYoke
                    cmbYokeGathers.Enabled = True
                    'Yoke Style open to change
                    YokeStyleBtns(1).Enabled = True
                    YokeStyleBtns(2).Enabled = True
                    YokeStyleBtns(3).Enabled = False
                    YokeStyleBtns(4).Enabled = False
                    If udtStyle.YokeStyle = 3 Or udtStyle.YokeStyle = 4 Then
                        udtStyle.YokeStyle = 1
                        udtStyleText.YokeStyle = "Straight"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If
                    If udtSetting.FYokeDepth < 3 Or udtSetting.FYokeDepth > 5 Then udtSetting.FYokeDepth = 3
                    cmbFYokeDepth.Text = Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    If udtSetting.BYokeDepth < 3 Or udtSetting.BYokeDepth > 5 Then udtSetting.BYokeDepth = 3
                    cmbBYokeDepth.Text = Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    'Enable Darts for Front and Back if Yoked

                    If udtStyle.FYoke Then ResetFrontDartOption()
                    If udtStyle.BYoke Then
                        udtStyle.BDarts = 0
                        udtStyleText.BDarts = "No Darts"
                        UBDartBtns(udtStyle.BDarts).Checked = True
                    End If
            End Select

            If Not gbSetFrontNeck Then EnableFrontNecklinesByStyle()

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Friend Sub EnableYokeSeamStyles()

        ' Yoke styles 2 and 3 reset the dart choice on each side that has a yoke; styles 1 and 4
        ' change nothing.
        Select Case udtStyle.YokeStyle
            Case 2, 3
                If udtStyle.FYoke Then ResetFrontDartOption()
                If udtStyle.BYoke Then ResetBackDartOption()
        End Select

    End Sub

    Friend Sub EnablePleatSettings()

        ' cmbKickPleat follows the FKickPleat and BKickPleat flags. Both tests set cmbPleatWidth
        ' and the second runs last, so cmbPleatWidth ends enabled only when CbBoxPleat, CFBoxPleat
        ' or SsBoxPleat is set.
        If udtStyle.FKickPleat Or udtStyle.BKickPleat Then
            cmbKickPleat.Enabled = True
            cmbPleatWidth.Enabled = True
        Else
            cmbKickPleat.Enabled = False
            cmbPleatWidth.Enabled = False
        End If

        If udtStyle.CbBoxPleat Or udtStyle.CFBoxPleat Or udtStyle.SsBoxPleat Then
            cmbPleatWidth.Enabled = True

        Else
            cmbPleatWidth.Enabled = False
        End If

    End Sub

    'Existing style with new name... just use Midriff
    Friend Sub EnableMidriffStyles(ByVal bEnabled As Boolean)

        ' Toggles midriff buttons 1 to 4 and resets the midriff to 1 "Straight" when disabling
        ' outside a load. EnableYokeSeams calls it to close midriffs for dress types on seams 3
        ' and 5.
        MidriffBtns(1).Enabled = bEnabled
        MidriffBtns(2).Enabled = bEnabled
        MidriffBtns(3).Enabled = bEnabled
        MidriffBtns(4).Enabled = bEnabled
        If Not bEnabled And Not gbLoadStyle Then
            udtStyle.MidriffStyle = 1
            udtStyleText.MidriffStyle = "Straight"
            MidriffBtns(udtStyle.MidriffStyle).Checked = True
        End If

    End Sub

    Friend Sub EnableLeotardLegStyle(ByVal bEnabled As Boolean)

        ' Toggles leg cut buttons 1 to 6. "Skirted Leotard" keeps buttons 5 and 6 off even when
        ' enabling. Disabling outside a load returns the leg style to 1 "Hip Cut".
        LeotardLegCutBtns(1).Enabled = bEnabled
        LeotardLegCutBtns(2).Enabled = bEnabled
        LeotardLegCutBtns(3).Enabled = bEnabled
        LeotardLegCutBtns(4).Enabled = bEnabled
        LeotardLegCutBtns(5).Enabled = bEnabled
        LeotardLegCutBtns(6).Enabled = bEnabled

        If udtStyleText.UStyle = "Skirted Leotard" Then
            LeotardLegCutBtns(5).Enabled = False
            LeotardLegCutBtns(6).Enabled = False
        End If

        If Not bEnabled And Not gbLoadStyle Then
            udtStyle.LeotardLegStyle = 1
            udtStyleText.LeotardLegStyle = "Hip Cut"
            LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
        End If

    End Sub

    Friend Sub EnableArmShape(ByVal bEnabled As Boolean)

        ' Toggles the front and back armhole reset buttons and spin editors. Disabling outside a
        ' load restores the default armhole shape through ResetArmShape.
        btnFArmReset.Enabled = bEnabled
        btnBArmReset.Enabled = bEnabled
        seFArmLeftRight.Enabled = bEnabled
        seBArmLeftRight.Enabled = bEnabled
        seFArmUpDown.Enabled = bEnabled
        seBArmUpDown.Enabled = bEnabled
        If Not bEnabled And Not gbLoadStyle Then
            ResetArmShape()
        End If
    End Sub

    Friend Sub EnableCrotchShape(ByVal bEnabled As Boolean)

        ' Crotch counterpart of EnableArmShape, restoring the defaults through ResetCrotchShape.
        btnFPantReset.Enabled = bEnabled
        btnBPantReset.Enabled = bEnabled
        seFPantLeftRight.Enabled = bEnabled
        seBPantLeftRight.Enabled = bEnabled
        seFPantUpDown.Enabled = bEnabled
        seBPantUpDown.Enabled = bEnabled
        If Not bEnabled And Not gbLoadStyle Then
            ResetCrotchShape()
        End If

    End Sub

    Friend Sub EnableNeckShape()

        Dim bEnabled As Boolean = False
        ' Custom neck shaping is offered only for front neckline codes 2, 5, 6, 16, 17, 19, 28 and
        ' 35. Any other code closes the front and back neck editors and, outside a load, restores
        ' their defaults. Example: FNeckline 5 enables them; 7 disables them.
        Select Case udtStyle.FNeckline
            Case 2, 5, 6, 16, 17, 19, 28, 35
                bEnabled = True
        End Select

        btnFNeckReset.Enabled = bEnabled
        btnBNeckReset.Enabled = bEnabled
        seFNeckLeftRight.Enabled = bEnabled
        seBNeckLeftRight.Enabled = bEnabled
        seFNeckUpDown.Enabled = bEnabled
        seBNeckUpDown.Enabled = bEnabled

        'Original Neck Height and Width Settings for Previous Versions
        If Not bEnabled And Not gbLoadStyle Then
            ResetNeckShape()
        End If
    End Sub


    Friend Sub ResetNeckShape()

        ' Copies the default front and back neck height and width from udtDefault into udtSetting
        ' and shows the same values in the spin editors, so the stored and displayed values match.
        ' This method checks gbLoadStyle itself, so calling it during a load changes nothing.
        If gbLoadStyle = False Then

            'Front Neck
            udtSetting.FNeckHeight = udtDefault.FNeckHeight
            udtSetting.FNeckWidth = udtDefault.FNeckWidth
            seFNeckUpDown.Text = udtDefault.FNeckHeight.ToString
            seFNeckLeftRight.Text = udtDefault.FNeckWidth.ToString

            'Back Neck
            udtSetting.BNeckHeight = udtDefault.BNeckHeight
            udtSetting.BNeckWidth = udtDefault.BNeckWidth
            seBNeckUpDown.Text = udtDefault.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtDefault.BNeckWidth.ToString

        End If
    End Sub

    Friend Sub ResetArmShape()

        ' Same default restore for the front and back chest level and width, followed by clearing
        ' gbArmholeFlag; nothing happens during a load.
        If gbLoadStyle = False Then

            'Front Armhole
            udtSetting.FChestLevel = udtDefault.FChestLevel
            udtSetting.FChestWidth = udtDefault.FChestWidth
            seFArmUpDown.Text = udtDefault.FChestLevel.ToString
            seFArmLeftRight.Text = udtDefault.FChestWidth.ToString

            'Back Armhole
            udtSetting.BChestLevel = udtDefault.BChestLevel
            udtSetting.BChestWidth = udtDefault.BChestWidth
            seBArmUpDown.Text = udtDefault.BChestLevel.ToString
            seBArmLeftRight.Text = udtDefault.BChestWidth.ToString

            gbArmholeFlag = False
        End If
    End Sub

    Friend Sub ResetCrotchShape()

        ' Same default restore for the front and back crotch height and width, followed by
        ' clearing gbCrotchToolFlag; nothing happens during a load.
        If gbLoadStyle = False Then

            'Front Crotch
            udtSetting.FCrotchHeight = udtDefault.FCrotchHeight
            udtSetting.FCrotchWidth = udtDefault.FCrotchWidth
            seFPantUpDown.Text = udtDefault.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtDefault.FCrotchWidth.ToString

            'Back Crotch
            udtSetting.BCrotchHeight = udtDefault.BCrotchHeight
            udtSetting.BCrotchWidth = udtDefault.BCrotchWidth
            seBPantUpDown.Text = udtDefault.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtDefault.BCrotchWidth.ToString

            gbCrotchToolFlag = False
        End If

    End Sub

End Module
