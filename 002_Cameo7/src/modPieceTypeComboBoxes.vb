''' <summary>
''' Fills the piece-type drop-down on the pattern info form with the piece names that suit the
''' current style's garment type. The single routine reads the garment type from the shared udtStyle
''' record, picks one Select Case branch and appends that branch's fixed strings to cboPiecetype's
''' item list, in the order they will be shown. Nothing here clears the list or selects an entry, so
''' udtStyle.sGarmentType must already be set, and the list emptied, before the call. A garment type
''' outside the named cases still gets a list, from the fallback branch.
''' </summary>
Module modPieceTypeComboBoxes

	''' <summary>
	''' Only appends: each call adds one branch's strings after whatever the combo already holds, so
	''' two calls with no clearing in between leave every name listed twice. Because the list is
	''' built only from these adds, an entry's index is its position within the chosen branch,
	''' counting from zero.
	''' </summary>
	Friend Sub LoadPieceIDCombo()
		' The branch is chosen by comparing the garment type with the Case strings, and a value
		' matching none of them, such as a differently spelled type, lands in Case Else instead of
		' leaving the list empty.
		Select Case udtStyle.sGarmentType
			' Cup and band garments get 15 entries with no sleeves, collars or facings, and this
			' is the only branch offering the cup pieces, Center Piece, Band and Strap. For
			' example "Corset" matches here, and the list opens with Front at index 0 and ends
			' with Strap at index 14.
			Case "Bra", "Corset"
				' Front, Side Front, Back, Side Back and Side Panel open every branch in this same
				' order, so these five names keep indexes 0 to 4 whatever the garment type.
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Panel")
				' Cup pieces come as a plain upper and lower piece plus a right and a left variant
				' of each, six cup entries in all.
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Upper Cup")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Lower Cup")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Upper Cup Right")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Upper Cup Left")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Lower Cup Right")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Lower Cup Left")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Center Piece")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Band")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Strap")

			' Tops get 31 entries: bodice variants, sleeves, closures, collars, facings, yokes and
			' applied pockets, but no waistband or skirt pieces.
			Case "Shirt", "Blouse", "Sheath"
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Panel")
				' Kimono and raglan entries repeat the Front, Side Front, Back and Side Back set,
				' and raglan also has its own Side Panel.
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Side Panel")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Side Back")
				' The sleeve, placket, cuff, collar, hood, facing and yoke entries from here to
				' Yoke Back recur in the same order in the Leotard, Dress/Jacket, Bodysuit and
				' fallback branches, so an edit meant for all of those garments has to be made in
				' each branch.
				frmPatternInfo.cboPiecetype.Properties.Items.Add("One Piece Sleeve")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Two Piece Sleeve")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Sleeve")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Placket")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Cuff")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Straight Collar")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Flat Collar")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Hood")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front Neck Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back Neck Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front Arm Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back Arm Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Yoke Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Yoke Back")
                ' Applied pockets come as an upper and a lower entry in every branch that has
                ' pockets except Skirt/Pants, which offers a single Applied Pocket.
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Upper Applied Pocket")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Lower Applied Pocket")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Shoulder Strap")

            ' Gets the same 31 entries as the Shirt branch with Crotch Panel inserted after Side
            ' Panel, giving 32. That insertion shifts every later index by one: Hood is index 21
            ' for a Shirt but 22 for a Leotard.
            Case "Leotard"
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Panel")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Crotch Panel")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Side Panel")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("One Piece Sleeve")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Two Piece Sleeve")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Sleeve")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Placket")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Cuff")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Straight Collar")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Flat Collar")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Hood")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front Neck Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back Neck Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front Arm Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back Arm Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Yoke Front")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Yoke Back")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Upper Applied Pocket")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Lower Applied Pocket")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Shoulder Strap")

            ' Dresses and jackets get 40 entries: the Shirt set plus two peplum pieces, four skirt
            ' panels, a waistband and the two inset pocket pieces.
            Case "Dress", "Jacket"
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Panel")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Side Panel")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("One Piece Sleeve")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Two Piece Sleeve")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Sleeve")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Placket")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Cuff")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Straight Collar")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Flat Collar")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Hood")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front Neck Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back Neck Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front Arm Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back Arm Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Yoke Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Yoke Back")
				' Peplum and skirt panel entries appear only here and in Case Else;
				' Bodysuit/Jumpsuit/Coverall has a waistband but none of these.
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Peplum Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Peplum Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Skirt Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Skirt Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Skirt Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Skirt Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Waistband")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Upper Applied Pocket")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Lower Applied Pocket")
                ' Inset pockets come as an upper and an under piece, offered in the Dress/Jacket,
                ' Bodysuit/Jumpsuit/Coverall, Skirt/Pants and fallback branches but not in the
                ' Bra/Corset, Shirt or Leotard lists.
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Upper Inset Pocket")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Under Inset Pocket")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Shoulder Strap")

            ' One-piece garments get 34 entries: the Shirt set plus a waistband and the two inset
            ' pocket pieces. For "Coverall", Waistband lands at index 28, right after Yoke Back,
            ' and Shoulder Strap closes the list at index 33.
            Case "Bodysuit", "Jumpsuit", "Coverall"
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Panel")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Side Panel")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("One Piece Sleeve")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Two Piece Sleeve")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Sleeve")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Placket")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Cuff")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Straight Collar")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Flat Collar")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Hood")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front Neck Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back Neck Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front Arm Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back Arm Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Yoke Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Yoke Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Waistband")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Upper Applied Pocket")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Lower Applied Pocket")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Upper Inset Pocket")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Under Inset Pocket")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Shoulder Strap")

            ' Lower-body garments get the shortest list, 11 entries. It keeps only the five
            ' opening names and adds waist finishing and pockets, with no sleeve, collar or yoke
            ' entries.
            Case "Skirt", "Pants"
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Panel")
				' Waist finishing here can be a waistband or front and back waist facings, and the
				' waist facings are offered in no other branch.
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Waistband")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front Waist Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back Waist Facing")
				' A single Applied Pocket name, not split into upper and lower, so a skirt's
				' pocket entry carries different text from the pocket entries of every other
				' branch.
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Applied Pocket")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Upper Inset Pocket")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Under Inset Pocket")

			' The fallback for any other garment type has 44 entries: the Dress/Jacket set with
			' four Pant pieces inserted after Yoke Back. It still leaves out the cup, band, crotch
			' panel and waist facing entries.
			Case Else
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Side Panel")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Kimono Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Side Panel")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("One Piece Sleeve")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Two Piece Sleeve")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Raglan Sleeve")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Placket")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Cuff")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Straight Collar")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Flat Collar")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Hood")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front Neck Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back Neck Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Front Arm Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Back Arm Facing")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Yoke Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Yoke Back")
				' Pant pieces exist only in this fallback; a "Pants" garment goes to the
				' Skirt/Pants branch and never sees them.
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Pant Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Pant Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Pant Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Pant Side Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Peplum Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Peplum Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Skirt Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Skirt Side Front")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Skirt Back")
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Skirt Side Back")
				' With the pant pieces ahead of it, Waistband sits at index 38 here against 34 in
				' Dress/Jacket and 28 in Bodysuit/Jumpsuit/Coverall. An entry's index therefore
				' only identifies a piece within one garment type's list.
				frmPatternInfo.cboPiecetype.Properties.Items.Add("Waistband")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Upper Applied Pocket")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Lower Applied Pocket")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Upper Inset Pocket")
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Under Inset Pocket")
                ' Shoulder Strap is the last entry in every branch except Bra/Corset, which ends
                ' with Strap, and Skirt/Pants, which ends with Under Inset Pocket.
                frmPatternInfo.cboPiecetype.Properties.Items.Add("Shoulder Strap")

            End Select
	End Sub

End Module
