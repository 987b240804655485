' Decides which front and back dart options a garment offers, and corrects the current choice,
' from the style name in udtStyleText.UStyle, the bodice length in udtStyle.ULength, the garment
' type and the dart selections. All routines read and write the shared udtStyle and udtStyleText
' records and switch the matching controls on or off. When a chosen dart option is switched off,
' the code either moves the choice to a fixed option itself or calls ResetFrontDartOption. The
' gbLoadStyle flag stops waist pleats from being cleared while a saved style is being loaded.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraBars
Imports DevExpress.Utils.Menu
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraPrinting.Native

Partial Module modDartsNavigation

    ''' <summary>
    ''' Style names are compared exactly, so a spelling or case difference sends a style to the
    ''' final Else. Only the two disabling branches switch cmbBTorsoDartPosition off here; the
    ''' others leave the combo to other code.
    ''' </summary>
    Friend Sub EnableBackTorsoDartsByStyle()
        With udtStyleText
            If udtStyleText.UStyle = "Straight Arm" Or .UStyle = "Yoked Swing" Or .UStyle = "Swing" Or .UStyle = "Tent" Or .UStyle = "Crop Top" Or .UStyle = "Cropped" Or .UStyle = "Casual" Or .UStyle = "Casual Shirt" Or .UStyle = "Tank" Or .UStyle = "Trench Coat" Or .UStyle = "Kimono Robe" Or .UStyle = "Oversized Shirt" Or .UStyle = "Caftan" Or .UStyle = "Bolero Vest" Or .UStyle = "Tie Front" Or .UStyle = "Waistband" Or .UStyle = "Bib Top" Or .UStyle = "Box" Or .UStyle = "Cape" Or .UStyle = "Peasant" Or .UStyle = "Oversized" Or .UStyle = "Panel" Or .UStyle = "Jeans" Or .UStyle = "Belted" Or .UStyle = "Pleated" Or .UStyle = "Bolero" Or .UStyle = "Shrug" Or .UStyle = "Overalls" Or .UStyle = "Coveralls" Or .UStyle = "Hoodie" Or .UStyle = "Asymmetrical" Or .UStyle = "Hooded Wrap" Or .UStyle = "Capelet" Or .UStyle = "Swing Cape" Or .UStyle = "Motorcycle" Or .UStyle = "Layered Cape" Or .UStyle = "Crossover Wrap" Or .UStyle = "Poncho" Or .UStyle = "Deco Cape" Or .UStyle = "Pleated Capelet" Or .UStyle = "Petal Capelet" Or .UStyle = "Wench Cape" Or .UStyle = "Evening Cloak" Or .UStyle = "Chemise" Or .UStyle = "Corset 1" Or .UStyle = "Corset 2" Or .UStyle = "Corset 3" Or .UStyle = "Corset 4" Or .UStyle = "Corset 5" Or .UStyle = "Corset 6" Or .UStyle = "Bustier" Or .UStyle = "Bias Cut Slip" Or .UStyle = "Empire Sundress" Or .UStyle = "Camisole" Or .UStyle = "Empire Peasant" Or .UStyle = "Slant Seam" Then
                EnableBackTorsoDarts(False, 0)
                cmbBTorsoDartPosition.Enabled = False
            ElseIf .UStyle = "Strapless" Then
                EnableBackTorsoDarts(True, 1)
            ElseIf .UStyle = "Blazer" Or .UStyle = "Victorian" Or .UStyle = "Classic Vest" Or .UStyle = "Pinafore Vest" Then
                EnableBackTorsoDarts(False, 1)
                cmbBTorsoDartPosition.Enabled = False
            Else
                '***********************************************************
                'IF YOU MAKE ANY CHANGES IN THE FOLLOWIMG IF STATEMENT BE
                'SURE TO FUNCTIONALIZE IT IN THE MODULE modResetComponentOptions
                If udtStyle.FDarts = 11 Or udtStyle.ULength = 3 Or udtStyle.ULength = 2 Or udtStyle.BDarts = 8 Then
                    ' Front option 11, lengths 2 and 3, and back option 8 disable back torso darts
                    ' but still pass the stored dart count, so the count survives being disabled.
                    EnableBackTorsoDarts(False, udtStyle.NumBTorsoDarts)
                Else
                    EnableBackTorsoDarts(True, udtStyle.NumBTorsoDarts)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Copies the front torso dart count into the front waist dart count, then sets whether waist
    ''' pleats are offered. For garment types 3 and 5 the copy happens only at lengths 0, 3 and 4,
    ''' so at other lengths the waist count keeps its earlier value.
    ''' </summary>
    Friend Sub SetFrontTorsoDarts()
        Select Case giGarmentType
            Case 3, 5
                Select Case udtStyle.ULength
                    Case 0, 3, 4 'crop, short and long
                        udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
                End Select
                If udtStyle.WaistFit = 2 Then
                    If udtStyle.NumFTorsoDarts = 0 Then
                        udtStyle.NumFWaistDarts = 0
                    End If
                    ' The button index is the dart count itself. For example, no torso darts
                    ' forces 0 waist darts and checks FWaistDartBtns(0), so the array must cover
                    ' every possible count.
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                End If
            Case Else
                udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
        End Select
        ' Pleats need at least two torso darts for options 8, 9 and 12 and at least one for the
        ' rest. Option 13 always clears them. For example, option 9 with one torso dart clears
        ' pleats unless a style is loading.
        Select Case udtStyle.FDarts
            Case 13
                udtStyle.FWaistPleats = False
                chkFWaistPleats.Enabled = False
                chkFWaistPleats.Checked = False
            Case 8, 9, 12
                If udtStyle.NumFTorsoDarts > 1 Then
                    chkFWaistPleats.Enabled = True
                Else
                    ' While loading, the saved pleat value and checkbox are left as they are, and
                    ' the checkbox is not enabled either.
                    If gbLoadStyle = False Then
                        udtStyle.FWaistPleats = False
                        chkFWaistPleats.Enabled = False
                        chkFWaistPleats.Checked = False
                    End If
                End If
            Case Else
                If udtStyle.NumFTorsoDarts > 0 Then
                    chkFWaistPleats.Enabled = True
                Else
                    If gbLoadStyle = False Then
                        udtStyle.FWaistPleats = False
                        chkFWaistPleats.Enabled = False
                        chkFWaistPleats.Checked = False
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Mirrors SetFrontTorsoDarts for the back. It also ties the back dart position combo to the
    ''' same dart-count threshold as the pleats checkbox.
    ''' </summary>
    Friend Sub SetBackTorsoDarts()
        Select Case giGarmentType
            Case 3, 5
                Select Case udtStyle.ULength
                    Case 0, 3, 4 'crop, short and long
                        udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts
                End Select
                If udtStyle.WaistFit = 2 Then
                    If udtStyle.NumBTorsoDarts = 0 Then
                        udtStyle.NumBWaistDarts = 0
                    End If
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                End If
            Case Else
                udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts
        End Select

        Select Case udtStyle.BDarts
            Case 5, 6, 7
                If udtStyle.NumBTorsoDarts > 1 Then
                    cmbBTorsoDartPosition.Enabled = True
                    chkBWaistPleats.Enabled = True
                Else
                    ' The position combo is disabled even during loading; only the pleat reset is
                    ' guarded by gbLoadStyle.
                    cmbBTorsoDartPosition.Enabled = False
                    If gbLoadStyle = False Then
                        udtStyle.BWaistPleats = False
                        chkBWaistPleats.Enabled = False
                        chkBWaistPleats.Checked = False
                    End If
                End If
            ' Back option 8 clears pleats even during loading and leaves the position combo in
            ' whatever state it was.
            Case 8
                udtStyle.BWaistPleats = False
                chkBWaistPleats.Enabled = False
                chkBWaistPleats.Checked = False
            Case Else
                If udtStyle.NumBTorsoDarts > 0 Then
                    cmbBTorsoDartPosition.Enabled = True
                    chkBWaistPleats.Enabled = True
                Else
                    cmbBTorsoDartPosition.Enabled = False
                    If gbLoadStyle = False Then
                        udtStyle.BWaistPleats = False
                        chkBWaistPleats.Enabled = False
                        chkBWaistPleats.Checked = False
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Bodice lengths other than 0 to 4 fall through every case and change nothing.
    ''' </summary>
    Friend Sub EnableDressDartsByBodiceLength()
        'SUNDRESS IS A SPECIAL CASE AND HAS THEIR OWN module
        Select Case udtStyle.ULength
            Case 0 'crop
                UFDartBtns(11).Enabled = False
                Select Case udtStyle.FDarts
                    Case 11 'shoulder dart
                        ' The value is assigned before it is used as the button index, so the Side
                        ' button ends up checked.
                        udtStyle.FDarts = 1
                        udtStyleText.FDarts = "Side"
                        UFDartBtns(udtStyle.FDarts).Checked = True
                End Select
            Case 1
                Select Case udtStyleText.UStyle
                    Case "Jumper", "Tie Top" 'chaged Tie Back to Tie Top
                        ' All front dart buttons are switched off first, then only 0 and 3 are
                        ' switched back on. Any other current choice becomes 3, Waist.
                        EnableFrontDarts(False)
                        UFDartBtns(0).Enabled = True
                        UFDartBtns(3).Enabled = True
                        If udtStyle.FDarts = 0 Or udtStyle.FDarts = 3 Then
                            'leave current option selected
                        Else
                            udtStyle.FDarts = 3
                            udtStyleText.FDarts = "Waist"
                            UFDartBtns(udtStyle.FDarts).Checked = True
                        End If
                    Case Else
                        ' For every other style at this length, option 3 is withdrawn and a
                        ' current choice of 3 is reset.
                        UFDartBtns(3).Enabled = False
                        If udtStyle.FDarts = 3 Then
                            ResetFrontDartOption()
                        End If
                End Select
                ' This runs after the style branch, so option 16 is withdrawn at length 1 whatever
                ' the style.
                UFDartBtns(16).Enabled = False
                If udtStyle.FDarts = 16 Then
                    ResetFrontDartOption()
                End If
            Case 2, 3
                Select Case udtStyleText.UStyle
                    ' At lengths 2 and 3, option 0 is offered only to these styles.
                    Case "Dolman", "Kimono", "Jumper", "Tie Top", "Sundress", "Yoked"
                        UFDartBtns(0).Enabled = True
                    Case Else
                        UFDartBtns(0).Enabled = False
                End Select
                UFDartBtns(16).Enabled = False
                ' Options 16, 2 and 10 are never offered at these lengths. A current choice of
                ' 2, 10 or 16, or of 0 while 0 is disabled, goes to ResetFrontDartOption.
                UFDartBtns(2).Enabled = False
                UFDartBtns(10).Enabled = False
                Select Case udtStyle.FDarts
                    Case 0
                        If Not UFDartBtns(0).Enabled Then
                            ResetFrontDartOption()
                        End If
                    Case 2, 10, 16
                        ResetFrontDartOption()
                End Select
            Case 4 'long
                Select Case udtStyleText.UStyle
                    Case "Asian", "Off Shoulder", "Criss Cross", "Strapless", "One Shoulder", "Jumper", "Tie Top" 'changed Tie Back to Tie Top
                        ' For these styles at long length, option 16 is withdrawn and a current
                        ' choice of 16 is reset. All other styles get it enabled.
                        UFDartBtns(16).Enabled = False
                        If udtStyle.FDarts = 16 Then
                            ResetFrontDartOption()
                        End If
                    Case Else
                        UFDartBtns(16).Enabled = True
                End Select
                ' A Raglan style at long length keeps only option 1. Any other choice is reset
                ' even if its button is still enabled.
                If udtStyleText.UStyle = "Raglan" And udtStyle.FDarts <> 1 Then
                    ResetFrontDartOption()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' The jumpsuit counterpart of EnableDressDartsByBodiceLength. It handles only lengths 0, 2 and
    ''' 3, so lengths 1 and 4 leave the buttons untouched.
    ''' </summary>
    Friend Sub EnableJumpsuitDartsByBodiceLength()
        Select Case udtStyle.ULength
            Case 0
                UFDartBtns(11).Enabled = False
                Select Case udtStyle.FDarts
                    Case 11
                        udtStyle.FDarts = 1
                        udtStyleText.FDarts = "Side"
                        UFDartBtns(udtStyle.FDarts).Checked = True
                End Select
            Case 2, 3
                ' Options 0, 2 and 3 are disabled, and a current choice of one of them is reset
                ' before the style exceptions run. For example, Kimono with choice 0 at length 2
                ' is reset, and only then is button 0 switched back on.
                UFDartBtns(0).Enabled = False
                UFDartBtns(2).Enabled = False
                UFDartBtns(3).Enabled = False
                Select Case udtStyle.FDarts
                    Case 0, 2, 3
                        ResetFrontDartOption()
                End Select

                Select Case udtStyleText.UStyle
                    Case "Sundress"
                        ' This branch only disables button 11; it does not move a current choice
                        ' of 11.
                        UFDartBtns(11).Enabled = False 'can't have open armhole
                    Case "Kimono", "Dolman"
                        UFDartBtns(0).Enabled = True
                    Case "Halter"
                        UFDartBtns(3).Enabled = True
                End Select
        End Select

    End Sub

End Module
