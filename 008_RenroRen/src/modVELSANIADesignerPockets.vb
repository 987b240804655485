''' <summary>
''' Narrows the pocket choices in the style gallery to those that fit the garment currently being
''' designed. Each routine reads the shared style records in modStructures (upper and lower style,
''' length, waist and pocket). It passes False to modGalleryItems.SetGalleryItemVisible for the
''' pocket item numbers that do not fit. If the stored pocket is one of those numbers, it resets the
''' pocket to 0 with the text "No Pocket". Most routines then look up the gallery index of the
''' stored pocket and check that item, so the gallery selection matches the record. Every routine
''' except the toddler one first reloads the module-level GalleryGrp from the first group of
''' galleryStyle.
''' </summary>
Module modVELSANIADesignerPockets
	
	''' <summary>
	''' Scratch gallery index shared by the routines. It only carries the result of
	''' GetGalleryItemIndex to the Checked assignment that follows.
	''' </summary>
	Private iIndex As Integer = 0
	''' <summary>
	''' Shared gallery group. The toddler routine does not reload it, so it works on whatever group
	''' another routine last assigned here. If no other routine has run yet, it works on the empty
	''' group created at initialisation.
	''' </summary>
	Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
	''' <summary>
	''' Never assigned in the module, so it stays False. It is the visibility value passed by the
	''' toddler routine only; the other routines use a local False instead.
	''' </summary>
	Private bVisible As Boolean = False
	
	Friend Sub VELSANIASetIntegratedBlousePocketsVisible()
		'------------------------------------------------------------------------------
		'called by:VELSANIASetStyleLPocket, VELSANIASetStyleULength
		'
		'calls: None
		'Compatible DUDs and CLBs: set 5, 6 and 7
		'------------------------------------------------------------------------------
		
		Dim bVisibility As Boolean = False
		' Any exception raised by the group lookup, the visibility calls or the item access is
		' passed to GeneralError with this method's name instead of reaching the caller.
		Try
			GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)
			
			' Hides items 5, 6, 7, 9 and 10 for every blouse, whatever its style. The reset below
			' covers exactly the same numbers, so the item checked at the end is never one of
			' these.
			modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisibility)
			modGalleryItems.SetGalleryItemVisible(GalleryGrp, 7, bVisibility)
			modGalleryItems.SetGalleryItemVisible(GalleryGrp, 9, bVisibility)
			modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisibility)
			modGalleryItems.SetGalleryItemVisible(GalleryGrp, 10, bVisibility)
			
			' The record is cleared only after the items are hidden. Doing it in this order means
			' a stored pocket that is no longer offered falls back to 0 before the index lookup.
			Select Case modStructures.udtStyle.LPocket
				Case 5, 6, 7, 9, 10
					modStructures.udtStyle.LPocket = 0
					modStructures.udtStyleText.LPocket = "No Pocket"
			End Select
			'Find Garment Name
			Select Case modStructures.udtStyleText.UStyle
				' The style is matched on its display text, not its number. A name that differs
				' from these strings in any way, including letter case, gets no extra restriction.
				Case "Formal Vest", "Crossover Wrap", "Cropped", "Box", "Tie Front", "Shrug", "Classic Vest", "Pinafore Vest", "Pinafore", "Bolero Vest", "Bolero", "Crop Top", "Capelet", "Layered Cape", "Deco Cape", "Pleated Shrug", "Petal Capelet"
					' For the styles listed above, items 3 and 8 are also hidden. Example: for
					' "Bolero" with LPocket 8, the first reset does not match 8, this one sets it
					' to 0, and the item for pocket 0 is then checked.
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 3, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 8, bVisibility)
					Select Case modStructures.udtStyle.LPocket
						Case 3, 8
							'remove concealed, in-seam and patch
							modStructures.udtStyle.LPocket = 0
							modStructures.udtStyleText.LPocket = "No Pocket"
					End Select
			End Select
			
			' Converts the pocket number into a position in the group, because Items is indexed by
			' position, not by pocket number.
			iIndex = modGalleryItems.GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.LPocket)
			GalleryGrp.Items(iIndex).Checked = True
			
		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
		End Try
		
	End Sub
	
	''' <summary>
	''' Applies two independent restrictions, one by upper length and one by lower style. Both can
	''' apply together, and a pocket cleared by the first stays 0 through the second.
	''' </summary>
	Friend Sub VELSANIASetIntegratedDressPocketsVisible()
		'------------------------------------------------------------------------------
		'called by:VELSANIASetStyleLPocket, VELSANIASetStyleULength
		'
		'calls: None
		'Compatible DUDs and CLBs: set 3 and 8,  in-seam, and/or patch (upper body): 1, 3 and 8
		'------------------------------------------------------------------------------
		
		Dim bVisibility As Boolean = False
		Try
			GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)
			
			' Lengths 3 and 4 hide items 5, 6, 7 and 9. Other lengths skip this block and are
			' restricted only by the style check below.
			Select Case modStructures.udtStyle.ULength
				Case 3, 4
					'1 piece dress
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 7, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 9, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisibility)
					
					'shouldn't be Culotte Length it should be just a length 1 dress
					Select Case modStructures.udtStyle.LPocket
						Case 5, 6, 7, 9
							modStructures.udtStyle.LPocket = 0
							modStructures.udtStyleText.LPocket = "No Pocket"
					End Select
			End Select
			
			' Styles 4, 7 and 15 hide items 1, 2 and 8. Example: length 3, style 15 and LPocket 2
			' leaves the first reset untouched (2 is not in 5, 6, 7, 9), and this block sets the
			' pocket to 0.
			Select Case modStructures.udtStyle.LStyle
				Case 4, 7, 15 'Classic Dress, Low Collar Dress, Gored Dress
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 1, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 2, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 8, bVisibility)
					'remove concealed, in-seam and patch pockets
					Select Case modStructures.udtStyle.LPocket
						Case 1, 2, 8
							modStructures.udtStyle.LPocket = 0
							modStructures.udtStyleText.LPocket = "No Pocket"
					End Select
			End Select
			
			iIndex = modGalleryItems.GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.LPocket)
			GalleryGrp.Items(iIndex).Checked = True
			
		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
		End Try
		
	End Sub
	
	''' <summary>
	''' Unlike the other routines, the index lookup and check happen only inside the restricting
	''' branch. Lengths 1 and 2 change neither the gallery nor the selection.
	''' </summary>
	Friend Sub VELSANIASetIntegratedJumpsuitPocketsVisible()
		'------------------------------------------------------------------------------
		'called by:VELSANIASetStyleLPocket, VELSANIASetStyleULength
		'
		'calls: None
		'Compatible DUDs and CLBs: set 4 and 8,  in-seam, and/or patch (upper body): 1, 4 and 8
		'------------------------------------------------------------------------------
		
		Dim bVisibility As Boolean = False
		Try
			GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)
			
			Select Case modStructures.udtStyle.ULength
				' Lengths 1 and 2 fall into this empty case and keep every pocket item. All other
				' lengths, including unexpected values, take the Case Else branch.
				Case 1, 2
				Case Else
					'across length jumpsuit
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 7, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 9, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisibility)
					
					'shouldn't be Culotte Length it should be just a length 1 dress
					Select Case modStructures.udtStyle.LPocket
						Case 5, 6, 7, 9
							modStructures.udtStyle.LPocket = 0
							modStructures.udtStyleText.LPocket = "No Pocket"
					End Select
					
					' Runs only after the reset above, so LPocket here is never 5, 6, 7 or 9.
					iIndex = modGalleryItems.GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.LPocket)
					GalleryGrp.Items(iIndex).Checked = True
			End Select
			
		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
		End Try
		
	End Sub
	
	''' <summary>
	''' Restricts the pockets by the lower style's display text. For styles not named in any list,
	''' it restricts by the waist number instead.
	''' </summary>
	Friend Sub VELSANIASetIntegratedPantsPocketsVisible()
		'------------------------------------------------------------------------------
		'called by:VELSANIASetStyleLPocket, VELSANIASetStyleLStyle
		'
		'calls: None
		'Compatible DUDs and CLBs: set 2, 4 and 5
		'------------------------------------------------------------------------------
		
		Dim bVisibility As Boolean = False
		Try
			GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)
			
			Select Case modStructures.udtStyleText.LStyle
				' These three styles keep all pocket items, and the current selection is
				' re-checked unchanged at the end.
				Case "Classic Jeans", "Hip Huggers", "Pull On"
				Case "Sailor"
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 10, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 7, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 9, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisibility)
					
					Select Case modStructures.udtStyle.LPocket
						Case 5, 6, 7, 9, 10
							modStructures.udtStyle.LPocket = 0
							modStructures.udtStyleText.LPocket = "No Pocket"
					End Select
				' This list is the strictest pants group. It also removes item 3, so its reset set
				' is 3, 5, 6, 7, 9 and 10.
				Case "No Sideseam", "Stretch Yoke", "No Ss Boyfriend", "Running Shorts", "Bikini Briefs", "Boxers", "Panel", "Side Placket", "Tap Shorts", "Wrap Pants", "Tights", "Leggings", "Bloomers"
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 10, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 3, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 7, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 9, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisibility)
					
					Select Case modStructures.udtStyle.LPocket
						Case 3, 5, 6, 7, 9, 10
							modStructures.udtStyle.LPocket = 0
							modStructures.udtStyleText.LPocket = "No Pocket"
					End Select
				Case "Sweat Pants", "Pegged", "Briefs", "Work Out", "Inset Panel"
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 7, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 9, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisibility)
					Select Case modStructures.udtStyle.LPocket
						Case 5, 6, 7, 9
							modStructures.udtStyle.LPocket = 0
							modStructures.udtStyleText.LPocket = "No Pocket"
					End Select
				Case Else
					' Reached only for unnamed styles. Waist values 3, 5, 9, 11, 12 and 13 remove
					' items 5, 6, 7 and 9; any other waist leaves the gallery untouched.
					Select Case modStructures.udtStyle.LWaist
						Case 3, 5, 9, 11, 12, 13
							modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisibility)
							modGalleryItems.SetGalleryItemVisible(GalleryGrp, 7, bVisibility)
							modGalleryItems.SetGalleryItemVisible(GalleryGrp, 9, bVisibility)
							modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisibility)
							
							Select Case modStructures.udtStyle.LPocket
								Case 5, 6, 7, 9
									modStructures.udtStyle.LPocket = 0
									modStructures.udtStyleText.LPocket = "No Pocket"
							End Select
					End Select
			End Select
			
			iIndex = modGalleryItems.GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.LPocket)
			GalleryGrp.Items(iIndex).Checked = True
			
		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
		End Try
		
	End Sub
	
	''' <summary>
	''' Runs a style pass and then a waist pass. Each pass hides its own items and clears the pocket
	''' if it matches, so a skirt can lose items from both lists.
	''' </summary>
	Friend Sub VELSANIASetIntegratedSkirtPocketsVisible()
		'------------------------------------------------------------------------------
		'called by:VELSANIASetStyleLPocket, VELSANIASetStyleLStyle
		'
		'calls: None
		'Compatible DUDs and CLBs: set 1, 2, 4, 5, 6 and 7, and 8
		'------------------------------------------------------------------------------
		
		Dim bVisibility As Boolean = False
		Try
			GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)
			
			Select Case modStructures.udtStyleText.LStyle
				' The first twelve styles keep every item in the style pass, but the waist pass
				' below can still restrict them.
				Case "Classic", "Trouser Pleats", "Gored", "Jeans", "Hip Hugger", "Yoked", "A-Line", "Puzzle", "Inset Hem", "Tiered", "Flounced", "Chevron"
				' This group also loses items 1, 2 and 8 as well as 5, 6, 7, 9 and 10. Its reset
				' list covers all eight numbers.
				Case "Paper Bag", "Knife Pleats", "Eight Panel", "Inset Panel"
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 1, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 2, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 8, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 10, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 7, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 9, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisibility)
					Select Case modStructures.udtStyle.LPocket
						Case 1, 2, 5, 6, 7, 8, 9, 10
							modStructures.udtStyle.LPocket = 0
							modStructures.udtStyleText.LPocket = "No Pocket"
					End Select
				Case "Pull On", "Scarf Hem", "Asymmetrical", "Slinky", "Circle", "Handkerchief", "Box Pleats", "Gathered", "Sarong", "Crinoline", "Dirndl", "Petticoat", "Hoop Skirt"
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 10, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 7, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 9, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisibility)
					Select Case modStructures.udtStyle.LPocket
						Case 5, 6, 7, 9, 10
							modStructures.udtStyle.LPocket = 0
							modStructures.udtStyleText.LPocket = "No Pocket"
					End Select
			End Select
			
			' Checked regardless of the style outcome. Example: "Classic" with waist 9 and LPocket
			' 10 passes the style pass untouched, then gets reset to 0 here.
			Select Case modStructures.udtStyle.LWaist
				Case 3, 5, 9, 11
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 10, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 7, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 9, bVisibility)
					modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisibility)
					Select Case modStructures.udtStyle.LPocket
						Case 5, 6, 7, 9, 10
							modStructures.udtStyle.LPocket = 0
							modStructures.udtStyleText.LPocket = "No Pocket"
					End Select
			End Select
			
			' Any pocket still stored here is one that neither pass hid, so the checked item is
			' one that is still offered.
			iIndex = modGalleryItems.GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.LPocket)
			GalleryGrp.Items(iIndex).Checked = True
			
		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
		End Try
		
	End Sub
	
	''' <summary>
	''' Has no Try block, so exceptions reach the caller. It does not check a gallery item
	''' afterwards, so only the record reflects a reset here. It depends on GalleryGrp having been
	''' set by a previous call.
	''' </summary>
	Friend Sub VELSANIASetIntegratedToddlerPockets()
		'called by:VELSANIASetStyleLPocket, VELSANIASetStyleLStyle
		'Compatible DUDs and CLBs: set 1, 2, 3, 5, 6, 7 and 9
		Select Case modStructures.udtStyleText.UStyle
			' Matches on the upper style text, and also on some lower-garment names ("Panel
			' Pants", "Tights", "Sweat Pants") that appear in the upper style field.
			Case "Leotard", "Cape", "Capelet", "Bolero", "Vest", "Dress Shirt", "Shrug", "Panel Pants", "Tights", "Briefs", "Bloomers", "Sweat Pants"
				modGalleryItems.SetGalleryItemVisible(GalleryGrp, 10, bVisible)
				modGalleryItems.SetGalleryItemVisible(GalleryGrp, 3, bVisible)
				modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisible)
				modGalleryItems.SetGalleryItemVisible(GalleryGrp, 7, bVisible)
				modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisible)
				Select Case modStructures.udtStyle.LPocket
					Case 3, 5, 6, 7, 10
						modStructures.udtStyle.LPocket = 0
						modStructures.udtStyleText.LPocket = "No Pocket"
				End Select
				
			Case "Skort" 'pleated
				modGalleryItems.SetGalleryItemVisible(GalleryGrp, 10, bVisible)
				modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisible)
				modGalleryItems.SetGalleryItemVisible(GalleryGrp, 7, bVisible)
				modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisible)
				Select Case modStructures.udtStyle.LPocket
					Case 5, 6, 7, 10
						modStructures.udtStyle.LPocket = 0
						modStructures.udtStyleText.LPocket = "No Pocket"
				End Select
				
			Case "Skirt" 'pleated
				' For skirts, only the gathered, circle and handkerchief cuts are restricted.
				' Every other skirt cut keeps all items in this pass.
				Select Case modStructures.udtStyleText.LStyle
					Case "Gathered", "Circle", "Handkerchief"
						modGalleryItems.SetGalleryItemVisible(GalleryGrp, 10, bVisible)
						modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisible)
						modGalleryItems.SetGalleryItemVisible(GalleryGrp, 7, bVisible)
						modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisible)
						modGalleryItems.SetGalleryItemVisible(GalleryGrp, 3, bVisible)
						Select Case modStructures.udtStyle.LPocket
							Case 3, 5, 6, 7, 10
								modStructures.udtStyle.LPocket = 0
								modStructures.udtStyleText.LPocket = "No Pocket"
						End Select
					Case Else
						
				End Select
				
			' These three styles skip the style pass entirely and can be restricted only by the
			' waist check below.
			Case "Classic Pants", "Jeans", "Culottes" 'all legs
			Case Else 'All women's garments
				modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisible)
				modGalleryItems.SetGalleryItemVisible(GalleryGrp, 7, bVisible)
				modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisible)
				' The reset list here includes 9, although this branch does not hide item 9.
				Select Case modStructures.udtStyle.LPocket
					Case 5, 6, 7, 9
						modStructures.udtStyle.LPocket = 0
						modStructures.udtStyleText.LPocket = "No Pocket"
				End Select
				
		End Select
		' Applies after the style pass for every toddler garment. Waists 3 and 12 remove items 5,
		' 6 and 7, and a pocket already reset above stays 0.
		Select Case modStructures.udtStyle.LWaist
			Case 3, 12
				modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisible)
				modGalleryItems.SetGalleryItemVisible(GalleryGrp, 7, bVisible)
				modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisible)
				Select Case modStructures.udtStyle.LPocket
					Case 5, 6, 7
						modStructures.udtStyle.LPocket = 0
						modStructures.udtStyleText.LPocket = "No Pocket"
				End Select
		End Select
		
	End Sub
	
End Module
