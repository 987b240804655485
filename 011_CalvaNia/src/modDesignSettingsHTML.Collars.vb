' Builds the Collars section of an HTML design-settings report by appending table rows to the
' shared string sBodyText. Collar style codes and flags come from udtStyle, display text from
' udtStyleText, stored measurements from udtSetting, unit scaling and rounding from udtGlobal, and
' the garment type from giGarmentType. A border image row and a heading row come first, then the
' collar style row. After that, a run of independent If and Select Case blocks each test the
' collar style or a flag and add their own label and value rows. Rows appear in the output in the
' same order as these blocks, so moving a block moves its rows in the report.
Imports CalvaNia.modGlobals
Imports PLUSManaged

Partial Module modDesignSettingsHTML

#Region " Shirt Bodice Design Settings Html "

	''' <summary>
	''' Appends rows to sBodyText and never clears it, so whatever the caller has already built
	''' stays in front of these rows. Each row is a two-cell tr with a label cell and a value cell,
	''' and it only fits inside a table element that this sub neither opens nor closes. The udt
	''' structures and giGarmentType must already hold the current design before the call, because
	''' every value is read from them at the moment it is appended.
	''' </summary>
	Friend Sub CollarDesignSettingsHTML ()

		' Stays True for the whole call and is used only as the match value for the Yes case in
		' the collar band Select further down.
		Dim blCollarBand As Boolean = True

		' Assigns the shared sBorderImage variable before its first use just below, so any value
		' left in it from an earlier call is overwritten.
		sBorderImage = "images/grdGold.png"

		' The separator row spans both columns (colspan 2) so the image sits across the full width
		' of the two-column table.
		sBodyText &= "<tr>" & ControlChars.NewLine
		sBodyText &= "<td colspan=""2"">" & ControlChars.NewLine
		sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & ControlChars.NewLine
		sBodyText &= "</td>" & ControlChars.NewLine
		sBodyText &= "</tr>" & ControlChars.NewLine

		' The section heading row also spans both columns and uses the textTabs class instead of
		' the label and data classes used by every later row.
		sBodyText &= "<tr>" & ControlChars.NewLine
		sBodyText &= "<td colspan=""2"">" & ControlChars.NewLine
		sBodyText &= "<div class=""textTabs"" colspan=""2"">Collars</div>" & ControlChars.NewLine
		sBodyText &= "</td>" & ControlChars.NewLine
		sBodyText &= "</tr>" & ControlChars.NewLine

		' Always written, whatever the style, so even a style that matches none of the later cases
		' still shows its collar style text.
		sBodyText &= "<tr>" & ControlChars.NewLine
		sBodyText &= "<td>" & ControlChars.NewLine
		sBodyText &= "<div class=""textLabel"">Collar Style:</div>" & ControlChars.NewLine
		sBodyText &= "</td>" & ControlChars.NewLine
		sBodyText &= "<td>" & ControlChars.NewLine
		sBodyText &= "<div class=""textData"">" & udtStyleText.CollarStyle & "</div>" & ControlChars.NewLine
		sBodyText &= "</td>" & ControlChars.NewLine
		sBodyText &= "</tr>" & ControlChars.NewLine

		' Tuxedo lapel text rows go right after the style row. The Tuxedo measurements are written
		' much later, in the block near the end, so the two groups are split apart in the output.
		If udtStyle.CollarStyle = cTuxedo Then

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Lapel Style:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & udtStyleText.LapelStyle & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Lapel Shape:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & udtStyleText.LapelShape & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

		End If

		' Each Select Case here is evaluated on its own, so a style can add rows in more than one
		' of them. Later blocks do not check what earlier blocks added.
		Select Case udtStyle.CollarStyle

			Case cChinese, cMandarin

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Collar Styleline:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textData"">" & udtStyleText.CollarStyleLine & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Collar Point Width:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				' Measurements are multiplied by dUnits and then rounded to RoundUnits decimals.
				' Math.Round uses round-half-to-even by default. For example, CollarPoint 0.375
				' with dUnits 10 and RoundUnits 1 gives 3.75, shown as 3.8, while 0.125 gives
				' 1.25, shown as 1.2.
				sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Collar Point Spread:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

		End Select

		' This Select tests the raw code 2 instead of a named constant and adds Styleline and
		' Point Width rows but no Spread row. It runs whether or not the block above already added
		' rows.
		Select Case udtStyle.CollarStyle

			Case 2

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Collar Styleline:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textData"">" & udtStyleText.CollarStyleLine & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Collar Point Width:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

		End Select

		' Only one case in this Select runs: the first one that matches. A code listed in the
		' empty case therefore gets no width row, even if it also equals cMitteDblErect.
		Select Case udtStyle.CollarStyle

			' These listed style codes take an empty branch, so no Collar Width or Binding Width
			' row is written for them.
			Case 16, 17, 28, 31, 33, 34, 41

			Case cMitteDblErect

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Binding Width:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				' The binding width is the constant 1, converted through dUnits and rounded, not a
				' stored setting. With dUnits 10 and RoundUnits 1 it shows 10.
				sBodyText &= "<div class=""textData"">" & System.Math.Round(1 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

			' Every other style shows CollarWidth, scaled and rounded in the same way as the other
			' measurements.
			Case Else

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Collar Width:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

		End Select

		' The Collar Band label, width and height rows are all inside this test, so none of them
		' appear when CollarBand is False.
		If udtStyle.CollarBand = True Then

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Collar Band:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine

			' This Select sits inside the True branch and blCollarBand is True, so the match at
			' Case Is = blCollarBand writes the Yes cell with the textData class.
			Select Case udtStyle.CollarBand

				Case Is = False

					sBodyText &= "<div>No</div>" & ControlChars.NewLine

				Case Is = blCollarBand

					sBodyText &= "<div class=""textData"">Yes</div>" & ControlChars.NewLine

			End Select

			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Collar Band Width:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			' The band width and height rows read CollarBandWidth and CollarBandHeight, the same
			' fields that the center back and center front rows below read.
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Collar Band Height:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarBandHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

		End If

		' For these styles the band fields are shown again under different labels. If CollarBand
		' is also True, the band rows above and these rows show the same numbers.
		Select Case udtStyle.CollarStyle

			Case cDifference, cNDCollar

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Width at Center Back:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Height at Center Front:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarBandHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

			' Clergy gets only the center back width row, taken from CollarBandWidth, and no
			' center front height row.
			Case cClergy

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Width at Center Back:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

		End Select

		' This test looks at the global garment type instead of the collar style, so the lining
		' row is added for any collar style when the garment is a jacket body.
		If giGarmentType = cJacketBody Then

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Jacket Lining:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & udtStyleText.Lining & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

		End If

		' Shawl rows are independent of the Tuxedo blocks. A style equal to cShawl gets only these
		' two text rows from this part of the sub.
		If udtStyle.CollarStyle = cShawl Then

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Shawl Collar Type:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & udtStyleText.ShawlType & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Shawl Notch Type:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			' The shawl notch row and the Tuxedo notched collar row both show
			' udtStyleText.NotchShape, each under its own label.
			sBodyText &= "<div class=""textData"">" & udtStyleText.NotchShape & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

		End If

		' Second Tuxedo block: it adds the notch and lapel text and measurements at the end of the
		' section, after the lining and shawl rows.
		If udtStyle.CollarStyle = cTuxedo Then

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Notched Collar Type:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & udtStyleText.NotchShape & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Collar Roll Type:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & udtStyleText.CollarRollType & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Notch Width:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			' NotchWidth, NotchDepth, LapelWidth, NotchPoint and PeakDepth are all lengths: each
			' is scaled by dUnits and then rounded.
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Notch Depth:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Notch Angle:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			' Angles are rounded but not multiplied by dUnits, so a NotchAngle of 12.345 with
			' RoundUnits 1 shows 12.3 whatever display unit is chosen.
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.NotchAngle, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Lapel Width:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.LapelWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Lapel Angle:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			' LapelAngle follows the same rule as NotchAngle: it is rounded to RoundUnits decimals
			' but not scaled.
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.LapelAngle, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Collar Point:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			' The row is labelled Collar Point but reads udtSetting.NotchPoint, not the
			' CollarPoint field used in the Chinese and Mandarin rows.
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.NotchPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Notch Peak Depth:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			' Last row of the section. Nothing is written after the Tuxedo block, so for other
			' styles the section ends with whichever earlier block last added a row.
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.PeakDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

		End If


	End Sub

#End Region


End Module
