' Builds the collar section of an HTML design-settings report by appending table rows to the
' shared string sBodyText, each row holding one label cell and one value cell. Which rows appear
' depends on the numeric collar style in udtStyle.CollarStyle, the udtStyle.CollarBand flag and
' the garment type in giGarmentType. Descriptive text comes from udtStyleText and measurements
' come from udtSetting. Lengths are converted and rounded with the unit factor and digit count
' held in udtGlobal, so those globals and the style data must be filled before the routine runs.
' Rows are only ever appended, so calling it twice repeats the section.
Partial Module modDesignSettingsHTML

	''' <summary>
	''' Appends rows in a fixed order: border image, heading, collar style, the style-specific
	''' blocks, band rows, lining, and last the notched-collar details. Reordering the blocks
	''' reorders the rows in the report. The markup starts with tr elements and has no table tag, so
	''' it forms valid HTML only inside an enclosing table.
	''' </summary>
	Friend Sub CollarDesignSettingsHTML()
		' Holds True and is used below as a Case value for the collar band flag.
		Dim Use As Boolean = True

		' Overwrites the shared sBorderImage with the gold border graphic, so any later reader of
		' that variable sees this path.
		sBorderImage = "images/grdGold.png"

		' The first row spans both columns and shows the border image as a separator above the
		' section.
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
		sBodyText = sBodyText & "<div><img src="""
		sBodyText = sBodyText & sBorderImage & """class=""center""alt=""""" & """ /></div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine

		' The heading row also spans both columns, so it stretches across the label and value
		' cells.
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
		sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Collars</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine

		' The collar style row is written for every style, using the text already resolved in
		' udtStyleText rather than the numeric code.
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textLabel"">Collar Style:</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.CollarStyle & "</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine

		' Style 26 gets its lapel rows here, directly under the collar style. Its notch and lapel
		' measurements are appended only at the end, after the width, band and lining rows.
		If udtStyle.CollarStyle = 26 Then
			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Lapel Style:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LapelStyle & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine

			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Lapel Shape:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LapelShape & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine
		End If

		' Style 1 shows the styleline, point width and point spread. Style 2 is handled by the
		' next Select and shows the same rows without the spread.
		Select Case udtStyle.CollarStyle
			Case 1
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Collar Styleline:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.CollarStyleLine & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine

				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Collar Point Width:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				' Stored lengths are multiplied by udtGlobal.dUnits and rounded to
				' udtGlobal.RoundUnits digits; for example, 3.5 times 2.54 is 8.89, which shows as
				' 8.9 at one digit. Math.Round with a digit count rounds exact midpoints to the
				' even digit, so 2.5 at zero digits shows as 2.
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine

				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Collar Point Spread:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				' Spread uses the same scaling and rounding as the point width above.
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
		End Select

		' This is a separate Select on the same value, and only case 2 matches here, so style 1
		' never gets these rows twice.
		Select Case udtStyle.CollarStyle
			Case 2
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Collar Styleline:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.CollarStyleLine & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine

				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Collar Point Width:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
		End Select

		' Chooses the width row: the listed styles show none, style 38 shows a binding width, and
		' every other style, including 1, 2, 26 and 27, shows the collar width.
		Select Case udtStyle.CollarStyle
			' This case is empty, so these styles emit no width row here; styles 16, 17 and 39 get
			' their own width rows further down.
			Case 16, 17, 28, 31, 33, 34, 39
			Case 38
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Binding Width:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				' Binding width is a fixed length of 1 in stored units rather than a setting, so
				' it shows just the unit factor, for example 2.54 when dUnits is 2.54 and
				' RoundUnits is 2.
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(1 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
			Case Else
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Collar Width:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				' Collar width comes from udtSetting and is scaled and rounded like the other
				' lengths.
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
		End Select

		' Band rows appear only when the flag is True, whatever the collar style.
		If udtStyle.CollarBand = True Then
			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Collar Band:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			' The flag is matched against Use, which holds True, so this branch writes Yes.
			Select Case udtStyle.CollarBand
				Case False
					sBodyText = sBodyText & "<div>No</div>" & vbNewLine
				Case Use
					sBodyText = sBodyText & "<div class=""textData"">Yes</div>" & vbNewLine
			End Select
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine

			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Collar Band Width:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			' Band width and height use the same scaling and rounding as the other lengths.
			sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine

			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Collar Band Height:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CollarBandHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine
		End If

		' Styles 16 and 39 reuse the band width and height settings under center-back and
		' center-front labels, and style 17 reuses only the width. These rows are added whether or
		' not the band flag is set, so with the flag True the same numbers appear twice under
		' different labels.
		Select Case udtStyle.CollarStyle
			Case 16, 39
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Width at Center Back:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine

				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Height at Center Front:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				' The center-front height comes from CollarBandHeight, the same field shown in the
				' Collar Band Height row.
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CollarBandHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
			Case 17
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Width at Center Back:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
		End Select

		' The lining row depends only on the garment type, not the collar style, and sits between
		' the band rows and the shawl or notch rows.
		If giGarmentType = 4 Then
			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Jacket Lining:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.Lining & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine
		End If

		' Style 27 shows the shawl type followed by a notch type row.
		If udtStyle.CollarStyle = 27 Then
			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Shawl Collar Type:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.ShawlType & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine

			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Shawl Notch Type:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			' The shawl notch type reads udtStyleText.NotchShape, the same text shown as Notched
			' Collar Type for style 26.
			sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.NotchShape & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine
		End If

		' This second block for style 26 is appended last and carries the notch and lapel
		' measurements; its lapel style and shape rows were written near the top.
		If udtStyle.CollarStyle = 26 Then

			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Notched Collar Type:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.NotchShape & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine

			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Collar Roll Type:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.CollarRollType & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine

			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Notch Width:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			' Notch width and depth are lengths, so they are scaled by dUnits before rounding.
			sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine

			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Notch Depth:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine

			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Notch Angle:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			' Angles are not scaled by dUnits, but use the same rounding as the length measurements.
			sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NotchAngle, udtGlobal.RoundUnits) & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine

			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Lapel Width:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LapelWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine

			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Lapel Angle:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LapelAngle, udtGlobal.RoundUnits) & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine

			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Collar Point:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			' The Collar Point row for style 26 reads NotchPoint, not the CollarPoint field used
			' for styles 1 and 2.
			sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NotchPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine

			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Notch Peak Depth:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			' Peak depth is the last row of the section; nothing closes the table here, so the
			' enclosing markup continues after this row.
			sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PeakDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine
		End If

	End Sub

End Module
