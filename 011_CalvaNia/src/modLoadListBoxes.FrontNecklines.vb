' Builds the list of front necklines that can be picked for the garment being edited, and
' reselects the neckline already stored for it. A single routine clears the list box and picks a
' set of neckline names from shared style values and the global garment type number. It adds those
' names and then selects the stored neckline. Styles with a front yoke are decided first, by yoke
' seam alone, and return early. All other styles are decided by their style text, with the garment
' type number removing single entries within a style. The list box, style values and garment type
' are read from shared state rather than passed in, so callers must set them before calling.
Imports DevExpress.XtraEditors

Partial Module modLoadListBoxes
#Region " Style Dialog "

    ''' <summary>
    ''' Takes no arguments and returns nothing; its result is the contents and the selection of
    ''' lstFNeckStyles. It reads udtStyle.FYoke and YokeSeam, udtStyleText.UStyle and FNeckline, and
    ''' giGarmentType. Every call rebuilds the list from nothing, so running it again after any of
    ''' those values change gives the list that matches the new values.
    ''' </summary>
    Friend Sub LoadFrontNecklinesListBox()

        ' Passed as the second argument to every Items.Add below, so all entries get the same
        ' value, 6. It is never changed inside the method, so editing it changes every entry at
        ' once, not any single neckline.
        Dim lItem As Integer = 6

        ' Everything runs inside this Try, including the early exit for yoked styles. A failure
        ' while reading the shared style values or adding an item is therefore reported here
        ' rather than thrown to the caller.
        Try

            ' Clearing first keeps the list from growing on each call. Add appends, so without
            ' this line a second call would stack a new set of names after the old one and show
            ' duplicates. It also means that after a failure partway through, the user sees a
            ' partial list rather than the previous one.
            lstFNeckStyles.Items.Clear()

            '*** Make a lookup list of available front necklines
            If udtStyle.FYoke = True Then   'Nightgown or Pajamas
                ' Front-yoke styles choose their list from YokeSeam alone; UStyle and
                ' giGarmentType are not consulted on this path. YokeSeam 1 yields 3 names and 2
                ' yields 7. Any other value, including 0 or an unknown number, yields the fullest
                ' set of 10.
                Select Case udtStyle.YokeSeam
                    ' Smallest set. Example: YokeSeam = 1 leaves exactly Jewel, Crew and Boat in
                    ' the list, so a stored FNeckline of Scoop would find nothing to select.
                    Case 1
                        lstFNeckStyles.Items.Add("Jewel", lItem)
                        lstFNeckStyles.Items.Add("Crew", lItem)
                        lstFNeckStyles.Items.Add("Boat", lItem)
                    ' Adds the vee and vee boat variants to the case 1 names, giving 7 entries.
                    ' Scoop, Sweetheart and Square are still absent; on the yoke path they appear
                    ' only under Case Else.
                    Case 2
                        lstFNeckStyles.Items.Add("Jewel", lItem)
                        lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                        lstFNeckStyles.Items.Add("Crew", lItem)
                        lstFNeckStyles.Items.Add("Straight Vee", lItem)
                        lstFNeckStyles.Items.Add("Curved Vee", lItem)
                        lstFNeckStyles.Items.Add("Boat", lItem)
                        lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    ' Takes every YokeSeam value other than 1 and 2, so a new seam code gets this
                    ' 10-name list unless a Case is added for it.
                    Case Else
                        lstFNeckStyles.Items.Add("Jewel", lItem)
                        lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                        lstFNeckStyles.Items.Add("Crew", lItem)
                        lstFNeckStyles.Items.Add("Scoop", lItem)
                        lstFNeckStyles.Items.Add("Straight Vee", lItem)
                        lstFNeckStyles.Items.Add("Curved Vee", lItem)
                        lstFNeckStyles.Items.Add("Boat", lItem)
                        lstFNeckStyles.Items.Add("Vee Boat", lItem)
                        lstFNeckStyles.Items.Add("Sweetheart", lItem)
                        lstFNeckStyles.Items.Add("Square", lItem)
                End Select
                ' Reselects the stored neckline within the yoke list. This assignment has to come
                ' before the Exit Sub below, because the selection at the end of the method is
                ' never reached on this path.
                lstFNeckStyles.SelectedItem = udtStyleText.FNeckline
                ' Leaving here skips the whole UStyle Select Case. Without it, a yoked style would
                ' get a second, style-based list appended after the yoke names.
                Exit Sub   '*** Neckline specific for sleepwear has been added
            End If

            ' Non-yoke path. UStyle is compared as text against each Case label, and a Case with
            ' several labels gives all those styles the same list. A style name that matches no
            ' label, including any new one, lands in Case Else, which offers the broadest set.
            ' Inside a Case, giGarmentType tests drop single entries; the most frequent is Vee
            ' Front, which is left out when the type is 3 or 5.
            Select Case udtStyleText.UStyle
                ' Four names, none depending on garment type. No other Case offers Bra Top.
                Case "Strapless"  '*** Dress
                    lstFNeckStyles.Items.Add("Straight", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Bra Top", lItem)
                ' 25 names with no garment-type tests, so the count is 25 whatever giGarmentType
                ' holds. It includes Surplice and Band but not Pleated, Shirred, Draped or Vee
                ' Front.
                Case "Side Placket"  '*** Skirt
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Funnel", lItem)
                    lstFNeckStyles.Items.Add("Built Up", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    lstFNeckStyles.Items.Add("Surplice", lItem)
                    lstFNeckStyles.Items.Add("Band", lItem)
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' The same 25 names as the previous Case, with Pleated and Shirred inserted after
                ' Band, giving 27. There are again no garment-type tests.
                Case "Weskit"  '*** Vest
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Funnel", lItem)
                    lstFNeckStyles.Items.Add("Built Up", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    lstFNeckStyles.Items.Add("Surplice", lItem)
                    lstFNeckStyles.Items.Add("Band", lItem)
                    lstFNeckStyles.Items.Add("Pleated", lItem)
                    lstFNeckStyles.Items.Add("Shirred", lItem)
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' Two style names share one list of 24: the Side Placket set without Surplice. No
                ' entry here depends on giGarmentType.
                Case "Panel", "Blazer"  '*** Robe/Coat
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Funnel", lItem)
                    lstFNeckStyles.Items.Add("Built Up", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    lstFNeckStyles.Items.Add("Band", lItem)
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' 23 fixed names plus Vee Front, which is added only when giGarmentType is neither
                ' 5 nor 3. Example: type 1 gives 24 entries with Vee Front just before Diagonal,
                ' and type 3 gives 23.
                Case "Box"  '*** Cape
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Funnel", lItem)
                    lstFNeckStyles.Items.Add("Built Up", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    lstFNeckStyles.Items.Add("Band", lItem)
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    ' Both comparisons are joined with And, so the entry is skipped as soon as the
                    ' type equals either 5 or 3. The same two-value test recurs in most Cases
                    ' below and always governs Vee Front.
                    If giGarmentType <> 5 And giGarmentType <> 3 Then
                        lstFNeckStyles.Items.Add("Vee Front", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' The most heavily filtered list: 25 fixed names plus six conditional ones. Worked
                ' counts: type 5 drops all six and gives 25. Type 4 drops Draped, Cowl and Pleated
                ' Cowl but keeps Surplice, Band and Vee Front, giving 28. Type 3 keeps everything
                ' except Vee Front, giving 30. Any other type gets all 31.
                Case "Sleeveless"  '*** Shell
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Funnel", lItem)
                    lstFNeckStyles.Items.Add("Built Up", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    ' In this Case Draped is withheld for types 4 and 5, while Case Else withholds
                    ' it only for type 5. The same garment type can therefore see Draped under one
                    ' style and not under another.
                    If giGarmentType <> 4 And giGarmentType <> 5 Then
                        lstFNeckStyles.Items.Add("Draped", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    ' Surplice and Band each carry their own identical test, so changing the rule
                    ' for one leaves the other as it is.
                    If giGarmentType <> 5 Then
                        lstFNeckStyles.Items.Add("Surplice", lItem)
                    End If
                    If giGarmentType <> 5 Then
                        lstFNeckStyles.Items.Add("Band", lItem)
                    End If
                    ' Cowl and Pleated Cowl come only from this Case, Tee Shirt and Case Else, and
                    ' each time they are withheld for types 4 and 5.
                    If giGarmentType <> 5 And giGarmentType <> 4 Then
                        lstFNeckStyles.Items.Add("Cowl", lItem)
                    End If
                    If giGarmentType <> 5 And giGarmentType <> 4 Then
                        lstFNeckStyles.Items.Add("Pleated Cowl", lItem)
                    End If
                    ' Pleated and Shirred are unconditional here, whereas Case Else withholds them
                    ' from the Trench Coat style.
                    lstFNeckStyles.Items.Add("Pleated", lItem)
                    lstFNeckStyles.Items.Add("Shirred", lItem)
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    ' Vee Front is added last before Diagonal, so for types 3 and 5 the entry just
                    ' before Diagonal is Taj.
                    If giGarmentType <> 5 And giGarmentType <> 3 Then
                        lstFNeckStyles.Items.Add("Vee Front", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' Matches the Sleeveless list entry for entry, including all six garment-type
                ' tests, except that Funnel is absent. Each count is therefore one lower: 24 for
                ' type 5, 27 for type 4, 29 for type 3 and 30 for any other type.
                Case "Tee Shirt"  '*** T-Shirt
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Built Up", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    If giGarmentType <> 4 And giGarmentType <> 5 Then
                        lstFNeckStyles.Items.Add("Draped", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    If giGarmentType <> 5 Then
                        lstFNeckStyles.Items.Add("Surplice", lItem)
                    End If
                    If giGarmentType <> 5 Then
                        lstFNeckStyles.Items.Add("Band", lItem)
                    End If
                    If giGarmentType <> 5 And giGarmentType <> 4 Then
                        lstFNeckStyles.Items.Add("Cowl", lItem)
                    End If
                    If giGarmentType <> 5 And giGarmentType <> 4 Then
                        lstFNeckStyles.Items.Add("Pleated Cowl", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Pleated", lItem)
                    lstFNeckStyles.Items.Add("Shirred", lItem)
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    If giGarmentType <> 5 And giGarmentType <> 3 Then
                        lstFNeckStyles.Items.Add("Vee Front", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' Only the four names that open most other lists, and none depends on garment
                ' type. Straight Vee is not offered.
                Case "Dress Shirt"  '*** Tee/Dress Shirt Neckline
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                ' Eight fixed names: the Dress Shirt four plus Straight Vee, Curved Vee,
                ' Sweetheart and Square. Boat and Vee Boat are not offered.
                Case "Inset Yoke"  '*** Western Style Shirt
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                ' 21 fixed names up to Surplice, then Straight and Sabrina for type 2 only, then
                ' five more. That gives 26 entries for most types and 28 for type 2. Band and Vee
                ' Front are not offered here.
                Case "Peplum"  '*** Blouse style 13
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Funnel", lItem)
                    lstFNeckStyles.Items.Add("Built Up", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    lstFNeckStyles.Items.Add("Surplice", lItem)
                    ' Unlike the inequality tests elsewhere, this is an equality test. Straight
                    ' and Sabrina appear for type 2 alone, so every other type, including unknown
                    ' ones, goes without them.
                    If giGarmentType = 2 Then
                        lstFNeckStyles.Items.Add("Straight", lItem)
                    End If
                    If giGarmentType = 2 Then
                        lstFNeckStyles.Items.Add("Sabrina", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Pleated", lItem)
                    lstFNeckStyles.Items.Add("Shirred", lItem)
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' The same as Peplum except that Vee Front is added before Diagonal when the type
                ' is not 3 or 5. Example: type 2 gives 29 entries, types 3 and 5 give 26 each, and
                ' type 1 gives 27.
                Case "Crop Top", "Cropped"  '*** Blouse style 13
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Funnel", lItem)
                    lstFNeckStyles.Items.Add("Built Up", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    lstFNeckStyles.Items.Add("Surplice", lItem)
                    If giGarmentType = 2 Then
                        lstFNeckStyles.Items.Add("Straight", lItem)
                    End If
                    If giGarmentType = 2 Then
                        lstFNeckStyles.Items.Add("Sabrina", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Pleated", lItem)
                    lstFNeckStyles.Items.Add("Shirred", lItem)
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    If giGarmentType <> 5 And giGarmentType <> 3 Then
                        lstFNeckStyles.Items.Add("Vee Front", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' 22 fixed names with no garment-type tests. The list ends at Taj and has no
                ' Surplice, Band, Pleated, Shirred or Diagonal.
                Case "Tie Front"  '*** Blouse style 14
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Funnel", lItem)
                    lstFNeckStyles.Items.Add("Built Up", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                ' Five style names share this list. There are 16 fixed names before Surplice and
                ' Band, which are dropped for type 5, then Stepped, Taj, an optional Vee Front and
                ' Diagonal. Counts: type 5 gives 19, type 3 gives 21, any other type gives 22.
                ' Boat, Vee Boat, Funnel and Built Up are never offered.
                Case "Oversized Shirt", "Oversized", "Casual Shirt", "Casual", "Caftan"  '*** Blouse style 18
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    If giGarmentType <> 5 Then
                        lstFNeckStyles.Items.Add("Surplice", lItem)
                    End If
                    If giGarmentType <> 5 Then
                        lstFNeckStyles.Items.Add("Band", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    If giGarmentType <> 5 And giGarmentType <> 3 Then
                        lstFNeckStyles.Items.Add("Vee Front", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' 14 fixed names with nothing depending on garment type. Boat is skipped while Vee
                ' Boat is kept.
                Case "Pinafore Vest"  '*** Blouse style 21
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                ' 20 fixed names: the Pinafore Vest set plus Built Up, Shelley, Sally, Horseshoe,
                ' Lapel and Shawl. No garment-type tests.
                Case "Classic Vest"  '*** Blouse style 22
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Built Up", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                ' 22 fixed names up to Band, then a block of three for types 2, 3 and 7, then
                ' Stepped, Taj, an optional Vee Front and Diagonal. Worked counts: type 2 or 7
                ' gives 29. Type 3 gives 28, because it gets the block but not Vee Front. Type 5
                ' gives 25, and any other type gives 26.
                Case "Swing", "Tent", "Waistband"  '*** Blouse style 23
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Funnel", lItem)
                    lstFNeckStyles.Items.Add("Built Up", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    lstFNeckStyles.Items.Add("Surplice", lItem)
                    lstFNeckStyles.Items.Add("Band", lItem)
                    ' The nested Select Case keeps the three-type rule in one place. It has no
                    ' Case Else, so types other than 2, 3 and 7 pass through without adding
                    ' anything.
                    Select Case giGarmentType
                        Case 2, 3, 7
                            lstFNeckStyles.Items.Add("Draped", lItem)
                            lstFNeckStyles.Items.Add("Straight", lItem)
                            lstFNeckStyles.Items.Add("Sabrina", lItem)
                    End Select
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    If giGarmentType <> 5 And giGarmentType <> 3 Then
                        lstFNeckStyles.Items.Add("Vee Front", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' Four style names share 21 fixed names with no garment-type tests. Surplice and
                ' Band are added unconditionally here, unlike in most other Cases.
                Case "Yoked Swing", "Cape", "Swing Cape", "Poncho"  '*** Blouse style 24
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    lstFNeckStyles.Items.Add("Surplice", lItem)
                    lstFNeckStyles.Items.Add("Band", lItem)
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' Five fixed names. Jeweled Vee, Crew and Curved Vee are left out.
                Case "Capelet"  '*** Blouse style 25
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                ' Draped is unconditional here, unlike in Sleeveless and Tee Shirt. Counts: 24 for
                ' type 5, and 26 for type 3, which keeps Surplice and Band but not Vee Front. Any
                ' other type gives 27.
                Case "Tank"  '*** Blouse style 26
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Funnel", lItem)
                    lstFNeckStyles.Items.Add("Built Up", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    lstFNeckStyles.Items.Add("Draped", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    If giGarmentType <> 5 Then
                        lstFNeckStyles.Items.Add("Surplice", lItem)
                    End If
                    If giGarmentType <> 5 Then
                        lstFNeckStyles.Items.Add("Band", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    If giGarmentType <> 5 And giGarmentType <> 3 Then
                        lstFNeckStyles.Items.Add("Vee Front", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' Two names only. This is one of the few Cases that offers Straight without a
                ' garment-type test.
                Case "Sundress"  '*** Blouse style 27
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Straight", lItem)
                ' 14 fixed names, then Surplice unless the type is 5, then Stepped, Taj, an
                ' optional Vee Front and Diagonal. Counts: 17 for type 5, 18 for type 3, 19
                ' otherwise. Band is never offered here.
                Case "Halter"  '*** Blouse style 28
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    If giGarmentType <> 5 Then
                        lstFNeckStyles.Items.Add("Surplice", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    If giGarmentType <> 5 And giGarmentType <> 3 Then
                        lstFNeckStyles.Items.Add("Vee Front", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' Three style names share 20 fixed names ahead of the Surplice and Band tests.
                ' Totals are 23 for type 5, 25 for type 3 and 26 for any other type.
                Case "Dolman", "Kimono", "Jumper"  '*** Blouse style 32
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Funnel", lItem)
                    lstFNeckStyles.Items.Add("Built Up", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    If giGarmentType <> 5 Then
                        lstFNeckStyles.Items.Add("Surplice", lItem)
                    End If
                    If giGarmentType <> 5 Then
                        lstFNeckStyles.Items.Add("Band", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    If giGarmentType <> 5 And giGarmentType <> 3 Then
                        lstFNeckStyles.Items.Add("Vee Front", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' 11 fixed names, with Vee Front last unless the type is 3 or 5. There is no
                ' Diagonal here, so the list is 11 or 12 entries long.
                Case "Raglan"  '*** Blouse style 33
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    If giGarmentType <> 5 And giGarmentType <> 3 Then
                        lstFNeckStyles.Items.Add("Vee Front", lItem)
                    End If
                ' Four fixed names with no garment-type tests.
                Case "Strapped"  '*** Blouse style 34
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                ' Two fixed names, the same length as Sundress. These are the shortest lists on
                ' the non-yoke path.
                Case "Off Shoulder"
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                ' 28 names with no type test, more unconditional entries than any other Case. Vee
                ' Front is added for types other than 3 and 5, giving 28 or 29 entries.
                Case "Slant Seam"  '*** Blouse style 35
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Funnel", lItem)
                    lstFNeckStyles.Items.Add("Built Up", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    lstFNeckStyles.Items.Add("Draped", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    lstFNeckStyles.Items.Add("Surplice", lItem)
                    lstFNeckStyles.Items.Add("Band", lItem)
                    lstFNeckStyles.Items.Add("Straight", lItem)
                    lstFNeckStyles.Items.Add("Sabrina", lItem)
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    If giGarmentType <> 5 And giGarmentType <> 3 Then
                        lstFNeckStyles.Items.Add("Vee Front", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' 21 fixed names, none tied to garment type. Funnel, Built Up, Surplice and Band
                ' are not offered.
                Case "Straight Arm"  '*** Blouse style 36
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
                ' Any UStyle not named above gets this list. Draped and Band are dropped for type
                ' 5, Cowl and Pleated Cowl for types 4 and 5, Vee Front for types 3 and 5, and
                ' Pleated and Shirred for the Trench Coat style. Example: an unmatched style of
                ' type 1 gets 33 entries and a Trench Coat of type 1 gets 31. An unmatched style
                ' of type 5 gets 28 and a Trench Coat of type 5 gets 26.
                Case Else
                    lstFNeckStyles.Items.Add("Jewel", lItem)
                    lstFNeckStyles.Items.Add("Jeweled Vee", lItem)
                    lstFNeckStyles.Items.Add("Crew", lItem)
                    lstFNeckStyles.Items.Add("Scoop", lItem)
                    lstFNeckStyles.Items.Add("Straight Vee", lItem)
                    lstFNeckStyles.Items.Add("Curved Vee", lItem)
                    lstFNeckStyles.Items.Add("Boat", lItem)
                    lstFNeckStyles.Items.Add("Vee Boat", lItem)
                    lstFNeckStyles.Items.Add("Sweetheart", lItem)
                    lstFNeckStyles.Items.Add("Square", lItem)
                    lstFNeckStyles.Items.Add("Funnel", lItem)
                    lstFNeckStyles.Items.Add("Built Up", lItem)
                    lstFNeckStyles.Items.Add("Shelley", lItem)
                    lstFNeckStyles.Items.Add("Sally", lItem)
                    If giGarmentType <> 5 Then
                        lstFNeckStyles.Items.Add("Draped", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Triangle", lItem)
                    lstFNeckStyles.Items.Add("Keyhole", lItem)
                    lstFNeckStyles.Items.Add("Diamond", lItem)
                    lstFNeckStyles.Items.Add("Horseshoe", lItem)
                    lstFNeckStyles.Items.Add("Lapel", lItem)
                    lstFNeckStyles.Items.Add("Shawl", lItem)
                    lstFNeckStyles.Items.Add("Surplice", lItem)
                    If giGarmentType <> 5 Then
                        lstFNeckStyles.Items.Add("Band", lItem)
                    End If
                    If giGarmentType <> 5 And giGarmentType <> 4 Then
                        lstFNeckStyles.Items.Add("Cowl", lItem)
                    End If
                    If giGarmentType <> 5 And giGarmentType <> 4 Then
                        lstFNeckStyles.Items.Add("Pleated Cowl", lItem)
                    End If
                    ' Straight and Sabrina are unconditional in this fallback. Peplum and Crop Top
                    ' limit them to type 2, and the Swing group limits them to types 2, 3 and 7.
                    lstFNeckStyles.Items.Add("Straight", lItem)
                    lstFNeckStyles.Items.Add("Sabrina", lItem)
                    ' Trench Coat reaches this test because no Case above lists it. If a Case for
                    ' that style were added above, these two tests would no longer run for it.
                    If udtStyleText.UStyle <> "Trench Coat" Then
                        lstFNeckStyles.Items.Add("Pleated", lItem)
                    End If
                    If udtStyleText.UStyle <> "Trench Coat" Then
                        lstFNeckStyles.Items.Add("Shirred", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Stepped", lItem)
                    lstFNeckStyles.Items.Add("Taj", lItem)
                    If giGarmentType <> 5 And giGarmentType <> 3 Then
                        lstFNeckStyles.Items.Add("Vee Front", lItem)
                    End If
                    lstFNeckStyles.Items.Add("Diagonal", lItem)
            End Select

            ' Runs on every non-yoke path. The stored FNeckline text is compared with the names
            ' just added, so a match requires identical spelling. A neckline saved under an
            ' earlier style or garment type that the new list no longer offers finds no match.
            lstFNeckStyles.SelectedItem = udtStyleText.FNeckline

        Catch ex As Exception
            ' GetCurrentMethod supplies this method's name at run time, so the error report names
            ' the routine without a hard-coded string.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' After reporting, the method returns normally and the caller gets no exception. The
            ' list keeps whatever was added before the failure, which may be nothing.
            GeneralError(sProcName, ex)
        End Try
    End Sub

#End Region


End Module
