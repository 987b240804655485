' Builds the HTML summary of a pants design by appending two-column table rows to the shared
' sBodyText string. The rows fall into Style, Details and Settings sections, each separated by a
' gold divider image. Option codes and flags come from udtStyle and decide which rows appear,
' while the readable option names come from udtStyleText. Measurements come from udtSetting, are
' multiplied by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits digits. Helper routines for
' pockets, hemline, seams and ease, and crotch shape are called at fixed points so any rows they
' add fall inside the matching section, and since only <tr> rows are written, a table must already
' be open in sBodyText.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Every statement appends to sBodyText and nothing clears it, so text already there stays in
    ''' front of these rows. Running this twice without resetting sBodyText repeats the whole block.
    ''' Each ordinary row has a label cell and a value cell, and section headings and dividers span
    ''' both cells with colspan 2.
    ''' </summary>
    Friend Sub PantsDesignSettingsHTML()
        ' sBorderImage is module-level state shared with other code. It is set here, just before
        ' the divider that reads it, so this divider uses the gold image whatever an earlier
        ' caller left in the variable.
        sBorderImage = "images/grdGold.png"
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td colspan=""2"">" + vbNewLine
        ' The doubled quotes in the VB literals become plain quotes in the output, giving
        ' <div><img src="images/grdGold.png" class="center" alt="" /></div>, with an empty alt
        ' because the image is only decoration.
        sBodyText = sBodyText + "<div><img src=""" + sBorderImage + """" + " class=""center""" + " alt=""""" + " /></div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td colspan=""2"">" + vbNewLine
        ' This heading row opens the Style section. The Details and Settings headings further down
        ' use the same markup with a different caption.
        sBodyText = sBodyText + "<div class=""textTabs""" + " colspan=""2"">" + "Style</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Garment Type:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        ' The garment type is fixed text because this routine writes only the pants summary, so it
        ' never reads it from state.
        sBodyText = sBodyText + "<div class=""textData"">" + "Pants</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Style:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        ' Display strings are read from udtStyleText, while the conditions below test the numeric
        ' codes and flags in udtStyle. Both records are read together and must describe the same
        ' design for the table to agree with itself.
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.LStyle + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Closure:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.LClosure + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        ' When the flag is False the row is left out completely rather than shown as "No". The
        ' Back Crotch, Crotch Gusset and Skort Panel rows below follow the same pattern.
        If udtStyle.BeltLoops = True Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Belt Loops:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + "Yes</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Darts:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.LDarts + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Front Waist Darts:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        ' Dart counts are converted directly with CStr and are not multiplied by dUnits, because
        ' they are counts and not lengths.
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(udtStyle.NumFWaistDarts) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Back Waist Darts:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(udtStyle.NumBWaistDarts) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Crotch Cut:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.CrotchCut + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Pant Leg Style:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.PantLegStyle + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Waistline:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.LWaistline + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        ' When the WildCut flag is set, a fixed "Wild Cut" value is written under the Back Crotch
        ' label. When it is not set, no back crotch row appears at all.
        If udtStyle.WildCut = True Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Back Crotch:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + "Wild Cut</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If
        If udtStyle.PantGusset = True Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Crotch Gusset:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + "Yes</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Pant Length:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.PantLenOption + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        ' A skort panel adds two rows, a Yes flag and the shape. The shape text is read from
        ' udtStyleText.SkirtWrapShape.
        If udtStyle.SkortPanel = True Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Skort Panel:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + "Yes</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Skort Shape:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.SkirtWrapShape + "</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If
        ' VB's Or evaluates all nine comparisons, unlike OrElse, which does no harm here because
        ' they only read fields. If any one field is above zero the helper is called once. For
        ' example, Pocket3 = 2 with the rest 0 triggers it, and if every field is zero or less it
        ' is skipped. Any rows it adds land after the skort rows and before the divider that
        ' closes the Style section.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
            PocketDesignSettingsHTML()
        End If
        'Finish Current Pattern
        sBorderImage = "images/grdGold.png"
        ' This divider closes the Style section. It sits after the pocket call so any pocket rows
        ' stay inside Style.
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td colspan=""2"">" + vbNewLine
        sBodyText = sBodyText + "<div><img src=""" + sBorderImage + """" + " class=""center""" + " alt=""""" + " /></div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        'Details Tab
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td colspan=""2"">" + vbNewLine
        sBodyText = sBodyText + "<div class=""textTabs""" + " colspan=""2"">" + "Details</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Hemline:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        ' The hemline name is always shown. The two checks below then decide whether extra hemline
        ' rows follow it.
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.PantsHemline + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        ' The Godet Style row depends on the display text matching "Godets" exactly, not on the
        ' numeric hemline code. A different wording of the text hides this row.
        If udtStyleText.PantsHemline = "Godets" Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Godet Style:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.GodetStyle + "</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If
        ' The numeric hemline code is tested separately from the text above. Any value above zero
        ' calls PantsHemlineSettingsHTML, and zero or less skips it. When both apply, the Godet
        ' Style row comes first and any helper rows follow it, still inside Details.
        If udtStyle.PantsHemline > 0 Then
            PantsHemlineSettingsHTML()
        End If

        'Finish Current Pattern
        sBorderImage = "images/grdGold.png"
        ' This divider closes the Details section. It has to come after the hemline helper call so
        ' that helper's rows are not pushed into Settings.
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td colspan=""2"">" + vbNewLine
        sBodyText = sBodyText + "<div><img src=""" + sBorderImage + """" + " class=""center""" + " alt=""""" + " /></div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        'Settings Tab
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td colspan=""2"">" + vbNewLine
        ' This heading opens the Settings section, which runs to the end of the routine with no
        ' closing divider. Whatever the caller appends next follows the last settings row
        ' directly.
        sBodyText = sBodyText + "<div class=""textTabs""" + " colspan=""2"">" + "Settings</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        'Seams & Ease
        SeamsAndEaseHTML(giGarmentType)

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Sideseam Movement:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        ' Each measurement is stored unscaled, multiplied by dUnits, then rounded to RoundUnits
        ' decimal places. For example, 0.625 × 2.54 = 1.5875 rounds to 1.59 with RoundUnits 2.
        ' Math.Round with a digit count rounds halves to even, so 0.125 at two digits gives 0.12.
        ' A RoundUnits outside 0–15 makes Math.Round throw ArgumentOutOfRangeException. CStr
        ' formats with the current culture, so the decimal separator follows the user's locale.
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Pant Hem Movement:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Center Front Waist Drop:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Center Back Waist Drop:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Sideseam Waist Drop:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Front Crotch Extension:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Back Crotch Extension:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Pant Waist Circumference:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        ' The value under this label is read from udtSetting.LowWaist and goes through the same
        ' dUnits scaling and rounding as the other settings.
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Hip Shape:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Hip Depth:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        ' Spacer row: a single cell holding a non-breaking space, which leaves a visible gap
        ' between the body-shape settings and the dart settings. These pieces carry no vbNewLine,
        ' so the cell comes out on one line.
        sBodyText = sBodyText + "<td>"
        sBodyText = sBodyText + "&nbsp;"
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Front Dart Length:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        ' Dart lengths and positions use the same scale-then-round rule as the rows above.
        ' Changing dUnits or RoundUnits changes every one of these rows together.
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Back Dart Length:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Front Dart Position:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Back Dart Position:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        ' A second spacer row separates the dart settings from the leg-length settings, built the
        ' same way as the first.
        sBodyText = sBodyText + "<td>"
        sBodyText = sBodyText + "&nbsp;"
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Inseam Length:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        ' Inseam length uses CInt instead of Math.Round, so it is always a whole number whatever
        ' RoundUnits is. CInt also rounds halves to even: 30.5 gives 30, 31.5 gives 32, and 30.4
        ' gives 30. A scaled value beyond the Integer range throws OverflowException.
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(CInt(udtSetting.PantsFinLength * udtGlobal.dUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        ' The leg style code picks at most one extra row. A code of 1 or 2 shows Hem
        ' Circumference, 3 or 5 shows Hemline Flare, and any other code, such as 4 or 0, shows
        ' neither.
        If udtStyle.PantLegStyle = 2 Or udtStyle.PantLegStyle = 1 Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Hem Circumference:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.PantHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If
        If udtStyle.PantLegStyle = 3 Or udtStyle.PantLegStyle = 5 Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Hemline Flare:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            ' Flare is also converted with CInt, so it shows as a whole number with halves rounded
            ' to even, unlike the hem circumference row above.
            sBodyText = sBodyText + "<div class=""textData"">" + CStr(CInt(udtSetting.PantFlare * udtGlobal.dUnits)) + "</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Knee Width:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.KneeCir * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Knee Depth:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        ' The panel width row depends on the LStyle display text equalling "Side Panel", not on a
        ' numeric code. The width is shown as a whole number through CInt.
        If udtStyleText.LStyle = "Side Panel" Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Panel Width:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + CStr(CInt(udtSetting.PantPanelWidth * udtGlobal.dUnits)) + "</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If

        ' A darts code of 2 or 3 adds the Pleat Width row. The Darts text shown in the Style
        ' section comes from udtStyleText and is not what this test reads.
        If udtStyle.LDarts = 2 Or udtStyle.LDarts = 3 Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Pleat Width:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Waistline Width:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        ' This row is labelled Waistline Width but its value comes from udtSetting.WaistbandWidth,
        ' scaled and rounded like the other measurements.
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        ' The yoke depth row appears only when the waist code is exactly 9. Its value is read from
        ' FYokeDepth.
        If udtStyle.LWaist = 9 Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Yoke Depth:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If

        ' This is the same PantGusset test used in the Style section, so when the flag is set the
        ' Crotch Gusset row appears in both Style and Settings.
        If udtStyle.PantGusset = True Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Crotch Gusset:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + "Yes</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If

        sBodyText = sBodyText + "<tr>" + vbNewLine
        ' A final spacer row separates the settings above from any crotch shape rows added below.
        sBodyText = sBodyText + "<td>"
        sBodyText = sBodyText + "&nbsp;"
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        ' The crotch shape helper runs when any of the four raw, unscaled values is not exactly
        ' zero. For example, BCrotchWidth = 0.25 with the other three at 0 triggers it, and only
        ' all four equal to 0 skips it. Its output, if any, is the last thing this routine adds to
        ' sBodyText.
        If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 Then
            Call GetCrotchShapeHTML()
        End If

    End Sub
End Module
