' Fills the front-neckline list box with the neckline names allowed for the dart style stored in
' udtStyle.FDarts, then reselects the neckline saved in udtStyleText.FNeckline. Each dart code has
' its own fixed list, and some entries also depend on the global garment type giGarmentType. Dart
' codes with no branch of their own are handed to LoadFrontNecklinesListBox. The shared style
' records and the garment type must be set before this runs, because they decide both the list
' contents and which entry is selected.
Imports CADEngineCameo.NET
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native

Partial Module modLoadListBoxes

    ''' <summary>
    ''' Rebuilds lstFNeckStyles from scratch on every call. Every explicit branch starts with
    ''' Items.Clear, so calling it again after the dart style changes replaces the old list instead
    ''' of adding to it. Any exception is passed to GeneralError, so the method never throws to its
    ''' caller.
    ''' </summary>
    Friend Sub LoadFrontNecklinesByDartStyles()
        ' Every item is added with this same image index of 6, so all neckline entries in the list
        ' show the same image whichever branch runs.
        Dim iImageIndex As Integer = 6
        Try

            ' The dart code picks the branch. Codes that share a branch, such as 3, 5 and 16 or 15
            ' and 18, get identical lists. A code not named here goes to Case Else.
            Select Case udtStyle.FDarts
                ' Diagonal darts offer only six necklines. Names such as Crew, Boat and Lapel are
                ' not offered here.
                Case 7  '*** DIAGONAL
                    lstFNeckStyles.Items.Clear()
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Horseshoe", iImageIndex)
                ' Classical and kimono darts get the largest list. It has 27 entries, or 25 when
                ' giGarmentType is 4, because Straight and Sabrina are then left out. Example:
                ' FDarts = 5 with giGarmentType = 4 loads Jewel through Band (22 entries), then
                ' Stepped, Taj and Diagonal, for 25.
                Case 3, 5, 16 '*** CLASSICAL AND KIMONO
                    lstFNeckStyles.Items.Clear()
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Funnel", iImageIndex)
                    lstFNeckStyles.Items.Add("Built Up", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Horseshoe", iImageIndex)
                    lstFNeckStyles.Items.Add("Lapel", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    lstFNeckStyles.Items.Add("Surplice", iImageIndex)
                    lstFNeckStyles.Items.Add("Band", iImageIndex)
                    ' The garment-type check is done per item, so Straight and Sabrina keep their
                    ' place between Band and Stepped whenever they are allowed.
                    If giGarmentType <> 4 Then lstFNeckStyles.Items.Add("Straight", iImageIndex)
                    If giGarmentType <> 4 Then lstFNeckStyles.Items.Add("Sabrina", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)
                    lstFNeckStyles.Items.Add("Diagonal", iImageIndex)

                ' Princess darts drop Boat, Vee Boat, Funnel, Horseshoe, Straight and Sabrina from
                ' the classical list. They add Vee Front, which is conditional and appears in no
                ' other branch.
                Case 4  '*** PRINCESS DARTS
                    lstFNeckStyles.Items.Clear()
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Built Up", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Lapel", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    lstFNeckStyles.Items.Add("Surplice", iImageIndex)
                    lstFNeckStyles.Items.Add("Band", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)

                    ' Vee Front is left out when giGarmentType is 3 or 5. VB's And evaluates both
                    ' comparisons, which is harmless for these plain integer tests. Example:
                    ' giGarmentType = 3 gives the 20 fixed names plus Diagonal, 21 entries;
                    ' giGarmentType = 1 gives 22, with Vee Front just before Diagonal.
                    If giGarmentType <> 5 And giGarmentType <> 3 Then lstFNeckStyles.Items.Add("Vee Front", iImageIndex)
                    lstFNeckStyles.Items.Add("Diagonal", iImageIndex)

                ' Napkin darts use the same 20 names as code 13 except Built Up, and always end
                ' with Diagonal.
                Case 8  '*** NAPKIN DARTS
                    lstFNeckStyles.Items.Clear()
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Lapel", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    lstFNeckStyles.Items.Add("Surplice", iImageIndex)
                    lstFNeckStyles.Items.Add("Band", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)
                    lstFNeckStyles.Items.Add("Diagonal", iImageIndex)

                ' One-piece darts match the classical list except that Horseshoe and Sabrina are
                ' missing and Straight is always present, whatever the garment type. That makes 25
                ' entries.
                Case 9  '*** ONE PIECE DARTS
                    lstFNeckStyles.Items.Clear()
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Funnel", iImageIndex)
                    lstFNeckStyles.Items.Add("Built Up", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Lapel", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    lstFNeckStyles.Items.Add("Surplice", iImageIndex)
                    lstFNeckStyles.Items.Add("Band", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)
                    lstFNeckStyles.Items.Add("Diagonal", iImageIndex)
                ' Code 13 gets the princess-dart names without Vee Front and with no garment-type
                ' checks, 21 entries in all.
                Case 13
                    lstFNeckStyles.Items.Clear()
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Built Up", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Lapel", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    lstFNeckStyles.Items.Add("Surplice", iImageIndex)
                    lstFNeckStyles.Items.Add("Band", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)
                    lstFNeckStyles.Items.Add("Diagonal", iImageIndex)

                ' Code 6 is the smallest list, with only Jewel and Scoop.
                Case 6
                    lstFNeckStyles.Items.Clear()
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)

                ' Code 10 is the one-piece list without Straight, 24 entries, with no garment-type
                ' checks.
                Case 10
                    lstFNeckStyles.Items.Clear()
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)
                    lstFNeckStyles.Items.Add("Funnel", iImageIndex)
                    lstFNeckStyles.Items.Add("Built Up", iImageIndex)
                    lstFNeckStyles.Items.Add("Shelley", iImageIndex)
                    lstFNeckStyles.Items.Add("Sally", iImageIndex)
                    lstFNeckStyles.Items.Add("Triangle", iImageIndex)
                    lstFNeckStyles.Items.Add("Keyhole", iImageIndex)
                    lstFNeckStyles.Items.Add("Diamond", iImageIndex)
                    lstFNeckStyles.Items.Add("Lapel", iImageIndex)
                    lstFNeckStyles.Items.Add("Shawl", iImageIndex)
                    lstFNeckStyles.Items.Add("Surplice", iImageIndex)
                    lstFNeckStyles.Items.Add("Band", iImageIndex)
                    lstFNeckStyles.Items.Add("Stepped", iImageIndex)
                    lstFNeckStyles.Items.Add("Taj", iImageIndex)
                    lstFNeckStyles.Items.Add("Diagonal", iImageIndex)

                ' Panel darts stop after the first ten common names (Jewel to Square). None of the
                ' later styles, including Diagonal, are offered.
                Case 14   '*** PANEL
                    lstFNeckStyles.Items.Clear()
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)

                ' Codes 15 and 18 load exactly the same ten names as the panel branch. A change to
                ' either list must be made in both places if they are to stay the same.
                Case 15, 18 '*** CORELESS AND BOUND 
                    lstFNeckStyles.Items.Clear()
                    lstFNeckStyles.Items.Add("Jewel", iImageIndex)
                    lstFNeckStyles.Items.Add("Jeweled Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Crew", iImageIndex)
                    lstFNeckStyles.Items.Add("Scoop", iImageIndex)
                    lstFNeckStyles.Items.Add("Straight Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Curved Vee", iImageIndex)
                    lstFNeckStyles.Items.Add("Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Vee Boat", iImageIndex)
                    lstFNeckStyles.Items.Add("Sweetheart", iImageIndex)
                    lstFNeckStyles.Items.Add("Square", iImageIndex)

                ' Any other dart code, including 0 or an unknown value, is left to
                ' LoadFrontNecklinesListBox. This method does not clear the list itself on this
                ' path.
                Case Else
                    LoadFrontNecklinesListBox()
            End Select
            ' The selection is restored by matching the stored neckline text, not by position. The
            ' same name can therefore sit at a different index in each branch. A saved neckline
            ' can only be matched if the current branch added that exact string. Renaming an entry
            ' or removing it from a branch stops that neckline from being reselected.
            lstFNeckStyles.SelectedItem = udtStyleText.FNeckline

        Catch ex As Exception

            ' The current method's name, found through reflection, becomes the message header. It
            ' stays correct if the code is copied into another routine.
            Dim sMsgHeader As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' Errors from filling the list or from setting the selection both end up here. The
            ' list may then be only partly filled.
            GeneralError(sMsgHeader, ex)

        End Try
    End Sub

End Module
