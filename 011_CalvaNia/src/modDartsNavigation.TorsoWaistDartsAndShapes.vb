' Sets which dart, waist pleat, dart length and dart shape controls on the style form can be used,
' so that only combinations that suit the current garment stay selectable. Each routine first
' applies the caller's enabled flag to a group of controls. It then overrides single controls from
' fields of udtStyle and udtStyleText, and writes the resulting choice back into udtStyle. The
' global gbLoadStyle flag stops most resets and writes, so a style being loaded keeps its saved
' values. Errors are passed to GeneralError or GeneralErrorNoDialog instead of being raised to the
' caller.
Imports System.Reflection

Partial Module modDartsNavigation

#Region "ENABLE/DISABLE NAVIGATION FUNCTIONS"

    ''' <summary>
    ''' iSelected is the index of the back torso dart button to check, and the rule blocks below
    ''' overwrite it in turn, so the last rule that matches wins. Example: with ULength 2 and BDarts
    ''' 8, the length rule sets 1 and the back dart rule then sets 2. If no rule matches, the
    ''' caller's value is used as it stands.
    ''' </summary>
    Friend Sub EnableBackTorsoDarts(bEnabled As Boolean, iSelected As Integer)
        Try

            'first, check for unattainable styles and reset them if necessary

            BTorsoDartBtns(0).Enabled() = bEnabled
            BTorsoDartBtns(1).Enabled() = bEnabled
            BTorsoDartBtns(2).Enabled() = bEnabled
            BTorsoDartBtns(3).Enabled() = bEnabled
            BTorsoDartBtns(4).Enabled() = bEnabled
            chkBWaistPleats.Enabled() = bEnabled

            ' Pleats are cleared in both the stored style and the checkbox only during interactive
            ' editing, so a loaded style keeps its saved pleat setting.
            If bEnabled = False And gbLoadStyle = False Then
                'if disabled, reset buttons and dart values
                udtStyle.BWaistPleats = False
                chkBWaistPleats.Checked = False
            End If

            ' Lengths 3 and 2 disable all five buttons whatever bEnabled says. Only length 2
            ' forces one dart; for length 3 the caller's selection carries on unless a later rule
            ' replaces it.
            If gbLoadStyle = False Then
                Select Case udtStyle.ULength
                    Case 3
                        'full back darts
                        'waistband styles for blouses, shirts and coats
                        BTorsoDartBtns(0).Enabled() = False
                        BTorsoDartBtns(1).Enabled() = False
                        BTorsoDartBtns(2).Enabled() = False
                        BTorsoDartBtns(3).Enabled() = False
                        BTorsoDartBtns(4).Enabled() = False

                    Case 2
                        'waistband back darts hip length
                        'waistband styles for skirts and pants
                        BTorsoDartBtns(0).Enabled() = False
                        BTorsoDartBtns(1).Enabled() = False
                        BTorsoDartBtns(2).Enabled() = False
                        BTorsoDartBtns(3).Enabled() = False
                        BTorsoDartBtns(4).Enabled() = False
                        iSelected = 1
                End Select
            End If

            ' These front dart rules run even while loading. Value 10 re-enables buttons 0 and 1
            ' after the length rules may have disabled them.
            Select Case udtStyle.FDarts
                Case 11 'darts sewn closed
                    iSelected = 0

                Case 10 'no fullbust dart
                    BTorsoDartBtns(0).Enabled() = True
                    BTorsoDartBtns(1).Enabled() = True
                    iSelected = 1
            End Select

            ' Turns all buttons off again, even any that the front dart rule turned back on.
            Select Case udtStyle.BDarts
                Case 8 'no back dart
                    BTorsoDartBtns(0).Enabled() = False
                    BTorsoDartBtns(1).Enabled() = False
                    BTorsoDartBtns(2).Enabled() = False
                    BTorsoDartBtns(3).Enabled() = False
                    BTorsoDartBtns(4).Enabled() = False
                    If udtStyle.ULength = 3 Then
                        iSelected = 1
                    Else
                        iSelected = 2
                    End If
            End Select

            ' A belted back limits the choice to buttons 0 and 1, which keep whatever state the
            ' earlier rules gave them.
            If udtStyle.BeltedBack = True Then
                'darts for belted backs
                BTorsoDartBtns(2).Enabled() = False
                BTorsoDartBtns(3).Enabled() = False
                BTorsoDartBtns(4).Enabled() = False
                iSelected = 1
            End If

            ' Strapless is checked last, so its pattern (only buttons 1 and 2 usable) replaces
            ' every earlier enable decision.
            Select Case udtStyleText.UStyle
                Case "Strapless"
                    'backless strapless dresses
                    BTorsoDartBtns(0).Enabled() = False
                    BTorsoDartBtns(1).Enabled() = True
                    BTorsoDartBtns(2).Enabled() = True
                    BTorsoDartBtns(3).Enabled() = False
                    BTorsoDartBtns(4).Enabled() = False
                    iSelected = 1
            End Select

            ' iSelected is used directly as an index into BTorsoDartBtns, so it has to fall within
            ' 0 to 4.
            If gbLoadStyle = False Then
                udtStyle.NumBTorsoDarts = iSelected
                BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked() = True
            End If

            ' The waist dart count follows the torso dart count only for garment types 2, 4 and 7,
            ' and for types 3 and 5 at lengths 0, 3 or 4. Any other combination leaves
            ' NumBWaistDarts as it was. This step also runs while loading.
            Select Case giGarmentType
                Case 2, 4, 7
                    'all one piece dresses and pants and bodysuits and blouses
                    udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts

                Case 3, 5
                    'skirts and tunics
                    Select Case udtStyle.ULength
                        Case 0, 3, 4
                            'waistband styles for skirts
                            udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts

                    End Select
            End Select

            ' Back waist pleats need at least two torso darts. With zero or one dart the pleat
            ' option is cleared and locked, whatever bEnabled says.
            Select Case udtStyle.BDarts
                Case 5, 6, 7, 8
                    Select Case udtStyle.NumBTorsoDarts
                        Case 0, 1
                            udtStyle.BWaistPleats = False
                            chkBWaistPleats.Enabled() = False
                            chkBWaistPleats.Checked() = False
                        Case Else
                            chkBWaistPleats.Enabled() = bEnabled
                    End Select
                    'if darts are length specific and close to the bust,
                    'allow the dart length to be changed
                    cmbBLDartLength.Enabled() = True
                    cmbBUDartLength.Enabled() = True
                ' In every other case the length combos simply follow bEnabled.
                Case Else
                    cmbBLDartLength.Enabled() = bEnabled
                    cmbBUDartLength.Enabled() = bEnabled
                    Select Case udtStyle.NumBTorsoDarts
                        Case 0, 1
                            udtStyle.BWaistPleats = False
                            chkBWaistPleats.Enabled() = False
                            chkBWaistPleats.Checked() = False
                        Case Else
                            chkBWaistPleats.Enabled() = bEnabled
                    End Select
            End Select
        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Each control is checked for Nothing before use, so the routine can run before every button
    ''' or combo has been created. Errors are logged without a dialog.
    ''' </summary>
    Friend Sub EnableUpperFrontWaistDarts(bEnabled As Boolean)
        Try
            If Not FWaistDartBtns(0) Is Nothing Then FWaistDartBtns(0).Enabled() = bEnabled
            If Not FWaistDartBtns(1) Is Nothing Then FWaistDartBtns(1).Enabled() = bEnabled
            If Not FWaistDartBtns(2) Is Nothing Then FWaistDartBtns(2).Enabled() = bEnabled
            If Not FWaistDartBtns(3) Is Nothing Then FWaistDartBtns(3).Enabled() = bEnabled
            If Not FWaistDartBtns(4) Is Nothing Then FWaistDartBtns(4).Enabled() = bEnabled
            If Not cmbFLDartLength Is Nothing Then cmbFLDartLength.Enabled() = bEnabled
            If Not cmbFDartPosition Is Nothing Then cmbFDartPosition.Enabled() = bEnabled

            ' With length 3, disabling also forces one front waist dart and checks its button.
            ' Unlike the torso and shape routines, this happens even while loading a style.
            If bEnabled = False And udtStyle.ULength = 3 Then
                udtStyle.NumFWaistDarts = 1
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
            End If
        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the front waist dart routine for the back buttons, the back length combo and the
    ''' back position combo, including the reset to one dart at length 3.
    ''' </summary>
    Friend Sub EnableUpperBackWaistDarts(bEnabled As Boolean)
        Try
            If Not BWaistDartBtns(0) Is Nothing Then BWaistDartBtns(0).Enabled() = bEnabled
            If Not BWaistDartBtns(1) Is Nothing Then BWaistDartBtns(1).Enabled() = bEnabled
            If Not BWaistDartBtns(2) Is Nothing Then BWaistDartBtns(2).Enabled() = bEnabled
            If Not BWaistDartBtns(3) Is Nothing Then BWaistDartBtns(3).Enabled() = bEnabled
            If Not BWaistDartBtns(4) Is Nothing Then BWaistDartBtns(4).Enabled() = bEnabled
            If Not cmbBLDartLength Is Nothing Then cmbBLDartLength.Enabled() = bEnabled
            If Not cmbBDartPosition Is Nothing Then cmbBDartPosition.Enabled() = bEnabled

            If bEnabled = False And udtStyle.ULength = 3 Then
                udtStyle.NumBWaistDarts = 1
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
            End If
        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Only buttons 0 to 2 are touched, and they are assumed to exist, with no check for Nothing.
    ''' </summary>
    Friend Sub EnableFrontDartShapes(bEnabled As Boolean)
        Try
            FDartStyleBtns(0).Enabled() = bEnabled
            FDartStyleBtns(1).Enabled() = bEnabled
            FDartStyleBtns(2).Enabled() = bEnabled

            ' The checked button, the numeric shape and the shape text are reset together, so that
            ' index 0, value 0 and "Straight" stay in step.
            If bEnabled = False And gbLoadStyle = False Then
                FDartStyleBtns(0).Checked = True
                udtStyle.FDartShape = 0
                udtStyleText.FDartShape = "Straight"
            End If
        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart of the front shape routine, with the same reset of button 0, value 0 and
    ''' "Straight" when disabled outside of loading.
    ''' </summary>
    Friend Sub EnableBackDartShapes(bEnabled As Boolean)
        Try
            BDartStyleBtns(0).Enabled() = bEnabled
            BDartStyleBtns(1).Enabled() = bEnabled
            BDartStyleBtns(2).Enabled() = bEnabled

            If bEnabled = False And gbLoadStyle = False Then
                BDartStyleBtns(0).Checked = True
                udtStyle.BDartShape = 0
                udtStyleText.BDartShape = "Straight"
            End If
        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Chooses the front torso dart call by exact style name. Unnamed styles keep their stored dart
    ''' count, so only this routine's fallback can preserve a user's choice. The routine has no
    ''' error handler of its own.
    ''' </summary>
    Friend Sub EnableFrontTorsoDartsByStyle()
        Select Case udtStyleText.UStyle
            Case "Straight Arm", "Yoked Swing", "Swing", "Tent",
                "Crop Top", "Cropped", "Casual", "Casual Shirt",
                "Tank", "Trench Coat", "Kimono Robe", "Oversized Shirt",
                "Caftan", "Bolero Vest", "Tie Front",
                "Waistband", "Bib Top"
                EnableFrontTorsoDarts(False, 0)
            ' The named style groups pass the same arguments; only the selection differs between
            ' groups (0 for most, 1 for the blazer and vest styles).
            Case "Box", "Cape", "Peasant", "Oversized"
                EnableFrontTorsoDarts(False, 0)
            Case "Panel", "Jeans", "Belted", "Pleated",
                "Bolero", "Shrug", "Overalls", "Coveralls",
                "Hoodie", "Asymmetrical", "Hooded Wrap",
                "Capelet", "Swing Cape", "Motorcycle",
                "Layered Cape", "Crossover Wrap", "Poncho",
                "Deco Cape", "Pleated Capelet", "Petal Capelet",
                "Wench Cape", "Evening Cloak", "Chemise",
                "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6", "Bustier",
                "Bias Cut Slip", "Empire Sundress", "Camisole", "Empire Peasant",
                "Slant Seam"
                EnableFrontTorsoDarts(False, 0)
            ' Strapless is the only named style that leaves the front torso darts enabled, with
            ' one dart selected.
            Case "Strapless"
                EnableFrontTorsoDarts(True, 1)
            Case "Blazer", "Victorian"
                EnableFrontTorsoDarts(False, 1)
            Case "Classic Vest", "Pinafore Vest"
                EnableFrontTorsoDarts(False, 1)
            Case Else
                ' Front dart values 11 or 13, or lengths 2 or 3, lock the front torso darts but
                ' keep the current count. Every other case leaves them editable.
                If udtStyle.FDarts = 11 Or udtStyle.FDarts = 13 Or
                    udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then

                    EnableFrontTorsoDarts(False, udtStyle.NumFTorsoDarts)
                Else
                    EnableFrontTorsoDarts(True, udtStyle.NumFTorsoDarts)
                End If
        End Select

    End Sub

#End Region

End Module
