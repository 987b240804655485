' Rebuilds the sleeve cuff list from the current style, then sets one enabled state on the cuff
' list and its width and length combo boxes and reselects the stored cuff. The choices come from
' nested tests on the garment name in udtStyleText.UStyle and on the numeric SleeveSeam,
' SleeveHemShape and SleeveStyle codes in udtStyle, which must already hold the current style when
' this runs. Casing and Roll Up are added after the main list under their own rules. When the
' controls are disabled outside a style load, the shared cuff state is reset to No Cuff and the
' sleeve placket is switched off.
Partial Module modLoadListBoxes
    ''' <summary>
    ''' bEnabled sets the Enabled state of all three cuff controls; passing False also clears the
    ''' stored cuff, unless gbLoadStyle is True.
    ''' </summary>
    Friend Sub LoadSleeveCuffsListBox(ByVal bEnabled As Boolean)

        ' Every entry is added with this same value as the second argument to Add.
        Const cPre As Short = 7

        Try

            With lstSleeveCuffStyles.Items
                ' Clearing first stops repeated calls from stacking duplicate entries.
                .Clear()

                Select Case udtStyleText.UStyle
                    ' A Side Placket garment offers only No Cuff and Binding, and because the
                    ' Casing and Roll Up block sits under the Case Else, it gets neither.
                    Case "Side Placket"
                        .Add("No Cuff", cPre)
                        .Add("Binding", cPre)
                    Case Else
                        Select Case udtStyle.SleeveSeam
                            ' Seam codes 4 and 5 get the short 11-entry list whatever the hem
                            ' shape or sleeve style is, and since the later tests need seam 2 or
                            ' seams 1 to 3, they never get Casing or Roll Up either.
                            Case 4, 5
                                .Add("No Cuff", cPre)
                                .Add("Binding", cPre)
                                .Add("Wing", cPre)
                                .Add("Band", cPre)
                                .Add("Stand Out", cPre)
                                .Add("Fold Back", cPre)
                                .Add("Petal", cPre)
                                .Add("Ruffle", cPre)
                                .Add("Flounce", cPre)
                                .Add("Offset Flounce", cPre)
                                .Add("Handkerchief", cPre)
                            Case Else
                                Select Case udtStyle.SleeveHemShape
                                    ' Hem shape 1 offers the long lists; other hem shapes are
                                    ' handled in the Case Else below, where Facing never appears.
                                    Case 1
                                        Select Case udtStyle.SleeveStyle
                                            ' Styles 22 and 23 get the full list without Facing:
                                            ' 22 entries ending with Faced Zipper.
                                            Case 22, 23
                                                .Add("No Cuff", cPre)
                                                .Add("Binding", cPre)
                                                .Add("Barrel", cPre)
                                                .Add("Shirt", cPre)
                                                .Add("French", cPre)
                                                .Add("Mock French", cPre)
                                                .Add("Western", cPre)
                                                .Add("Wing", cPre)
                                                .Add("Band", cPre)
                                                .Add("Angled", cPre)
                                                .Add("Tab", cPre)
                                                .Add("Stand Out", cPre)
                                                .Add("Fold Back", cPre)
                                                .Add("Petal", cPre)
                                                .Add("Tie", cPre)
                                                .Add("Pleated", cPre)
                                                .Add("Ruffle", cPre)
                                                .Add("Flounce", cPre)
                                                .Add("Offset Flounce", cPre)
                                                .Add("Handkerchief", cPre)
                                                .Add("Ribbing", cPre)
                                                .Add("Faced Zipper", cPre)
                                            ' These styles lose both Facing and Faced Zipper,
                                            ' which leaves 21 entries.
                                            Case 14, 15, 18, 24, 29, 32, 33, 35 ' Bell, Linebacker, Henley, Guayabera, Rain Jacket, NCAA Coaches, Medical Coat, Rain Slicker
                                                .Add("No Cuff", cPre)
                                                .Add("Binding", cPre)
                                                .Add("Barrel", cPre)
                                                .Add("Shirt", cPre)
                                                .Add("French", cPre)
                                                .Add("Mock French", cPre)
                                                .Add("Western", cPre)
                                                .Add("Wing", cPre)
                                                .Add("Band", cPre)
                                                .Add("Angled", cPre)
                                                .Add("Tab", cPre)
                                                .Add("Stand Out", cPre)
                                                .Add("Fold Back", cPre)
                                                .Add("Petal", cPre)
                                                .Add("Tie", cPre)
                                                .Add("Pleated", cPre)
                                                .Add("Ruffle", cPre)
                                                .Add("Flounce", cPre)
                                                .Add("Offset Flounce", cPre)
                                                .Add("Handkerchief", cPre)
                                                .Add("Ribbing", cPre)
                                            ' Only this branch, hem shape 1 with a style not
                                            ' listed above, includes Facing, which gives the
                                            ' longest list at 23 entries.
                                            Case Else
                                                .Add("No Cuff", cPre)
                                                .Add("Facing", cPre)
                                                .Add("Binding", cPre)
                                                .Add("Barrel", cPre)
                                                .Add("Shirt", cPre)
                                                .Add("French", cPre)
                                                .Add("Mock French", cPre)
                                                .Add("Western", cPre)
                                                .Add("Wing", cPre)
                                                .Add("Band", cPre)
                                                .Add("Angled", cPre)
                                                .Add("Tab", cPre)
                                                .Add("Stand Out", cPre)
                                                .Add("Fold Back", cPre)
                                                .Add("Petal", cPre)
                                                .Add("Tie", cPre)
                                                .Add("Pleated", cPre)
                                                .Add("Ruffle", cPre)
                                                .Add("Flounce", cPre)
                                                .Add("Offset Flounce", cPre)
                                                .Add("Handkerchief", cPre)
                                                .Add("Ribbing", cPre)
                                                .Add("Faced Zipper", cPre)
                                        End Select
                                    Case Else
                                        Select Case udtStyle.SleeveStyle
                                            ' Styles 22 and 23 join this group, so with any hem
                                            ' shape other than 1 they get the same short 11-entry
                                            ' list as the others here.
                                            Case 14, 15, 18, 22, 23, 24, 29, 32, 33, 35 ' Bell, Linebacker, Henley, Peasant, Grandma, Guayabera, Rain Jacket, NCAA Coaches, Medical, Rain Slicker
                                                .Add("No Cuff", cPre)
                                                .Add("Binding", cPre)
                                                .Add("Wing", cPre)
                                                .Add("Band", cPre)
                                                .Add("Stand Out", cPre)
                                                .Add("Fold Back", cPre)
                                                .Add("Petal", cPre)
                                                .Add("Ruffle", cPre)
                                                .Add("Flounce", cPre)
                                                .Add("Offset Flounce", cPre)
                                                .Add("Handkerchief", cPre)
                                            ' The remaining styles get the 22-entry list without
                                            ' Facing.
                                            Case Else
                                                .Add("No Cuff", cPre)
                                                .Add("Binding", cPre)
                                                .Add("Barrel", cPre)
                                                .Add("Shirt", cPre)
                                                .Add("French", cPre)
                                                .Add("Mock French", cPre)
                                                .Add("Western", cPre)
                                                .Add("Wing", cPre)
                                                .Add("Band", cPre)
                                                .Add("Angled", cPre)
                                                .Add("Tab", cPre)
                                                .Add("Stand Out", cPre)
                                                .Add("Fold Back", cPre)
                                                .Add("Petal", cPre)
                                                .Add("Tie", cPre)
                                                .Add("Pleated", cPre)
                                                .Add("Ruffle", cPre)
                                                .Add("Flounce", cPre)
                                                .Add("Offset Flounce", cPre)
                                                .Add("Handkerchief", cPre)
                                                .Add("Ribbing", cPre)
                                                .Add("Faced Zipper", cPre)
                                        End Select
                                End Select
                        End Select

                        ' Draw the Casing if not a Poncho Sleeve
                        Select Case udtStyle.SleeveStyle
                            ' These styles never receive Casing or Roll Up, whatever the seam and
                            ' hem codes are.
                            Case 6, 9, 11, 17, 20, 22, 23, 24, 26, 36, 44, 46, 47 ' Cap, Dolman, Peplum, Cheongsam, MC Sleeve, Peasant, Grandma, Guayabera, Capelet, Vintage Grandma, Bishop, Nightgown, Milkmaid
                            ' Style 8 can get Casing but never Roll Up, and unlike the Case Else
                            ' branch it does not exclude Warm Up or Poncho garments.
                            Case 8  ' Nightshirt Sleeve
                                If udtStyle.SleeveSeam = 2 And udtStyle.SleeveHemShape = 1 Then
                                    .Add("Casing", cPre)
                                End If
                            Case Else
                                ' Casing needs seam 2, hem shape 1 and a garment name other than
                                ' Warm Up or Poncho; for example style 1 with seam 2 and hem shape
                                ' 1 on any other garment ends the list with Casing and then Roll
                                ' Up.
                                If udtStyle.SleeveSeam = 2 And udtStyle.SleeveHemShape = 1 Then
                                    If udtStyleText.UStyle <> "Warm Up" And udtStyleText.UStyle <> "Poncho" Then
                                        .Add("Casing", cPre)
                                    End If
                                End If
                                ' Roll Up needs hem shape 1 and a seam from 1 through 3, so seam 2
                                ' lists both Casing and Roll Up, while seams 1 and 3 list only
                                ' Roll Up.
                                If udtStyle.SleeveHemShape = 1 Then
                                    If udtStyleText.UStyle <> "Warm Up" And udtStyleText.UStyle <> "Poncho" Then
                                        Select Case udtStyle.SleeveSeam
                                            Case 1 To 3
                                                .Add("Roll Up", cPre)
                                        End Select
                                    End If
                                End If
                        End Select
                End Select

            End With

            ' The list and both size combo boxes always share one enabled state.
            lstSleeveCuffStyles.Enabled = bEnabled
            cmbSleeveCuffWidth.Enabled = bEnabled
            cmbSleeveCuffLength.Enabled = bEnabled

            ' While gbLoadStyle is True the stored cuff values are left unchanged, even when the
            ' controls are disabled.
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.SleeveCuff = 0
                udtStyleText.SleeveCuff = "No Cuff"

                ' Turn off the gbSleevePlacket because there is No Cuff
                EnableSleevePlacket(False)
            End If

            ' Every branch above adds No Cuff, so after a reset this always finds a matching
            ' entry; otherwise the stored cuff text is matched against the entries just built.
            lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff

        Catch ex As Exception

            ' The current method's name is passed along with the exception, so the shared error
            ' handler can report where it happened.
            Dim stemp As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(stemp, ex)

        End Try

    End Sub

End Module
