' Rebuilds the sleeve-style list from the current style (the udtStyle numbers and the udtStyleText
' labels), and keeps that style consistent with what the list can offer. The sub first clears
' sleeve choices that the chosen garment style does not allow. It then picks a set of entries by
' armhole type and garment style; the Raglan, Dolman, Kimono and Peasant armholes also force the
' sleeve style itself. Later checks on garment style, dart and neckline values can disable the
' list or reset the sleeve. The last step selects the entry that matches the resulting sleeve.
Partial Module modLoadListBoxes

    Friend Sub LoadSleevesListBox()

        ' The same value is passed with every entry added below, so all entries share it.
        Dim lSmallIcon As Integer
        ' Starts True and is set False only by the garment-style and neckline checks near the end;
        ' its final value decides whether the list is enabled.
        Dim bEnableSleeve As Boolean
        Dim strMessage As String

        lSmallIcon = 5

        bEnableSleeve = True

        Try

            ' The list is emptied first so that each call fully rebuilds it. Calling the sub again
            ' after the style changes therefore never leaves stale entries.
            lstSleeveStyles.Items.Clear()

            ' Each of the five guards below follows one rule: when a special sleeve type does not
            ' fit the current garment style, it falls back to sleeve 0 with the label "No Sleeve"
            ' and clears gdCapDiff. The number, the label and the cap value are always reset
            ' together. These guards run before the armhole Select, so an armhole case further
            ' down can still overwrite the reset. For example, with SleeveStyle Raglan, a
            ' RaglanArmhole and UStyle "Set In", this guard resets the sleeve to 0, and then that
            ' armhole case sets it back to Raglan.
            If udtStyle.SleeveStyle = SleeveType.KimonoSleeve And (udtStyleText.UStyle <> "Caftan" And udtStyleText.UStyle <> "Oversized" And udtStyleText.UStyle <> "Casual" And udtStyleText.UStyle <> "Casual Shirt" And udtStyleText.UStyle <> "Oversized Shirt" And udtStyleText.UStyle <> "Hoodie" And udtStyleText.UStyle <> "Straight Arm") Then
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                gdCapDiff = 0
            End If

            ' Peasant sleeves survive only on the "Peasant" garment style.
            If udtStyle.SleeveStyle = SleeveType.Peasant And udtStyleText.UStyle <> "Peasant" Then
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                gdCapDiff = 0
            End If

            ' A Shrug sleeve is kept only for "Dolman" or "Poncho". The DolmanArmhole case also
            ' writes Shrug, but it labels it "Dolman".
            If udtStyle.SleeveStyle = SleeveType.Shrug And (udtStyleText.UStyle <> "Dolman" And udtStyleText.UStyle <> "Poncho") Then
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                gdCapDiff = 0
            End If

            ' A Raglan sleeve is kept only for the "Raglan" and "Warm Up" styles.
            If udtStyle.SleeveStyle = SleeveType.Raglan And (udtStyleText.UStyle <> "Raglan" And udtStyleText.UStyle <> "Warm Up") Then
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                gdCapDiff = 0
            End If

            ' A Kimono sleeve is kept only when the garment style is "Kimono".
            If udtStyle.SleeveStyle = SleeveType.Kimono And udtStyleText.UStyle <> "Kimono" Then
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                gdCapDiff = 0
            End If

            ' The armhole type chooses which entries appear. Within most cases the garment-style
            ' text narrows the choice further, and some cases also fix the sleeve type.
            Select Case udtStyle.ArmholeType
                Case ArmHoleType.HiArmHole
                    ' The "Side Placket" style gets just three entries; every other style on this
                    ' armhole gets the long list below.
                    Select Case udtStyleText.UStyle
                        Case "Side Placket"
                            lstSleeveStyles.Items.Add("No Sleeve", lSmallIcon)
                            lstSleeveStyles.Items.Add("Binding", lSmallIcon)
                            lstSleeveStyles.Items.Add("Set In", lSmallIcon)
                        Case Else
                            lstSleeveStyles.Items.Add("No Sleeve", lSmallIcon)
                            ' An empty Case leaves out "Facing" for "Dress Shirt" and "Strapped"
                            ' but still lets the code go on to add the entries that follow.
                            Select Case udtStyleText.UStyle
                                Case "Dress Shirt", "Strapped"
                                Case Else
                                    lstSleeveStyles.Items.Add("Facing", lSmallIcon)
                            End Select
                            lstSleeveStyles.Items.Add("Binding", lSmallIcon)
                            lstSleeveStyles.Items.Add("Set In", lSmallIcon)
                            lstSleeveStyles.Items.Add("Split", lSmallIcon)
                            lstSleeveStyles.Items.Add("Darted Split", lSmallIcon)
                            lstSleeveStyles.Items.Add("Fit/Flare", lSmallIcon)
                            lstSleeveStyles.Items.Add("Shaped Two Piece", lSmallIcon)
                            lstSleeveStyles.Items.Add("Mock Two Piece", lSmallIcon)
                            lstSleeveStyles.Items.Add("Bell", lSmallIcon)
                            lstSleeveStyles.Items.Add("Bishop", lSmallIcon)
                            lstSleeveStyles.Items.Add("Full Cap", lSmallIcon)
                            lstSleeveStyles.Items.Add("Pleated", lSmallIcon)
                            lstSleeveStyles.Items.Add("Slit", lSmallIcon)
                            lstSleeveStyles.Items.Add("2-Piece Curved", lSmallIcon)
                            lstSleeveStyles.Items.Add("3-Piece Curved", lSmallIcon)
                            lstSleeveStyles.Items.Add("Flared Gored", lSmallIcon)
                            lstSleeveStyles.Items.Add("Ruched", lSmallIcon)
                            lstSleeveStyles.Items.Add("Shirred", lSmallIcon)
                            lstSleeveStyles.Items.Add("Center Placket", lSmallIcon)
                    End Select
                ' The side armhole gets a fixed list that ignores the garment style.
                Case ArmHoleType.SideArmhole
                    lstSleeveStyles.Items.Add("No Sleeve", lSmallIcon)
                    lstSleeveStyles.Items.Add("Facing", lSmallIcon)
                    lstSleeveStyles.Items.Add("Binding", lSmallIcon)
                    lstSleeveStyles.Items.Add("Set In", lSmallIcon)
                    lstSleeveStyles.Items.Add("Split", lSmallIcon)
                    lstSleeveStyles.Items.Add("Darted Split", lSmallIcon)
                    lstSleeveStyles.Items.Add("Full Cap", lSmallIcon)
                    lstSleeveStyles.Items.Add("Pleated", lSmallIcon)
                    lstSleeveStyles.Items.Add("Fit/Flare", lSmallIcon)
                    lstSleeveStyles.Items.Add("Slit", lSmallIcon)
                    lstSleeveStyles.Items.Add("Center Placket", lSmallIcon)
                ' The drop armhole offers at most three entries, and "Facing" is left out for
                ' "Pinafore Vest".
                Case ArmHoleType.DropArmhole
                    lstSleeveStyles.Items.Add("No Sleeve", lSmallIcon)
                    If udtStyleText.UStyle <> "Pinafore Vest" Then
                        lstSleeveStyles.Items.Add("Facing", lSmallIcon)
                    End If
                    lstSleeveStyles.Items.Add("Binding", lSmallIcon)
                ' The test here is the same as the first guard at the top of the sub. It writes
                ' the same reset values when it matches.
                Case ArmHoleType.Sleeveless
                    lstSleeveStyles.Items.Add("No Sleeve", lSmallIcon)
                    If udtStyleText.UStyle <> "Hoodie" Then
                        lstSleeveStyles.Items.Add("Binding", lSmallIcon)
                    End If
                    lstSleeveStyles.Items.Add("Oversized", lSmallIcon)
                    If udtStyle.SleeveStyle = SleeveType.KimonoSleeve And (udtStyleText.UStyle <> "Caftan" And udtStyleText.UStyle <> "Oversized" And udtStyleText.UStyle <> "Casual" And udtStyleText.UStyle <> "Casual Shirt" And udtStyleText.UStyle <> "Oversized Shirt" And udtStyleText.UStyle <> "Hoodie" And udtStyleText.UStyle <> "Straight Arm") Then
                        udtStyle.SleeveStyle = 0
                        udtStyleText.SleeveStyle = "No Sleeve"
                        gdCapDiff = 0
                    End If
                ' Any raglan armhole makes the sleeve type Raglan, whatever was set before. For
                ' UStyle "Raglan" the list then holds only "One Piece", "Two Piece" and "No Dart".
                ' At the end the selection comes from RaglanStyle, not from the sleeve label.
                Case ArmHoleType.RaglanArmhole
                    udtStyle.SleeveStyle = SleeveType.Raglan
                    udtStyleText.SleeveStyle = "Raglan"
                    Select Case udtStyleText.UStyle
                        Case "Raglan"
                            lstSleeveStyles.Items.Add("One Piece", lSmallIcon)
                            lstSleeveStyles.Items.Add("Two Piece", lSmallIcon)
                            lstSleeveStyles.Items.Add("No Dart", lSmallIcon)
                        Case Else
                            lstSleeveStyles.Items.Add("No Sleeve", lSmallIcon)
                            lstSleeveStyles.Items.Add("Facing", lSmallIcon)
                            lstSleeveStyles.Items.Add("Binding", lSmallIcon)
                            lstSleeveStyles.Items.Add("Set In", lSmallIcon)
                            lstSleeveStyles.Items.Add("Cap", lSmallIcon)
                            lstSleeveStyles.Items.Add("Short Cap", lSmallIcon)
                            lstSleeveStyles.Items.Add("Bell", lSmallIcon)
                            lstSleeveStyles.Items.Add("Bishop", lSmallIcon)
                            lstSleeveStyles.Items.Add("Split", lSmallIcon)
                            lstSleeveStyles.Items.Add("Darted Split", lSmallIcon)
                            lstSleeveStyles.Items.Add("Pleated", lSmallIcon)
                            lstSleeveStyles.Items.Add("Center Placket", lSmallIcon)
                            lstSleeveStyles.Items.Add("Two Piece", lSmallIcon)
                            lstSleeveStyles.Items.Add("Overarm Seam", lSmallIcon)
                    End Select
                ' A Dolman armhole stores the sleeve as SleeveType.Shrug with the label "Dolman".
                ' Because of this the final Select reads KimonoStyle for it, just as it does for a
                ' Kimono armhole.
                Case ArmHoleType.DolmanArmhole
                    udtStyle.SleeveStyle = SleeveType.Shrug
                    udtStyleText.SleeveStyle = "Dolman"
                    Select Case udtStyleText.UStyle
                        Case "Dolman"
                            lstSleeveStyles.Items.Add("Rounded", lSmallIcon)
                            lstSleeveStyles.Items.Add("Squared", lSmallIcon)
                        Case Else
                            lstSleeveStyles.Items.Add("No Sleeve", lSmallIcon)
                            lstSleeveStyles.Items.Add("Facing", lSmallIcon)
                            lstSleeveStyles.Items.Add("Binding", lSmallIcon)
                            lstSleeveStyles.Items.Add("Set In", lSmallIcon)
                            lstSleeveStyles.Items.Add("Cap", lSmallIcon)
                            lstSleeveStyles.Items.Add("Short Cap", lSmallIcon)
                            lstSleeveStyles.Items.Add("Bell", lSmallIcon)
                            lstSleeveStyles.Items.Add("Bishop", lSmallIcon)
                            lstSleeveStyles.Items.Add("Split", lSmallIcon)
                            lstSleeveStyles.Items.Add("Darted Split", lSmallIcon)
                            lstSleeveStyles.Items.Add("Pleated", lSmallIcon)
                            lstSleeveStyles.Items.Add("Center Placket", lSmallIcon)
                            lstSleeveStyles.Items.Add("Two Piece", lSmallIcon)
                            lstSleeveStyles.Items.Add("Overarm Seam", lSmallIcon)
                    End Select
                ' A Kimono armhole forces the Kimono sleeve. When UStyle is "Kimono", only the
                ' "Rounded" and "Squared" entries are listed.
                Case ArmHoleType.KimonoArmhole
                    udtStyle.SleeveStyle = SleeveType.Kimono
                    udtStyleText.SleeveStyle = "Kimono"
                    Select Case udtStyleText.UStyle
                        Case "Kimono"
                            lstSleeveStyles.Items.Add("Rounded", lSmallIcon)
                            lstSleeveStyles.Items.Add("Squared", lSmallIcon)
                        Case Else
                            lstSleeveStyles.Items.Add("No Sleeve", lSmallIcon)
                            lstSleeveStyles.Items.Add("Facing", lSmallIcon)
                            lstSleeveStyles.Items.Add("Binding", lSmallIcon)
                            lstSleeveStyles.Items.Add("Set In", lSmallIcon)
                            lstSleeveStyles.Items.Add("Cap", lSmallIcon)
                            lstSleeveStyles.Items.Add("Short Cap", lSmallIcon)
                            lstSleeveStyles.Items.Add("Bell", lSmallIcon)
                            lstSleeveStyles.Items.Add("Bishop", lSmallIcon)
                            lstSleeveStyles.Items.Add("Split", lSmallIcon)
                            lstSleeveStyles.Items.Add("Darted Split", lSmallIcon)
                            lstSleeveStyles.Items.Add("Pleated", lSmallIcon)
                            lstSleeveStyles.Items.Add("Center Placket", lSmallIcon)
                            lstSleeveStyles.Items.Add("Two Piece", lSmallIcon)
                            lstSleeveStyles.Items.Add("Overarm Seam", lSmallIcon)
                    End Select
                ' This case only sets the sleeve type and adds no entries, so the list stays empty
                ' after the Clear above.
                Case ArmHoleType.PeasantArmhole
                    udtStyle.SleeveStyle = SleeveType.Peasant
                    udtStyleText.SleeveStyle = "Peasant"
                ' Any armhole type not named above lands here. It has the broadest list, and
                ' several entries are skipped depending on the garment style and numeric style
                ' fields.
                Case Else
                    Select Case udtStyleText.UStyle
                        Case "Off Shoulder"
                            lstSleeveStyles.Items.Add("No Sleeve", lSmallIcon)
                            lstSleeveStyles.Items.Add("Binding", lSmallIcon)
                            lstSleeveStyles.Items.Add("Off Shoulder", lSmallIcon)
                            lstSleeveStyles.Items.Add("Full Off Shoulder", lSmallIcon)
                        Case Else
                            lstSleeveStyles.Items.Add("No Sleeve", lSmallIcon)
                            Select Case udtStyleText.UStyle
                                Case "Dress Shirt", "Strapped"
                                Case Else
                                    ' "Facing" is also left out when the front dart value is 10;
                                    ' the check after the armhole Select resets sleeve 1 for that
                                    ' same value.
                                    If udtStyle.FDarts <> 10 Then
                                        lstSleeveStyles.Items.Add("Facing", lSmallIcon)
                                    End If
                            End Select
                            lstSleeveStyles.Items.Add("Binding", lSmallIcon)
                            lstSleeveStyles.Items.Add("Set In", lSmallIcon)
                            lstSleeveStyles.Items.Add("Darted Cap", lSmallIcon)
                            lstSleeveStyles.Items.Add("Petal", lSmallIcon)
                            lstSleeveStyles.Items.Add("Bell", lSmallIcon)
                            lstSleeveStyles.Items.Add("Bishop", lSmallIcon)
                            lstSleeveStyles.Items.Add("Split", lSmallIcon)
                            lstSleeveStyles.Items.Add("Darted Split", lSmallIcon)
                            lstSleeveStyles.Items.Add("Full Cap", lSmallIcon)
                            ' Because VB's And does not short-circuit, all five conditions are
                            ' evaluated, and "Cut On Cap" is added only when every one of them
                            ' holds.
                            If giGarmentType <> 4 And udtStyle.FNeckline <> 23 And udtStyleText.UStyle <> "Yoked" And udtStyle.FNeckline <> 20 And udtStyle.FNeckline <> 21 Then
                                lstSleeveStyles.Items.Add("Cut On Cap", lSmallIcon)
                            End If
                            lstSleeveStyles.Items.Add("Short Cap", lSmallIcon)
                            lstSleeveStyles.Items.Add("Puffed Cap", lSmallIcon)
                            lstSleeveStyles.Items.Add("Puff", lSmallIcon)
                            ' "Cape" is left out only for the "One Shoulder" style.
                            If udtStyleText.UStyle <> "One Shoulder" Then
                                lstSleeveStyles.Items.Add("Cape", lSmallIcon)
                            End If
                            lstSleeveStyles.Items.Add("Cowl", lSmallIcon)
                            lstSleeveStyles.Items.Add("Pleated", lSmallIcon)
                            lstSleeveStyles.Items.Add("Center Placket", lSmallIcon)
                            lstSleeveStyles.Items.Add("Slit", lSmallIcon)
                            lstSleeveStyles.Items.Add("Circle", lSmallIcon)
                            lstSleeveStyles.Items.Add("Offset Circle", lSmallIcon)
                            lstSleeveStyles.Items.Add("Half Circle", lSmallIcon)
                            lstSleeveStyles.Items.Add("Leg O Mutton", lSmallIcon)
                            lstSleeveStyles.Items.Add("Juliet", lSmallIcon)
                            lstSleeveStyles.Items.Add("Juliet Pointed", lSmallIcon)
                            lstSleeveStyles.Items.Add("Ruched", lSmallIcon)
                            lstSleeveStyles.Items.Add("Shirred", lSmallIcon)
                            lstSleeveStyles.Items.Add("Two Piece", lSmallIcon)
                            lstSleeveStyles.Items.Add("Shaped Two Piece", lSmallIcon)
                            lstSleeveStyles.Items.Add("Mock Two Piece", lSmallIcon)
                            lstSleeveStyles.Items.Add("Overarm Seam", lSmallIcon)
                            lstSleeveStyles.Items.Add("Lantern", lSmallIcon)
                            lstSleeveStyles.Items.Add("Ruffle", lSmallIcon)
                            lstSleeveStyles.Items.Add("Flange", lSmallIcon)
                            lstSleeveStyles.Items.Add("Short Flange", lSmallIcon)
                            lstSleeveStyles.Items.Add("Fit/Flare", lSmallIcon)
                            lstSleeveStyles.Items.Add("2-Piece Curved", lSmallIcon)
                            lstSleeveStyles.Items.Add("3-Piece Curved", lSmallIcon)
                            lstSleeveStyles.Items.Add("Flared Gored", lSmallIcon)
                            lstSleeveStyles.Items.Add("Off Shoulder", lSmallIcon)
                            lstSleeveStyles.Items.Add("Full Off Shoulder", lSmallIcon)
                    End Select
            End Select

            ' The garment-style checks run after the list has been filled. They either reset one
            ' particular sleeve value or switch the list off for the styles named in the second
            ' Case.
            Select Case udtStyleText.UStyle
                Case "One Shoulder"
                    ' A "One Shoulder" garment with sleeve number 45 falls back to No Sleeve;
                    ' every other sleeve is kept for that style.
                    If udtStyle.SleeveStyle = 45 Then
                        udtStyle.SleeveStyle = 0
                        udtStyleText.SleeveStyle = "No Sleeve"
                        gdCapDiff = 0
                    End If
                ' For these styles the entries are still added and the current value is still
                ' selected, but the user cannot change the choice, because the list is disabled
                ' further down.
                Case "Bias Cut Slip", "Kimono Robe", "Chemise", "Overalls", "Bib Top", "Tie Top", "Strapless", "Victorian", "Bustier", "Classic Vest", "Bolero Vest", "Sundress", "Halter", "Peasant", "Pinafore Vest", "Poncho", "Warm Up", "Shrug", "Cape", "Capelet", "Swing Cape", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Evening Cloak", "Hooded Wrap", "Crossover Wrap"
                    bEnableSleeve = False
            End Select

            ' With the front dart value 10, sleeve number 1 is reset to No Sleeve. This matches
            ' "Facing" being left out of the default list for that dart value.
            If udtStyle.FDarts = 10 Then
                If udtStyle.SleeveStyle = 1 Then
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    gdCapDiff = 0
                End If
            End If

            ' The neckline checks run last. A Cowl neckline therefore wins over everything above:
            ' it both disables the list and resets the sleeve.
            Select Case udtStyle.FNeckline
                Case NecklineH.Cowl
                    bEnableSleeve = False
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    gdCapDiff = 0
                Case NecklineH.SingleShoulder
                    ' A single-shoulder neckline drops only the full off-shoulder sleeve.
                    If udtStyle.SleeveStyle = SleeveType.FullOffSholuder Then
                        udtStyle.SleeveStyle = 0
                        udtStyleText.SleeveStyle = "No Sleeve"
                        gdCapDiff = 0
                    End If
            End Select

            ' The enabled state is set once, after every check that can clear bEnableSleeve has
            ' run.
            lstSleeveStyles.Enabled = bEnableSleeve

            ' The value to select comes from the final sleeve type, after all the resets and
            ' forced types above. Raglan uses RaglanStyle, while Shrug and Kimono share
            ' KimonoStyle. Every other type uses the sleeve label, so after a reset "No Sleeve" is
            ' selected whenever the current case added it.
            Select Case udtStyle.SleeveStyle
                Case SleeveType.Raglan
                    lstSleeveStyles.SelectedItem = udtStyleText.RaglanStyle
                Case SleeveType.Shrug, SleeveType.Kimono
                    lstSleeveStyles.SelectedItem = udtStyleText.KimonoStyle
                Case Else
                    lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle
            End Select

        Catch ex As Exception

            ' On any failure the method's own name and the exception go to GeneralError, and the
            ' sub returns without rethrowing. Any resets already made to udtStyle, udtStyleText
            ' and gdCapDiff, and any entries already added, stay in place.
            strMessage = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strMessage, ex)

        End Try

    End Sub

End Module
