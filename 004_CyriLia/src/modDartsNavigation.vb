Imports CyriLia.modErrorCodes
Imports CyriLia.modControlArrays
Imports CyriLia.modGlobals
Imports CyriLia.modResetComponentOptions
Imports CyriLia.modNecklineNavigation
Imports CyriLia.AllFormSettings

''' <summary>
''' Sets the front Darts tab controls from udtStyle.FDarts and udtStyle.BDarts. It also resets
''' neckline and leotard leg choices that the darts no longer allow.
''' </summary>
Module modDartsNavigation
    'The SetFrontDartStyles procedure calls the EnableFrontDarts procedure if one of the styles
    'Since Version 3.1.6.0 separated by shoulder darting method
    'that can have front darts is selected from the style list box. The EnableFrontDarts procedure
    'sets the Darts tab arrays according to the physical limitations of the style and body shape ease.
    'Modified for the Coverup
    Friend Sub SetFrontDartStyles()
        ' gbSetFrontDarts stays True while this runs. SetBackDartStyles reads it and skips its own
        ' call to EnableFrontDartsByStyle, so the two procedures do not call into each other.
        Try
            '************************************************************************************************
            '
            'Description:  This procedure enables or disables styles that can have front darts.
            '
            'Parameters: gl1ComponentSelected
            '            top part of record UDTPattern
            '
            'Created:    01/05/95
            'Revised:    11/08/97 for Version 3.
            '            02/15/98 for version 3.1.6.0
            '            10/23/02 to replace arrange components
            '            05/11/07 for Coverup
            '            03/03/08 to change item name in list portion - udtStyleText.UStyle
            '************************************************************************************************

            gbSetFrontDarts = True

            'Enable or disable the set front neck procedures and front closure's procedures if the Front Neck and
            '/or Closure routines found in the Arrange Components procedure are not called.
            If Not (gbSetFrontNeck) Then
                ' The dart cases below run after the style-based neckline setup, so their button
                ' changes are the ones left standing.
                Call EnableFrontNecklinesByStyle()
            End If

            ' Skipped when SetBackDartStyles is already running, because that procedure set
            ' gbSetBackDarts.
            If Not (gbSetBackDarts) Then Call EnableBackDartsByStyle()

            If udtStyle.BDarts <> UDARTG Then
                Call EnableHemShape(True)
            End If

            Select Case udtStyleText.UStyle
                Case "One Shoulder", "Spaghetti Strap"
                Case Else
                    ' One Shoulder and Spaghetti Strap never reach the closure setup from here.
                    If Not (gbSetFrontClosure) Then Call EnableClosuresByStyle()
            End Select

            '*****  Enables the CBExtension Combo Box  *****
            '**** Modified for the Coverup ******
            cmbCfExtension.Enabled = True
            cmbDartOverride.Enabled = True

            cmbHipEase.Enabled = True

            cmbFUDartLength.Enabled = True
            cmbFLDartLength.Enabled = True
            cmbShoulderDartPos.Enabled = True

            ' Any front dart choice counts as one torso dart. Only the NONE case below sets the
            ' count to zero.
            udtStyle.NumFTorsoDarts = 1

            Select Case udtStyle.FDarts
                Case NONE
                    udtStyle.NumFTorsoDarts = NONE
                    cmbFUDartLength.Enabled = False
                    cmbFLDartLength.Enabled = False
                    cmbShoulderDartPos.Enabled = False
                    cmbDartOverride.Enabled = False

                ' When a neckline button is disabled, a stored neckline of that kind is reset too.
                ' This keeps udtStyle.FNeckline from pointing at a button the user can no longer
                ' pick.
                Case ONE
                    'Disable the square, round, v and u front neckline arrow buttons when darts are called from a
                    'style.  They are enabled when darts are converted from a dart type.
                    'Disable Sweetheart & Boat
                    FNeckBtns(modStructures.udtNecklineType.Sweetheart).Enabled = False
                    FNeckBtns(modStructures.udtNecklineType.Boat).Enabled = False
                    FNeckBtns(modStructures.udtNecklineType.Asymmetrical).Enabled = False
                    FNeckBtns(modStructures.udtNecklineType.Square).Enabled = False

                    Select Case udtStyle.FNeckline
                        Case modStructures.udtNecklineType.Sweetheart,
                            modStructures.udtNecklineType.Boat,
                            modStructures.udtNecklineType.Square,
                            modStructures.udtNecklineType.Asymmetrical
                            Call ResetFrontNecklineOption()
                    End Select

                    ' With one or two darts, flare is enabled only for a Straight hem. With three
                    ' darts it is enabled whatever the hem shape.
                    If udtStyleText.HemShape = "Straight" Then cmbFlare.Enabled = True
                Case TWO

                    If udtStyleText.HemShape = "Straight" Then cmbFlare.Enabled = True

                Case THREE
                    ' All front necklines are disabled first, then the stored choice is reset so
                    ' it cannot keep a disabled neckline.
                    Call EnableFrontNecklines(False)
                    Call ResetFrontNecklineOption()
                    cmbFlare.Enabled = True

            End Select

            If udtStyleText.UStyle = "Leotard" Then
                ' Leg cut buttons 5 and 6 depend on the darts on either side. Front-only or
                ' back-only darts are enough to lock them.
                If udtStyle.FDarts > NONE Or udtStyle.BDarts > NONE Then

                    '*****  Disables the Full Leg, Semi Leg, Short and Crotch Height leg cut options  *****
                    LeotardLegCutBtns(5).Enabled = False
                    LeotardLegCutBtns(6).Enabled = False

                    'Need to reset the leotard leg style to HC if it's High cut of Crotch Height cut:
                    If udtStyleText.LeotardLegStyle = "Little Boy" Or udtStyleText.LeotardLegStyle = "Flounced" Then
                        udtStyle.LeotardLegStyle = modStructures.udtLeotardLegStyleType.HIGHCUTSR
                        udtStyleText.LeotardLegStyle = "Hip Cut"
                        LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
                    End If
                Else

                    LeotardLegCutBtns(5).Enabled = True
                    LeotardLegCutBtns(6).Enabled = True

                End If
            End If

            gbSetFrontDarts = False

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    'The SetBackDartStyles procedure calls the EnableBackDarts procedure if one of the styles
    'that can have back darts is selected from the style list box. The EnableBackDarts procedure
    'sets the Darts tab arrays according to the physical limitations of the style and body shape ease.
    'Modified for the Coverup
    Friend Sub SetBackDartStyles()
        ' Mirrors SetFrontDartStyles for the back. gbSetBackDarts stops EnableBackDartsByStyle
        ' from being called again from SetFrontDartStyles while this runs.
        Try
            '************************************************************************************************
            '
            'Description:  This procedure enables or disables styles that can have back darts.
            '
            'Parameters: gl1ComponentSelected
            '            top part of record UDTPattern
            '
            'Created:    05/01/95
            'Revised:    11/08/97 for Version 3.
            '            02/15/98 for version 3.1.6.0
            '            10/23/02 to replace arrange components
            '            03/03/08 to change item name for list portion - udtStyleText.UStyle
            '           04/06/10 Changed Hip cut to "Hip Cut" per client
            '************************************************************************************************
            gbSetBackDarts = True

            'Enable or disable the back neckline  procedures if the Back Neck routine found in the
            'Arrange Components procedure is not called.
            If Not (gbSetBackNeck) Then Call EnableBackNecklinesByStyle()
            If Not (gbSetFrontDarts) Then Call EnableFrontDartsByStyle()

            'Enable or disable the hem shape arrow buttons
            Select Case udtStyleText.UStyle
                ' These styles have a fixed hem shape, so the hem shape buttons are turned off.
                Case "Bodysuit", "Bike Shirt", "Hoodie", "Leotard", "Panel Shirt", "Scarf Wrap",
                    "Sports Top", "Sweatshirt", "Yoga Top"
                    Call EnableHemShape(False)
                Case Else 'Styles that can have variable hem shape darts act can also straight and should remain enabled
                    Call EnableHemShape(True)
            End Select

            '*****  Enables the CBExtension Combo Box  *****
            '*** Modified for the Coverup ****
            cmbCbExtension.Enabled = True
            cmbBUDartLength.Enabled = True
            cmbBLDartLength.Enabled = True
            cmbBTorsoDartPosition.Enabled = True

            '*****  Enables or disables all back fitting darts procedures  *****
            udtStyle.NumBTorsoDarts = 1
            Select Case udtStyle.BDarts
                Case NONE
                    udtStyle.NumBTorsoDarts = NONE
                    cmbBUDartLength.Enabled = False
                    cmbBLDartLength.Enabled = False
                    cmbBTorsoDartPosition.Enabled = False
                ' Once back darts are placed, Vee is not allowed. A stored Vee falls back to
                ' Scoop.
                Case ONE, TWO
                    'Disable the u and v front neckline arrow buttons when darts are called from a
                    'style.  They are enabled when darts are converted from a dart type.
                    BNeckBtns(modStructures.udtNecklineType.Vee).Enabled = False

                    'Need to reset the back neckline back to Scoop when darts are placed on the garment
                    If udtStyle.BNeckline = modStructures.udtNecklineType.Vee Then
                        udtStyle.BNeckline = modStructures.udtNecklineType.Scoop
                        ' Scoop is shown to the user as "Jewel". The enum and the text must be set
                        ' as a pair.
                        udtStyleText.BNeckline = "Jewel"
                        BNeckBtns(udtStyle.BNeckline).Checked = True
                    End If
                Case THREE
                    Call EnableBackNecklines(False)
                    ' All back necklines are switched off, then Scoop is switched back on. A stored
                    ' back neckline of another kind falls back to Scoop.
                    BNeckBtns(modStructures.udtNecklineType.Scoop).Enabled = True
                    If udtStyle.BNeckline <> modStructures.udtNecklineType.Scoop Then
                        udtStyle.BNeckline = modStructures.udtNecklineType.Scoop
                        udtStyleText.BNeckline = "Jewel"
                        BNeckBtns(udtStyle.BNeckline).Checked = True
                    End If
                    'Enable the hem flare arrows
                    If udtStyleText.HemShape = "Straight" Then cmbFlare.Enabled = True

            End Select

            '*****  Sets the leotard leg cut options  *****
            '*****  Disables or enable the leg cuts when leotards are darted  *****
            If udtStyleText.UStyle = "Leotard" Then
                If udtStyle.FDarts > NONE Or udtStyle.BDarts > NONE Then

                    '*****  Disables the Full Leg, Semi Leg, Short and Crotch Height leg cut options  *****
                    LeotardLegCutBtns(5).Enabled = False
                    LeotardLegCutBtns(6).Enabled = False

                    'Need to reset the leotard leg style to HC if it's High cut of Crotch Height cut:
                    If udtStyleText.LeotardLegStyle = "Little Boy" Or udtStyleText.LeotardLegStyle = "Flounced" Then
                        ' Same leg cut reset as in SetFrontDartStyles, so the result matches
                        ' whichever procedure runs last.
                        LeotardLegCutBtns(modStructures.udtLeotardLegStyleType.HIGHCUTSR).Checked = True
                        udtStyle.LeotardLegStyle = modStructures.udtLeotardLegStyleType.HIGHCUTSR
                        udtStyleText.LeotardLegStyle = "Hip Cut"
                    End If
                Else
                    LeotardLegCutBtns(5).Enabled = True
                    LeotardLegCutBtns(6).Enabled = True
                End If
            End If

            gbSetBackDarts = False

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    '*****  Determines which front darting procedure to call  *****
    Friend Sub EnableFrontDartsByStyle()
        Try

            '*****  Colorist uses this sub  *****
            '*****  Determines which front darting procedure to call  *****
            '*****  Created      05/26/95
            '*****  Modified     08/22/95
            '*****                02/07/98 for version 3.1.6.0
            '*****                03/03/08 to change item name for list portion - udtStyleText.UStyle
            '*****                04/14/11 - BWC 129 - Yoke dart
            '*****                09/05/12 - BWC 132
            '*****                01/11/18 - Disables System Dart A from Tank, Warm Up, Bike etc.
            '*****                02/18/20 - BWC 197 add Dolman
            '*****                02/02/24 - 164 - delete UDO Screen Flip

            Select Case udtStyleText.UStyle
                ' Pattern for each restricted style: disable every front dart button, enable the
                ' allowed ones, then reset FDarts if it is not an allowed value.
                Case "Bodysuit", "Classic", "Leotard"
                    Select Case udtStyleText.BodiceStyle
                        ' Halter and Spaghetti Strap allow buttons A and C. A stored FDarts of
                        ' NONE or TWO is kept, and any other value is reset.
                        Case "Halter", "Spaghetti Strap"
                            Call EnableFrontDarts(False)
                            UFDartBtns(UDARTA).Enabled = True
                            UFDartBtns(UDARTC).Enabled = True
                            cmbShoulderDartPos.Enabled = False
                            'Reset the front darts to the lateral neck dart (dart type 0 or UDARTA) when darts are called from a style.
                            Select Case udtStyle.FDarts
                                Case NONE, TWO
                                Case Else
                                    Call ResetFrontDartOption()
                            End Select
                        ' Bandeau allows buttons A and B. A stored FDarts of NONE or ONE is kept,
                        ' and any other value is reset.
                        Case "Bandeau"
                            Call EnableFrontDarts(False)
                            UFDartBtns(UDARTA).Enabled = True
                            UFDartBtns(UDARTB).Enabled = True

                            Select Case udtStyle.FDarts
                                Case NONE, ONE 'Keep only dart A and B
                                Case Else
                                    Call ResetFrontDartOption()
                            End Select
                        Case "One Shoulder", "Raglan"
                            Call EnableFrontDarts(False)
                            ' One Shoulder and Raglan allow no front dart buttons, so the stored
                            ' choice is always reset.
                            Call ResetFrontDartOption()
                            cmbShoulderDartPos.Enabled = False
                        Case Else
                            Call EnableFrontDarts(True)
                    End Select

                    ' This must come after the bodice Select, because its Case Else enables every
                    ' dart, G included.
                    If udtStyleText.UStyle = "Bodysuit" Or udtStyleText.UStyle = "Leotard" Then

                        'Disable Dart G for Bodysuits & Leotards
                        'Due to unwanted inconsistent pattern notch & seam allowance logic that produces
                        'unwanted small pattern pieces and seam allowances.
                        UFDartBtns(UDARTG).Enabled = False 'Disables Dart G

                        'Reset if needed
                        If udtStyle.FDarts = modStructures.udtDartsFType.Darts_G_Cross_Bodice_Front Then ResetFrontDartOption()

                    End If

                ' These styles allow no front darts. The choice is always reset, and the dart
                ' override is locked.
                Case "Sweatshirt", "Bike Shirt", "Hoodie", "Tank", "Yoga Top", "Hoodie", "Warm Up", "Panel Shirt"
                    Call EnableFrontDarts(False)
                    'Reset the front darts to  default value ( lateral neck dart UDARTA)when darts are called from a style.
                    ResetFrontDartOption()
                    cmbDartOverride.Enabled = False
                Case "Sports Top"
                    Call EnableFrontDarts(True)
                    ' G is disabled after EnableFrontDarts(True), otherwise the enable would turn
                    ' it back on.
                    UFDartBtns(UDARTG).Enabled = False 'Disables Dart G
                    If udtStyle.FDarts = modStructures.udtDartsFType.Darts_G_Cross_Bodice_Front Then ResetFrontDartOption()
                Case "Dolman"
                    Call EnableFrontDarts(False)
                    UFDartBtns(UDARTA).Enabled = True
                    UFDartBtns(UDARTB).Enabled = True

                    'Reset the front darts to the lateral neck dart (dart type 0 or UDARTA) when darts are called from a style.
                    Select Case udtStyle.FDarts
                        ' Dolman keeps only A or B. Anything else is reset.
                        Case modStructures.udtDartsFType.Darts_A_Shoulder_Neck_Front, modStructures.udtDartsFType.Darts_B_Side_Bust
                        Case Else
                            Call ResetFrontDartOption()
                    End Select
                    cmbDartOverride.Enabled = False
                Case Else
                    Call EnableFrontDarts(True)
                    ' Restricted styles lock the dart override. Bodysuit, Classic and Leotard
                    ' leave it as it was.
                    cmbDartOverride.Enabled = True
            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    '*****  Created     05/26/95
    '*****  Modified     08/22/95
    '                    02/08/98 for version 3.1.6.0
    '                    03/03/08 to change item name for list portion - udtStyleText.UStyle
    '                    04/14/11 - BWC 129 - Yoke dart
    '                    09/05/12 - BWC 132
    '                    02/18/20 - BWC 197 add Dolman
    Friend Sub EnableBackDartsByStyle()
        Try

            '******************************************************************************************
            ' Revision History: Restricts certain darts from being placed from a garment

            '******************************************************************************************
            Select Case udtStyleText.UStyle

                ' Same disable, enable, reset pattern as EnableFrontDartsByStyle. Bodice groupings
                ' differ from the front: Spaghetti Strap goes with Bandeau here (A and B), not
                ' with Halter, and Ballerina is restricted only on the back.
                Case "Bodysuit", "Classic", "Leotard"

                    Select Case udtStyleText.BodiceStyle
                        Case "Halter"
                            Call EnableBackDarts(False)
                            UBDartBtns(UDARTA).Enabled = True
                            UBDartBtns(UDARTC).Enabled = True
                            ' Halter keeps BDarts of NONE or TWO. Any other value is reset.
                            Select Case udtStyle.BDarts
                                Case NONE, TWO
                                Case Else
                                    Call ResetBackDartOption()
                            End Select

                        Case "Bandeau", "Spaghetti Strap"
                            Call EnableBackDarts(False)
                            UBDartBtns(UDARTA).Enabled = True
                            UBDartBtns(UDARTB).Enabled = True

                            ' Bandeau and Spaghetti Strap keep BDarts of NONE or ONE. Any other
                            ' value is reset.
                            Select Case udtStyle.BDarts
                                Case NONE, ONE
                                Case Else
                                    Call ResetBackDartOption()
                            End Select

                        Case "One Shoulder", "Ballerina", "Raglan"
                            Call EnableBackDarts(False)
                            '*****  Need to reset the back darts to NONE when darts are called from a style  *****
                            Call ResetBackDartOption()

                        Case Else
                            Call EnableBackDarts(True)
                    End Select

                Case "Dolman"
                    Call EnableBackDarts(False)
                    UBDartBtns(UDARTA).Enabled = True
                    UBDartBtns(UDARTB).Enabled = True
                    Select Case udtStyle.BDarts
                        ' Dolman keeps only back darts A or B.
                        Case modStructures.udtDartsBType.Darts_A_Shoulder_Neck_Back, modStructures.udtDartsBType.Darts_B_Side_Bust
                        Case Else 'Deleted option 3 due to unwanted notch logic
                            Call ResetBackDartOption()
                    End Select
                Case "Tank", "Sweatshirt", "Panel Shirt", "Bike Shirt", "Warm Up", "Yoga Top", "Hoodie"

                    Call EnableBackDarts(False)
                    '*****  Need to reset the back darts to NONE when darts are called from a style  *****
                    Call ResetBackDartOption()

                Case Else
                    ' Every back dart button, G included, stays available for all other styles.
                    Call EnableBackDarts(True)

            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub
End Module
