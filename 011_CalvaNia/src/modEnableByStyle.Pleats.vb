' Keeps the pleat checkboxes on the form in step with the current style record, enabling or
' disabling each pleat option based on closure, neckline, dart, collar, garment type, train, hem,
' length and style-name settings. A single routine applies the rules in a fixed order, reading
' udtStyle, udtStyleText, udtSetting and giGarmentType, which it shares with the rest of the
' module. Each disabling rule also unchecks the box and clears the matching flag in udtStyle, so
' the box and the stored style agree. Later rules override earlier ones, so the order of the
' blocks decides the final state.
Partial Module modEnableByStyle
    ''' <summary>
    ''' Reacts only to the current values of the style fields, so it should run after they are set.
    ''' Enabling a box never checks it or sets its flag, so the user must choose the pleat again.
    ''' </summary>
    Friend Sub EnablePleatsByStyle()

        Try

            'Front Closures with pleats
            Select Case udtStyle.UClosure
                ' Closure values 0 and 5 allow the box pleat but not the kick pleat. A closure not
                ' listed in this Select leaves both boxes as they were, for later rules to adjust.
                Case 0, 5
                    chkCfBoxPleat.Enabled = True
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False

                ' This is the only front closure value that offers the kick pleat, and it clears
                ' the box pleat.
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

            End Select


            'Back Closures with pleats
            Select Case udtStyle.BClosure
                ' The back closure rules mirror the front ones: 0 allows the box pleat and 1
                ' allows the kick pleat.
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


            ' Neckline rules only take options away, so they can undo an enable from the closure
            ' step. For example, UClosure 0 enables chkCfBoxPleat, then FNeckline 9 disables and
            ' unchecks it.
            Select Case udtStyle.FNeckline
                Case 2, 3, 5, 7, 9, 10, 11, 12, 15, 16, 17, 18,
                     24, 25, 26, 27, 28, 34

                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False

                ' These neckline values remove the front kick pleat as well as the box pleat.
                Case 8, 13, 14, 20, 21, 29, 30
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False

            End Select

            ' Back neckline values 8 and 9 remove both back pleats, while the others remove only
            ' the box pleat.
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

            ' Gathered darts remove only the box pleat. The kick pleat keeps whatever state the
            ' earlier rules gave it.
            Select Case udtStyle.FDarts
                Case 7 'Gathered
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
            End Select

            Select Case udtStyle.BDarts
                Case 4 'Gathered
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
            End Select

            'Remove the front box pleat if applicable
            Select Case udtStyle.CollarStyle
                ' These collar values remove both front pleats, whatever the closure allowed.
                Case 11, 33, 42
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False

            End Select

            'treat as if there is no closure
            Select Case giGarmentType
                ' Garment types 2 and 5 lose both kick pleats whatever the closure. Their box
                ' pleats are left to the other rules.
                Case 2, 5
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False

            End Select

            'remove hem pleats if train
            If udtStyle.TrainStyle = 1 Then
                ' A train style of 1 removes both back pleats and leaves the front pleats
                ' untouched.
                chkCbBoxPleat.Enabled = False
                chkCbBoxPleat.Checked = False
                udtStyle.CbBoxPleat = False
                chkBKickPleat.Enabled = False
                chkBKickPleat.Checked = False
                udtStyle.BKickPleat = False
            End If

            ' chkSfBoxPleat is paired with the SsBoxPleat flag throughout this routine. Sweep
            ' values 2 and 3 disable it here, but the style-name block below can enable it again,
            ' still unchecked, when HemShape is 1.
            Select Case udtStyle.HemlineSweep
                Case 2, 3
                    chkSfBoxPleat.Enabled = False
                    chkSfBoxPleat.Checked = False
                    udtStyle.SsBoxPleat = False
            End Select

            Select Case udtStyle.HemShape
                ' HemShape 8 removes only the back box pleat.
                Case 8
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
            End Select

            'SIDE AND BACK PLEATS
            Select Case udtStyleText.UStyle
                Case "Classic", "Sleeveless", "Jumper", "Raglan", "Dolman", "Kimono", "Tee Shirt", "Tank",
                    "Sundress", "Halter", "Twist", "Inset Yoke", "Criss Cross", "Yoked", "Peasant", "Strapless",
                    "One Shoulder", "Strapped", "Off Shoulder", "Scarf Wrap", "Bolero", "Bolero Vest", "Classic Vest",
                     "Pinafore Vest"
                    ' This only enables, and only when HemShape is 1. Otherwise Enabled keeps the
                    ' state left by the sweep rule or by earlier calls, and the check and flag are
                    ' not touched.
                    If udtStyle.HemShape = 1 Then chkSfBoxPleat.Enabled = True

                Case Else
                    ' Every other style name, including an empty one, loses the side pleat.
                    chkSfBoxPleat.Enabled = False
                    chkSfBoxPleat.Checked = False
                    udtStyle.SsBoxPleat = False

            End Select

            'Remove side pleat for dresses with a low hip
            If udtSetting.FinLength <= udtSetting.HipDepth Then
                ' This runs after the style-name rule, so it has the last word on the side pleat.
                ' For example, FinLength 20 with HipDepth 22, or both at 22, disables it, while 23
                ' against 22 leaves it as it was.
                chkSfBoxPleat.Enabled = False
                chkSfBoxPleat.Checked = False
                udtStyle.SsBoxPleat = False
            End If

            ' The four style-name lists are similar but not identical. The front box pleat list
            ' adds Wrap Dress, Pleated, Inset Yoke and Dress Shirt. The two kick pleat lists drop
            ' Empire Sundress and Empire Peasant and add Wrap. A style must therefore be checked
            ' against each list separately.
            Select Case udtStyleText.UStyle
                Case "Bias Cut Slip", "Camisole", "Empire Sundress", "Empire Peasant", "Chemise",
                        "Kimono Robe", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet",
                        "Evening Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Bolero Vest",
                        "Waistband", "Bustier", "Victorian", "Corset 1", "Corset 2", "Corset 3", "Corset 4",
                        "Corset 5", "Corset 6", "Yoked Swing", "Jeans",
                            "Bolero", "Shrug", "Criss Cross", "Twist", "Bib Top",
                            "Strapless", "One Shoulder", "Asian", "Scarf Wrap", "Belted"
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                ' Unlisted styles keep whatever state the earlier rules left, here and in the
                ' three blocks below.
                Case Else
            End Select

            Select Case udtStyleText.UStyle
                Case "Bias Cut Slip", "Camisole", "Empire Sundress", "Empire Peasant", "Chemise",
                    "Kimono Robe", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet",
                        "Evening Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Bolero Vest",
                        "Waistband", "Bustier", "Victorian", "Corset 1", "Corset 2", "Corset 3", "Corset 4",
                        "Corset 5", "Corset 6", "Yoked Swing", "Jeans", "Wrap Dress",
                            "Bolero", "Shrug", "Criss Cross", "Twist", "Bib Top",
                            "Strapless", "One Shoulder", "Asian", "Scarf Wrap", "Belted", "Pleated",
                            "Inset Yoke", "Dress Shirt"
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                Case Else
            End Select

            Select Case udtStyleText.UStyle
                Case "Bias Cut Slip", "Camisole", "Chemise",
                    "Kimono Robe", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet",
                        "Evening Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Bolero Vest",
                        "Waistband", "Bustier", "Victorian", "Corset 1", "Corset 2", "Corset 3", "Corset 4",
                        "Corset 5", "Corset 6", "Yoked Swing", "Jeans", "Wrap Dress",
                            "Bolero", "Shrug", "Criss Cross", "Twist", "Bib Top",
                            "Strapless", "One Shoulder", "Asian", "Scarf Wrap", "Belted", "Pleated",
                            "Inset Yoke", "Dress Shirt", "Wrap"
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False
                Case Else
            End Select

            Select Case udtStyleText.UStyle
                Case "Bias Cut Slip", "Camisole", "Chemise",
                    "Kimono Robe", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet",
                        "Evening Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Bolero Vest",
                        "Waistband", "Bustier", "Victorian", "Corset 1", "Corset 2", "Corset 3", "Corset 4",
                        "Corset 5", "Corset 6", "Yoked Swing", "Jeans", "Wrap Dress",
                            "Bolero", "Shrug", "Criss Cross", "Twist", "Bib Top",
                            "Strapless", "One Shoulder", "Asian", "Scarf Wrap", "Belted", "Pleated",
                            "Inset Yoke", "Dress Shirt", "Wrap"
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False
                Case Else
            End Select

            ' This is the last rule, so for garment type 4 it re-enables chkBKickPleat even after
            ' the train, closure or style-name rules disabled it. For example, Scarf Wrap is in
            ' the back kick pleat list above and in this one, so the box ends enabled but
            ' unchecked, with BKickPleat False.
            If giGarmentType = 4 Then
                Select Case udtStyleText.UStyle
                    Case "Classic", "Box", "Blazer", "Weskit", "Panel",
                             "Scarf Wrap", "Peplum", "Dolman", "Kimono", "Raglan", "Side Placket", "Cape",
                             "Trench Coat"
                        chkBKickPleat.Enabled = True
                End Select
            End If

        Catch ex As Exception
            ' An exception ends the routine, and the rules already applied stay in place. The name
            ' of this method is passed to GeneralError together with the exception.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

End Module
