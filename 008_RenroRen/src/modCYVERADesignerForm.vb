' Handles a click in the designer gallery. The public click routine first stores the chosen style.
' It then passes the style group name to a handler picked by the global garment type code, and
' finally redraws. Each handler adjusts dependent option counts, closures, enabled styles or
' gallery captions. The handlers share global navigation state (giNavigation, giNavFlag,
' gsCurrentNav, gsPreviousNav), which a "Style" pick resets and which the move and sort routines
' later use to choose the page to show.
Imports DevExpress.XtraBars.Ribbon

Module modCYVERADesignerForm

	''' <summary>
	''' Shared scratch slot: each caption branch stores the first group of a gallery here just
	''' before passing it to a caption-changing routine, so its value matters only for that call.
	''' </summary>
	Private GalleryGrp As New GalleryItemGroup 'use for some screen/form flags

	''' <summary>
	''' The whole click runs inside one Try, so an exception from the store step, any private
	''' handler or the redraw is reported through GeneralError under this method's name, and the
	''' redraw is skipped. Garment codes other than 2, 4, 5, 6 and 9 get no handler but are still
	''' stored and redrawn.
	''' </summary>
	Friend Sub CYVERADesignerGalleryItemClick(ByVal sStyleGroup As String, ByVal iItemTag As Integer, ByVal sItemCaption As String)
		' Subprogram to set up associated options when Style type is selected
		Try
			CYVERAUpdateDesignerStyle(sStyleGroup, iItemTag, sItemCaption) 'modCYVERADrawDesigner procedure

			Select Case giGarmentType
				Case 2, 4 'tops, jackets
					CYVERASetTopsItems(sStyleGroup, iItemTag)
				Case 5 'jumpsuits
					CYVERASetJumpsuitItems(sStyleGroup, iItemTag)
				Case 6 'pants
					CYVERASetPantsItems(sStyleGroup, iItemTag, sItemCaption)
				Case 9 'accessories
					CYVERASetAccessoriesItems(sStyleGroup)
			End Select

			CYVERAUpdateDesignerDrawings()
		Catch ex As Exception
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
		End Try
	End Sub

	''' <summary>
	''' Tops and jackets share this handler. Groups with an empty branch or no branch, such as
	''' sleeve, jacket or sheath length, change nothing here, yet the caller still redraws.
	''' </summary>
	Private Sub CYVERASetTopsItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
		Select Case sStyleGroup
			Case "Style"
				' Starts a fresh navigation history: String(40) makes 41 slots, index 0 to 40,
				' with slot 0 and both the current and previous names set to "Style".
				giNavigation = New String(40) {}
				giNavFlag = 0
				gsCurrentNav = "Style"
				gsPreviousNav = gsCurrentNav
				giNavigation(giNavFlag) = gsPreviousNav
				CYVERASetDesignerGarmentOptions()

				' The style text is copied into the style name only after the garment options have
				' been reloaded above.
				udtStyle.StyleName = udtStyleText.UStyle
				ResetStyleName(False)

			Case "Front Darts"
				' Passes the current navigation name, not the group name, to the counts routine.
				CYVERASetTopsCounts(gsCurrentNav)

			Case "Front Neckline"
				CYVERASetDesignerFrontNeckStyles()
				CYVERASetNeckComponentCounts()

			Case "Back Neckline"
				CYVERASetNeckComponentCounts()

			Case "Back Closure"
				CYVERASetTopsCounts(sStyleGroup)

			Case "Sleeve Style"
				CYVERASetSleeveComponentCounts()

			Case "Sleeve Length"

			Case "Sleeve Hemline Shape"
				CYVERASetSleeveComponentCounts()

			Case "Sleeve Cuff"
				CYVERASetSleevePlacketCounts()

			Case "Collar Style"
				'Set closure type to zero for collar styles that do not allow it
				Select Case udtStyle.CollarStyle
					Case 9, 11, 23, 42 'zipper is not allowed
						udtStyle.UClosure = 0
						udtStyleText.UClosure = "No Closure"
					Case 16, 41 'no closure with cross back
						udtStyle.BClosure = 0
						udtStyleText.BClosure = "No Closure"
				End Select

				' Collars 26, 23 and 20 each refresh neck component counts; the jumpsuit handler
				' does this only for 26.
				If udtStyle.CollarStyle = 26 Then
					CYVERASetNeckComponentCounts()
				End If
				If udtStyle.CollarStyle = 23 Then
					CYVERASetNeckComponentCounts()
				End If
				If udtStyle.CollarStyle = 20 Then
					CYVERASetNeckComponentCounts()
				End If

			Case "Shawl Collar Style"
				CYVERASetShawlCollarNotchesEnabled()

			Case "Lapel Style"
				CYVERASetCollarNotchShapeEnabled()

			Case "Yokes"
				GalleryGrp = galleryStyle.Gallery.Groups(0) 'set for next sub
				CYVERAChangeYokeCaptions(GalleryGrp, iItemTag)

			Case "Yoke Seam" 'need yoke seam after fullness options so yoke width counts are updated
				CYVERASetYokeStylesEnabled()

			Case "Peplum Style"
				CYVERASetPeplumStylesEnabled()

			Case "Closure"
				CYVERASetUpperHemShapeVisible()

			Case "Hemline Sweep"
				CYVERASetTopsCounts(sStyleGroup)

			Case "Hem Shape"
				' Counts are updated before the upper hem shape visibility is set from them.
				CYVERASetTopsCounts(sStyleGroup)
				CYVERASetUpperHemShapeVisible()

			Case "Belts"
				GalleryGrp = galleryOptions2.Gallery.Groups(0) 'set for next sub
				CYVERAChangeBeltsCaptions(GalleryGrp, iItemTag)

			Case "Pleats"
				GalleryGrp = galleryStyle.Gallery.Groups(0) 'set for next sub
				CYVERAChangePleatCaptions(GalleryGrp, iItemTag)

			Case "Jacket Length", "Sheath Length"

		End Select
	End Sub

	''' <summary>
	''' Same group routing as tops, plus the pant groups; jumpsuits have no peplum, closure or hem
	''' shape branches.
	''' </summary>
	Private Sub CYVERASetJumpsuitItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
		Select Case sStyleGroup
			Case "Style"
				giNavigation = New String(40) {}
				giNavFlag = 0
				gsCurrentNav = "Style"
				gsPreviousNav = gsCurrentNav
				giNavigation(giNavFlag) = gsPreviousNav
				CYVERASetDesignerGarmentOptions()

				' For jumpsuits the counts are set only after CYVERASetDesignerGarmentOptions has
				' loaded the defaults, so the defaults don't replace them.
				CYVERASetJumpsuitCounts(sStyleGroup)
				udtStyle.StyleName = udtStyleText.UStyle
				ResetStyleName(False)

			Case "Front Darts"
				CYVERASetTopsCounts(gsCurrentNav)

			Case "Front Neckline"
				CYVERASetDesignerFrontNeckStyles()
				CYVERASetNeckComponentCounts()

			Case "Back Neckline"
				CYVERASetNeckComponentCounts()

			Case "Back Closure"
				CYVERASetTopsCounts(sStyleGroup)

			Case "Sleeve Style"
				CYVERASetSleeveComponentCounts()

			Case "Sleeve Length"

			Case "Sleeve Hemline Shape"
				CYVERASetSleeveComponentCounts()

			Case "Sleeve Cuff"
				CYVERASetSleevePlacketCounts()

			Case "Collar Style"
				'Set closure type to zero for collar styles that do not allow it
				Select Case udtStyle.CollarStyle
					Case 9, 11, 23, 42 'zipper is not allowed
						udtStyle.UClosure = 0
						udtStyleText.UClosure = "No Closure"
					Case 16, 41 'no closure with cross back
						udtStyle.BClosure = 0
						udtStyleText.BClosure = "No Closure"
				End Select

				If udtStyle.CollarStyle = 26 Then
					CYVERASetNeckComponentCounts()
				End If

			Case "Shawl Collar Style"
				CYVERASetShawlCollarNotchesEnabled()

			Case "Lapel Style"
				CYVERASetCollarNotchShapeEnabled()

			Case "Yokes"
				GalleryGrp = galleryStyle.Gallery.Groups(0) 'set for next sub
				CYVERAChangeYokeCaptions(GalleryGrp, iItemTag)

			Case "Yoke Seam"
				CYVERASetYokeStylesEnabled()

			Case "Hemline Sweep"
				' Sweep 2 turns the hem shape count off; other sweep values leave it as it was.
				If udtStyle.HemlineSweep = 2 Then 'straight
					udtCount.HemShape = False
				End If

			Case "Belts"
				GalleryGrp = galleryOptions2.Gallery.Groups(0) 'set for next sub
				CYVERAChangeBeltsCaptions(GalleryGrp, iItemTag)

			Case "Pleats"
				GalleryGrp = galleryStyle.Gallery.Groups(0) 'set for next sub
				CYVERAChangePleatCaptions(GalleryGrp, iItemTag)

			Case "Pant Style", "Hemline", "Pant Leg Style"
				' Each of these pant groups recomputes jumpsuit counts with its own group name.
				CYVERASetJumpsuitCounts(sStyleGroup)

			Case "Pant Length"

			Case "Integrated Pocket"
				' Pocket styles 6, 7, 9 and 10 allow at most one front waist dart: a value of 3
				' becomes 1, while 0 or 1 is kept.
				Select Case udtStyle.LPocket
					Case 6, 7, 9, 10
						If udtStyle.NumFWaistDarts > 1 Then
							udtStyle.NumFWaistDarts = 1
						End If
				End Select
		End Select
	End Sub

	''' <summary>
	''' Pants handler. The listed groups all recompute pant counts with the group name, and pant
	''' length changes nothing here.
	''' </summary>
	Private Sub CYVERASetPantsItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer, ByVal sItemCaption As String)
		Select Case sStyleGroup
			Case "Style"
				giNavigation = New String(40) {}
				giNavFlag = 0
				gsCurrentNav = "Style"
				gsPreviousNav = gsCurrentNav
				giNavigation(giNavFlag) = gsPreviousNav
				CYVERASetDesignerGarmentOptions()

				udtStyle.StyleName = udtStyleText.UStyle
				ResetStyleName(False)

			Case "Waistline", "Dart Style", "Pant Leg Style", "Hemline"
				CYVERASetPantCounts(sStyleGroup)

			Case "Pant Length"

			Case "Integrated Pocket"
				Select Case udtStyle.LPocket
					Case 6, 7, 9, 10
						If udtStyle.NumFWaistDarts > 1 Then
							udtStyle.NumFWaistDarts = 1
						End If
				End Select
		End Select
	End Sub

	''' <summary>
	''' Accessories keep the existing navigation history; a Style pick only sets the current name,
	''' locks back and next, and enables the draft tab.
	''' </summary>
	Private Sub CYVERASetAccessoriesItems(ByVal sStyleGroup As String)
		Select Case sStyleGroup
			Case "Style"
				gsCurrentNav = "Style"

				udtStyle.StyleName = udtStyleText.UStyle
				ResetStyleName(False)
				navBack.Enabled = False 'disable back button
				navNext.Enabled = False 'disable next button
				navDraft.Enabled = True 'enable options tab
		End Select
	End Sub

	''' <summary>
	''' For each code, loads option counts, then initial options, then visible styles. Codes 2, 4
	''' and 5 differ only in which count loader runs. Code 1 loads fit garment counts alone, and any
	''' other code loads nothing.
	''' </summary>
	Friend Sub CYVERASetDesignerGarmentOptions()
		Select Case giGarmentType
			Case 2
				CYVERALoadTopsOptionCounts()
				CYVERASetInitialTopsOptions()
				CYVERASetStylesVisible()
			Case 4
				CYVERALoadJacketOptionCounts()
				CYVERASetInitialTopsOptions()
				CYVERASetStylesVisible()
			Case 5
				CYVERALoadJumpsuitOptionCounts()
				CYVERASetInitialTopsOptions()
				CYVERASetStylesVisible()
			Case 6
				CYVERALoadPantsOptionCounts()
				CYVERASetInitialPantsOptions()
				CYVERASetPantStylesVisible("Style")
			Case 1
				CYVERALoadFitGarmentOptionCounts()
		End Select
	End Sub

	''' <summary>
	''' Calls the garment's current-item routine before navigating to gsCurrentNav; codes other than
	''' 2, 4, 5 and 6 do nothing.
	''' </summary>
	Friend Sub CYVERAMoveNext()
		Select Case giGarmentType
			Case 2, 4
				CYVERAGetTopsCurrentNavItem()
				CYVERATopsNavigation(gsCurrentNav)
			Case 5
				CYVERAGetJumpsuitCurrentNavItem()
				CYVERAJumpsuitNavigation(gsCurrentNav)
			Case 6
				CYVERAGetPantsCurrentNavItem()
				CYVERAPantsNavigation(gsCurrentNav)

		End Select
	End Sub

	''' <summary>
	''' Navigates straight to gsPreviousNav, without the current-item step used when moving next.
	''' </summary>
	Friend Sub CYVERAMovePrevious()
		Select Case giGarmentType
			Case 2, 4
				CYVERATopsNavigation(gsPreviousNav)
			Case 5
				CYVERAJumpsuitNavigation(gsPreviousNav)
			Case 6
				CYVERAPantsNavigation(gsPreviousNav)
		End Select
	End Sub

	''' <summary>
	''' Redisplays the current navigation page for codes 2, 4, 5 and 6. sGarmentType is used only
	''' for accessories (9), where the first style gallery group is removed and the main styles are
	''' reloaded from gsMDesignerData.
	''' </summary>
	Friend Sub CYVERASortOptions(ByVal sGarmentType As String)
		Select Case giGarmentType
			Case 6
				CYVERAPantsNavigation(gsCurrentNav)
			Case 2, 4
				CYVERATopsNavigation(gsCurrentNav)
			Case 5
				CYVERAJumpsuitNavigation(gsCurrentNav)
			Case 9
				galleryStyle.Gallery.Groups.RemoveAt(0)
				LoadMainStyles(gsMDesignerData, sGarmentType)
		End Select
	End Sub

End Module
