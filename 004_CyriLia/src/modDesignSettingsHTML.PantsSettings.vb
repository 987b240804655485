' Builds the HTML table rows that list a pants design's style choices and measurement settings,
' appending them in display order to the shared string sBodyText. Display text comes from
' udtStyleText, flags and option numbers from udtStyle, and measurements from udtSetting, which
' are scaled by udtGlobal.dUnits. Underwear styles are handed to PantyDesignSettingsHTML instead.
' Pockets, seams and ease, hemline details and crotch shaping are added by calling the matching
' helpers at fixed points, so moving a call moves its rows in the output. Only tr rows are
' written, so the output is meant to sit inside a table that surrounds it.
Partial Module modDesignSettingsHTML

	''' <summary>
	''' Emits a "Style" section and then a "Settings" section, each opened by a gold border row and
	''' a heading row. Which rows appear depends on exact matches of udtStyleText.LStyle against the
	''' style names below.
	''' </summary>
	Friend Sub PantsDesignSettingsHTML()

		' The style name decides first whether this is a pants garment at all; the match is on the
		' exact display text.
		Select Case udtStyleText.LStyle

			' A style missing from this list falls through and gets the full pants layout, not the
			' panty one.
			Case "Briefs", "Hip Huggers", "Bikinis", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants"

				' The panty routine writes its own section, and Exit Sub keeps every pants row
				' below from being appended after it.
				PantyDesignSettingsHTML()
				Exit Sub

			Case Else
				'Go ahead a compile the pants.

		End Select

		' sBorderImage is shared state, so it is set just before the img tag that reads it; the
		' same assignment is repeated before the second border.
		sBorderImage = "images/grdGold.png"
		sBodyText &= "<tr>" & vbCrLf
		sBodyText &= "<td colspan=""2"">" & vbCrLf
		sBodyText &= "<div><img src=""" & sBorderImage & """" & "class=""center""alt="""""" /></div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "</tr>" & vbCrLf
		sBodyText &= "<tr>" & vbCrLf
		sBodyText &= "<td colspan=""2"">" & vbCrLf
		sBodyText &= "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "</tr>" & vbCrLf
		sBodyText &= "<tr>" & vbCrLf
		sBodyText &= "<td>" & vbCrLf
		sBodyText &= "<div class=""textLabel"">Garment Type:</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "<td>" & vbCrLf
		sBodyText &= "<div class=""textData"">Pants</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "</tr>" & vbCrLf
		sBodyText &= "<tr>" & vbCrLf
		' Spacer row with a single non-breaking space cell, used throughout to leave a visual gap
		' between groups of rows.
		sBodyText &= "<td>"
		sBodyText &= "&nbsp;"
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "</tr>" & vbCrLf
		sBodyText &= "<tr>" & vbCrLf
		sBodyText &= "<td>" & vbCrLf
		sBodyText &= "<div class=""textLabel"">Style:</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "<td>" & vbCrLf
		' The style name is written as it is stored in udtStyleText, the same value the Select
		' Case tests use.
		sBodyText &= "<div class=""textData"">" & udtStyleText.LStyle & "</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "</tr>" & vbCrLf

		sBodyText &= "<tr>" & vbCrLf
		sBodyText &= "<td>" & vbCrLf
		sBodyText &= "<div class=""textLabel"">Waist Fit:</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "<td>" & vbCrLf
		sBodyText &= "<div class=""textData"">" & udtStyleText.WaistFit & "</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "</tr>" & vbCrLf

		sBodyText &= "<tr>" & vbCrLf
		sBodyText &= "<td>" & vbCrLf
		sBodyText &= "<div class=""textLabel"">Waistline:</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "<td>" & vbCrLf
		sBodyText &= "<div class=""textData"">" & udtStyleText.LWaistline & "</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "</tr>" & vbCrLf

		' An empty Case branch means no output: the three short styles get no Pant Length row, and
		' every other style does.
		Select Case udtStyleText.LStyle

			Case "Running Shorts", "Booty Shorts", "Boxers"

			Case Else

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Pant Length:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textData"">" & udtStyleText.PantLenOption & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

		End Select

		'Check for skirt wraps on garments with a skort panel.
		If udtStyle.SkortPanel = True Then

			' Two rows are added together, so the skort shape always appears with the Yes row and
			' never alone.
			sBodyText &= "<tr>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textLabel"">Skort Panel:</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textData"">Yes</div>" & vbCrLf & "</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "</tr>" & vbCrLf

			sBodyText &= "<tr>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textLabel"">Skort Shape:</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textData"">" & udtStyleText.SkirtWrapShape & "</div>" & vbCrLf & "</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "</tr>" & vbCrLf

		End If

		' Only "Boxers" is excluded here, so running and booty shorts can still show the Wild Cut
		' row.
		Select Case udtStyleText.LStyle

			Case "Boxers"

			Case Else

				' Boxers, whose Wild Cut box is disabled, get no Wild Cut row; every other style
				' gets it when the flag is set.
				If udtStyle.WildCut = True Then

					sBodyText &= "<tr>" & vbCrLf
					sBodyText &= "<td>" & vbCrLf
					sBodyText &= "<div class=""textLabel"">Back Crotch:</div>" & vbCrLf
					sBodyText &= "</td>" & vbCrLf
					sBodyText &= "<td>" & vbCrLf
					sBodyText &= "<div class=""textData"">Wild Cut</div>" & vbCrLf
					sBodyText &= "</td>" & vbCrLf
					sBodyText &= "</tr>" & vbCrLf

				End If

		End Select

		' Closure, Pant Leg Style and Hemline rows each repeat the same three-style exclusion; a
		' new short style must be added to every one of these lists to be hidden the same way.
		Select Case udtStyleText.LStyle

			Case "Running Shorts", "Booty Shorts", "Boxers"

			Case Else

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Closure:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textData"">" & udtStyleText.LClosure & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

		End Select

		Select Case udtStyleText.LStyle

			Case "Running Shorts", "Booty Shorts", "Boxers"

			Case Else

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Pant Leg Style:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textData"">" & udtStyleText.PantLegStyle & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

		End Select

		Select Case udtStyleText.LStyle

			Case "Running Shorts", "Booty Shorts", "Boxers"

			Case Else

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Hemline:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textData"">" & udtStyleText.HemlineTreatment & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

		End Select

		' This test sits outside any style check, so the Godet Style row is added whenever the
		' hemline text is exactly "Godets", even for styles whose Hemline row was skipped above.
		If udtStyleText.HemlineTreatment = "Godets" Then

			sBodyText &= "<tr>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textLabel"">Godet Style:</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textData"">" & udtStyleText.GodetStyle & "</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "</tr>" & vbCrLf

		End If

		' Nine pocket fields are checked; a zero or negative value in each means no pocket, and
		' one positive value is enough. For example, Pocket3 = 2 with all others 0 still calls the
		' pocket routine once.
		If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then

			' Pocket rows land at the end of the Style section, before the second border and the
			' Settings heading.
			PocketDesignSettingsHTML()

		End If


		' Second border and the "Settings" heading start the measurement section; everything after
		' this point is a setting rather than a style choice.
		sBorderImage = "images/grdGold.png"
		sBodyText &= "<tr>" & vbCrLf
		sBodyText &= "<td colspan=""2"">" & vbCrLf
		sBodyText &= "<div><img src=""" & sBorderImage & """" & "class=""center""alt="""""" /></div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "</tr>" & vbCrLf
		sBodyText &= "<tr>" & vbCrLf
		sBodyText &= "<td colspan=""2"">" & vbCrLf
		sBodyText &= "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "</tr>" & vbCrLf

		' The seam and ease rows are written right under the Settings heading, so this call must
		' stay after the heading rows and before the waist drop rows.
		SeamsAndEaseHTML(giGarmentType)

		sBodyText &= "<tr>" & vbCrLf
		sBodyText &= "<td>"
		sBodyText &= "&nbsp;"
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "</tr>" & vbCrLf

		' Boxers skip the sideseam, hem movement and three waist drop rows; all other pants styles
		' show them.
		Select Case udtStyleText.LStyle

			Case "Boxers"

			Case Else
				'Pants Waist Drop

				'WaistDrop Value is saved in the selected unit.

				'Sideseam Movement Value is saved in the selected unit.

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Sideseam Movement:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				' Each measurement is multiplied by the unit factor and rounded to RoundUnits
				' decimals. For example, SSMove 0.5 with dUnits 2.54 and RoundUnits 1 gives 1.27,
				' shown as 1.3. Math.Round rounds exact midpoints to even by default, so 1.25
				' becomes 1.2.
				sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Pant Hem Movement:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Center Front Waist Drop:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Center Back Waist Drop:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Sideseam Waist Drop:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf


				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>"
				sBodyText &= "&nbsp;"
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

		End Select

		'Waist Circumference Value is saved in the selected unit.
		sBodyText &= "<tr>" & vbCrLf
		sBodyText &= "<td>" & vbCrLf
		sBodyText &= "<div class=""textLabel"">Waist Circumference:</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "<td>" & vbCrLf
		' The value shown as Waist Circumference is read from the LowWaist setting.
		sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "</tr>" & vbCrLf
		'Hip Depth Value is saved in the selected unit.
		sBodyText &= "<tr>" & vbCrLf
		sBodyText &= "<td>" & vbCrLf
		sBodyText &= "<div class=""textLabel"">Hip Depth:</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "<td>" & vbCrLf
		sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "</tr>" & vbCrLf

		' Hip Shape is hidden for the same three short styles, while Waist Circumference and Hip
		' Depth above are shown for every pants style.
		Select Case udtStyleText.LStyle

			Case "Running Shorts", "Booty Shorts", "Boxers"

			Case Else

				'Pants Hip Shape Value is saved in the selected unit.
				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Hip Shape:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

		End Select

		' Both crotch extensions and the spacer rows around them are skipped only for Boxers.
		Select Case udtStyleText.LStyle

			Case "Boxers"

			Case Else

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>"
				sBodyText &= "&nbsp;"
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Front Crotch Extension:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Back Crotch Extension:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>"
				sBodyText &= "&nbsp;"
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

		End Select

		'Check for waistband option only.
		Select Case udtStyle.LWaist

			' Only waist options 1 to 4 show a Waistline Width row; any other value of LWaist,
			' including 0, adds nothing.
			Case 1, 2, 3, 4

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Waistline Width:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

		End Select

		Select Case udtStyleText.LStyle

			Case "Running Shorts", "Booty Shorts", "Boxers"
				'Skip if Inseam Length is hidden.

			Case Else

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>"
				sBodyText &= "&nbsp;"
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Inseam Length:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				' CInt gives a whole number and ignores RoundUnits, so the inseam is never shown
				' with decimals. CInt rounds midpoints to even: 30.5 shows as 30 and 31.5 as 32.
				sBodyText &= "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

				'Pants Leg Circumference Value is saved in the selected unit.
				If udtStyle.PantLegStyle = 2 Or udtStyle.PantLegStyle = 1 Then

					sBodyText &= "<tr>" & vbCrLf
					sBodyText &= "<td>" & vbCrLf
					sBodyText &= "<div class=""textLabel"">Hem Circumference:</div>" & vbCrLf
					sBodyText &= "</td>" & vbCrLf
					sBodyText &= "<td>" & vbCrLf
					sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.PantHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
					sBodyText &= "</td>" & vbCrLf
					sBodyText &= "</tr>" & vbCrLf

				End If

				'Knee Width Value is saved in the selected unit.
				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Knee Width:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.KneeCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf
				'Knee Depth Value is saved in the selected unit.
				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textLabel"">Knee Depth:</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "<td>" & vbCrLf
				sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

				sBodyText &= "<tr>" & vbCrLf
				sBodyText &= "<td>"
				sBodyText &= "&nbsp;"
				sBodyText &= "</td>" & vbCrLf
				sBodyText &= "</tr>" & vbCrLf

		End Select

		' The side panel rows depend on an exact match of the style text, independent of the
		' earlier Select Case blocks.
		If udtStyleText.LStyle = "Side Panel" Then

			'Pants Side Panel Width Value is saved in the selected unit.
			sBodyText &= "<tr>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textLabel"">Panel Width:</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			' Panel width is shown as a whole number through CInt, while the two gore positions
			' below use Math.Round with RoundUnits.
			sBodyText &= "<div class=""textData"">" & CInt(udtSetting.PantPanelWidth * udtGlobal.dUnits) & "</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "</tr>" & vbCrLf

			'Front Gore Position Value is saved in the selected unit.
			sBodyText &= "<tr>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textLabel"">Front Gore Position:</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "</tr>" & vbCrLf

			'Back Gore Position Value is saved in the selected unit.
			sBodyText &= "<tr>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textLabel"">Back Gore Position:</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "</tr>" & vbCrLf

			sBodyText &= "<tr>" & vbCrLf
			sBodyText &= "<td>"
			sBodyText &= "&nbsp;"
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "</tr>" & vbCrLf

		End If

		' Stretch Type is added for every pants style, with no condition.
		sBodyText &= "<tr>" & vbCrLf
		sBodyText &= "<td>" & vbCrLf
		sBodyText &= "<div class=""textLabel"">Stretch Type:</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "<td>" & vbCrLf
		sBodyText &= "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbCrLf
		sBodyText &= "</td>" & vbCrLf
		sBodyText &= "</tr>" & vbCrLf

		' Yoke Depth is shown only when the style text is exactly "Stretch Yoke".
		If udtStyleText.LStyle = "Stretch Yoke" Then

			'Pants Yoke Depth Value is saved in the selected unit.
			sBodyText &= "<tr>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textLabel"">Yoke Depth:</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "</tr>" & vbCrLf

		End If

		If udtStyle.PantLegStyle = 3 Or udtStyle.PantLegStyle = 5 Then

			'Pants Hemline Flare Value is saved in the selected unit.
			sBodyText &= "<tr>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textLabel"">Hemline Flare:</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			' Flare is shown as a whole number through CInt; for example, PantFlare 1.4 with
			' dUnits 2.54 gives 3.556, shown as 4.
			sBodyText &= "<div class=""textData"">" & CInt(udtSetting.PantFlare * udtGlobal.dUnits) & "</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "</tr>" & vbCrLf

		End If

		'Append all pants specific data here and check if the field is checked on the form.
		If udtStyle.PantGusset = True Then

			' A checked gusset adds a fixed Yes row; an unchecked one adds nothing rather than a
			' No row.
			sBodyText &= "<tr>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textLabel"">Crotch Gusset:</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "<td>" & vbCrLf
			sBodyText &= "<div class=""textData"">Yes</div>" & vbCrLf
			sBodyText &= "</td>" & vbCrLf
			sBodyText &= "</tr>" & vbCrLf

		End If

		' This tests the numeric hemline option in udtStyle, not the display text used for the
		' Godet check, so any positive value adds the hemline detail rows.
		If udtStyle.HemlineTreatment > 0 Then

			PantsHemlineSettingsHTML()

		End If

		'If saved, append crotch shaping here.
		If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 Then

			' Any non-zero value counts, negative ones included; crotch shaping rows come last,
			' after the gusset and hemline rows.
			GetCrotchShapeHTML()

		End If

	End Sub

End Module
