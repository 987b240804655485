' Builds the swimwear part of a design summary as HTML table rows, appended one at a time to the
' shared string sBodyText. A Style section writes text values from udtStyleText, and the rows it
' shows depend on the style text and on whether udtStyle.LStyle is above zero. A Settings section
' then calls SeamsAndEaseHTML, writes measurements from udtSetting converted through udtGlobal,
' and may call the neck and arm shape helpers. The code only appends rows and never clears
' sBodyText or writes table tags, so the caller must start the string and wrap it in a table. The
' caller must also fill udtStyle, udtStyleText, udtSetting and udtGlobal before the call.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Most rows are a two-cell tr, with a textLabel div on the left and a textData div on the
    ''' right. A row whose condition fails is left out entirely rather than written empty, so the
    ''' table only lists options that apply to the chosen style.
    ''' </summary>
    Friend Sub SwimwearDesignSettingsHTML()
        sBorderImage = "images/grdGold.png"
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""2"">" & vbCrLf
        ' Divider row spanning both columns, placed above the Style heading.
        sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""" & "alt="""""" /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""2"">" & vbCrLf
        ' Heading row for the style section, spanning both columns like the divider.
        sBodyText &= "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        'show the style settings
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Garment Type:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The garment type is fixed text here and is not read from any setting.
        sBodyText &= "<div class=""textData"">Swimwear</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Style:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The later conditions test this style text against the exact strings "Maillot", "Tankini"
        ' and "Bikini". A value matching none of them gets only the rows that every style shares.
        sBodyText &= "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Bodice Style:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & udtStyleText.BodiceStyle & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Styleline:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The Styleline row shows the FDarts text field.
        sBodyText &= "<div class=""textData"">" & udtStyleText.FDarts & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Front Neck:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & udtStyleText.FNeckline & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Back Style:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & udtStyleText.BNeckline & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        If udtStyleText.UStyle = "Maillot" Or udtStyleText.UStyle = "Tankini" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Waistline:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & udtStyleText.ULength & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        ' Waist Fit is shown for Tankini only.
        If udtStyleText.UStyle = "Tankini" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Waist Fit:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & udtStyleText.WaistFit & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Leg Style:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The leg style row appears for every style and reads the LeotardLegStyle text field.
        sBodyText &= "<div class=""textData"">" & udtStyleText.LeotardLegStyle & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Crotch Panel:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' This value comes from udtStyle rather than udtStyleText, so the cell shows whatever that
        ' field becomes when it is joined into the string.
        sBodyText &= "<div class=""textData"">" & udtStyle.CrotchPanel & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        ' Bikini and Tankini both get the two panty rows, Panty Style and Panty Styleline
        ' (LDarts).
        If udtStyleText.UStyle = "Bikini" Or udtStyleText.UStyle = "Tankini" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Panty Style:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & udtStyleText.PantyStyle & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Panty Styleline:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & udtStyleText.LDarts & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        'do they wear skirt?
        If udtStyle.LStyle > 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Skirt Style:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & udtStyleText.LStyle & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        sBorderImage = "images/grdGold.png"
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""2"">" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""" & "alt="""""" /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""2"">" & vbCrLf
        ' Heading for the measurement settings. Every row after this point goes into the same
        ' string in order, so the order of these calls sets the order on the page.
        sBodyText &= "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        'get seams first
        SeamsAndEaseHTML(giGarmentType)

        ' SeamsAndEaseHTML runs just before this row, so its rows sit between the Settings heading
        ' and Armhole Depth.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Armhole Depth:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Each measurement is the stored value times udtGlobal.dUnits, rounded to
        ' udtGlobal.RoundUnits decimal places. Example: a stored 1.25 with a multiplier of 2 and
        ' zero places gives Math.Round(2.5, 0), which is 2 because the default midpoint rounding
        ' goes to the even number.
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.Armdrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        'spacing
        sBodyText &= "<tr>" & vbCrLf
        ' Spacer row with one non-breaking-space cell, used to separate groups of related
        ' measurements.
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Shoulder Length:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The three shoulder rows below use the same conversion and rounding as Armhole Depth.
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Shoulder Height:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Shoulder Point:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        'spacing
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Crotch Width:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The Crotch Width row appears for every style, unlike the Cf/Waist Drop row that follows.
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CrotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        ' Cf/Waist Drop appears only for Bikini and Tankini, the same pair that gets the panty
        ' rows.
        If udtStyleText.UStyle = "Bikini" Or udtStyleText.UStyle = "Tankini" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Cf/Waist Drop:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf & vbLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Strap Width:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Strap Width and Raise Waistline are shown for every style.
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.StrapWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Raise Waistline:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        ' The Skirt Length row follows the same LStyle above zero test as the Skirt Style row and
        ' reads FinLength.
        If udtStyle.LStyle > 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Skirt Length:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.FinLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        ' The Tankini rows also read FinLength for Waist/Hem Length, so a Tankini with a skirt
        ' shows that number on two rows. After that come Hip Depth and the centre front and centre
        ' back extension values.
        If udtStyleText.UStyle = "Tankini" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Waist/Hem Length:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.FinLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Hip Depth:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Cf/Extension:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Cb/Extension:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        'spacing
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The four neck measurements below are shown for every style, using the shared unit
        ' conversion.
        sBodyText &= "<div class=""textLabel"">Front Neck Depth:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Back Neck Depth:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Neck Width:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Neck Point:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        'shape near the neck
        If udtSetting.FNeckHeight <> 0 Or udtSetting.FNeckWidth <> 0 Or udtSetting.BNeckWidth <> 0 Or udtSetting.BNeckHeight <> 0 Then GetNeckShapeHTML()
        ' The arm shape rows follow the same rule, driven by the four chest level and width
        ' values.
        If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 Or udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then GetArmShapeHTML()

        'spacing
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>"
        sBodyText &= "&nbsp;"
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Stretch Type:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Stretch Type shows the StretchFactor text field and appears for every style.
        sBodyText &= "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        ' Panty Stretch uses the same Bikini or Tankini test as the other panty rows and is the
        ' last row this routine appends.
        If udtStyleText.UStyle = "Bikini" Or udtStyleText.UStyle = "Tankini" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Panty Stretch:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & udtStyleText.PantyStretch & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
    End Sub

End Module
