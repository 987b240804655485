' Writes the women's fitting-garment part of an HTML design-settings report as rows of a
' two-column table, appending each row to the shared string sBodyText. A fixed head comes first: a
' border, a Style heading, the garment type and the style name. A Select Case on the style text
' then picks one layout, which lists that style's closure, dart counts and flags, opens a Settings
' section and, for the sheath styles, Skirt and Slacks, a Dart Settings section. Lengths read from
' udtSetting, plus udtMeas.Cb for the sheath lengths, are multiplied by udtGlobal.dUnits and
' rounded before they are written, while counts, flags and udtStyleText fields are written
' unchanged. SeamsAndEaseHTML is called right after each Settings heading, and the neck, arm and
' crotch shape helpers are called only inside the layouts that test their values. The udt records
' and giGarmentType are only read here and are never set.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends the women's fitting-garment section of the settings report to the module-level
    ''' sBodyText. It only ever appends and never clears, so the caller must reset sBodyText first,
    ''' or a second call writes the whole section twice. Everything written is a table row, so the
    ''' caller must already have opened a two-column table and must close it afterwards. Which rows
    ''' appear depends only on udtStyleText.UStyle. A style string that matches no Case label still
    ''' gets the top border, the Garment Type row and the Style row, and nothing after them.
    ''' </summary>
    Friend Sub WomenSloperDesignSettingsHTML()

        ' sBorderImage is module-level and is read by the img line below. It is set here, and
        ' again before every later border row, so each border shows the gold image whatever value
        ' other report code last left in it.
        sBorderImage = "images/grdGold.png"

        ' This top border and the two rows after it are written for every style, including one
        ' that matches no Case below.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' Each piece of a row ends in vbCrLf, so the generated HTML text has one tag per source
        ' line. The line breaks only lay out the HTML text. The table's structure comes from the
        ' tags alone.
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        ' The border row spans both table columns, so the image sits across the label and value
        ' columns instead of inside one cell.
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
        ' The cell and the row are closed here, before anything else is appended. Every block in
        ' this routine leaves sBodyText at a row boundary, so any Case branch or helper call can
        ' follow without tracking an open tag.
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf


        'Style
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' Section headings span both columns, like the border rows, so the tab text is not held to
        ' the width of the label column.
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        ' The textTabs class marks each section heading this routine writes. It is used on a div
        ' everywhere except the Slacks Settings heading, which puts the class on the cell itself.
        ' Changing that class changes the Style, Settings and Dart Settings titles together.
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Label and value rows all take one shape: a first cell holding a textLabel div and a
        ' second cell holding a textData div. A new row built the same way keeps its label in the
        ' left column and its value in the right, like every other row here.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' The colon is part of each label string, not added by any shared code, so a new label row
        ' must include it to match the others.
        sBodyText = sBodyText & "<div class=""textLabel"">Garment Type:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Garment Type is fixed text: every style this routine handles reports as a fitting
        ' garment, whatever UStyle holds.
        sBodyText = sBodyText & "<div class=""textData"">Fitting Garment</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' The Style row prints UStyle as stored. The Select Case below branches on that same
        ' value, so the label and the rows that follow always describe the same style.
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' The branch is chosen by an exact string match on the same text printed in the Style row
        ' above. If a style name changes wherever UStyle is set, the matching Case label here must
        ' change too. Otherwise that style falls through every Case and loses its closure,
        ' settings and dart rows without any error.
        Select Case udtStyleText.UStyle
            ' These four styles share one layout: closure, torso dart counts and upper back dart,
            ' then the full Settings section, then Dart Settings. Adding a style to this list
            ' gives it every row of this branch, including the shoulder, neckline, upper dart and
            ' back shoulder dart rows.
            Case "Sheath",
                "Princess Sheath",
                "Dress",
                "Knit Sheath"

                ' Closure is the first style row in each branch that writes one, so it always sits
                ' directly under the Style row from the fixed head.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Closure:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Closure is fixed text, not a stored setting. Every branch that writes a Closure
                ' row writes Back Zipper; Bra writes no Closure row.
                sBodyText = sBodyText & "<div class=""textData"">Back Zipper</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Front Torso Darts is written before Back Torso Darts in both sheath branches.
                ' Both rows are written unconditionally, so a zero count still produces a row
                ' showing its value.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Torso Darts:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Dart counts are written as stored, with no unit conversion or rounding, because
                ' they are counts rather than lengths.
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumFTorsoDarts & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Torso Darts:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumBTorsoDarts & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Upper Back Dart:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' BDarts comes from the text record udtStyleText, so it is shown as ready-made
                ' text rather than a converted number.
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BDarts & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' A divider row separates the style choices above from the Settings section below.
                sBorderImage = "images/grdGold.png"
                ' This divider is built like the top border: one cell spanning both columns,
                ' holding the gold image with the center class. Its empty alt text marks the image
                ' as decoration, so it adds no text to the report.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The Settings heading spans both columns like the Style heading. The
                ' seams-and-ease rows and the point rows after it therefore sit under a full-width
                ' title.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' SeamsAndEaseHTML is called for what it appends to sBodyText, so its rows land
                ' exactly here: under the Settings heading and before the point rows. Moving this
                ' call moves those rows. Every branch makes this call after its Settings heading
                ' and before its own setting rows.
                SeamsAndEaseHTML(giGarmentType)

                ' The three side point rows come first among the style's own settings in the
                ' sheath group, Strapless Sheath, Leotard and Bodysuit, always in the order arm,
                ' waist, hip.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Side/Arm Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Every converted setting follows this pattern: the stored value times
                ' udtGlobal.dUnits, rounded to udtGlobal.RoundUnits decimal places. Example: 7.25
                ' with dUnits 2.54 and RoundUnits 1 gives 18.415, shown as 18.4. Math.Round with a
                ' digit count rounds a midpoint to the even digit, so 0.125 at two places shows as
                ' 0.12, not 0.13. RoundUnits must lie within the digit range Math.Round accepts,
                ' starting at zero, or the call throws. The & operator formats the result with the
                ' current culture, so the decimal separator can be a comma.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Side/Waist Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Side/Hip Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Spacer row: one cell holding a non-breaking space. The space keeps the row from
                ' collapsing, so it shows as a blank line between groups of settings.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                ' The opening cell tag has no vbCrLf, so the whole spacer cell sits on one source
                ' line. The row holds a single cell, and its second column is left empty. The
                ' table still lays the row out within its two-column width.
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Armhole Depth is written only by the sheath group, Leotard and Bodysuit, each
                ' time with a spacer row before and after it.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Armhole Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' ArmDropSetting is the stored value shown under the Armhole Depth label. It is
                ' converted and rounded like the other lengths.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' In this group Shoulder Height is written before Shoulder Length. Each shoulder
                ' row is scaled and rounded like the side points, so with RoundUnits 0 and dUnits
                ' 1 a stored 2.5 shows as 2 and a stored 3.5 shows as 4, both rounding to the even
                ' digit.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Height:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The four neckline rows read FNeckDepth, BNeckDepth, NeckPoint and NeckWidth.
                ' These are not the four fields that decide whether GetNeckShapeHTML runs below.
                ' FNeckHeight, FNeckWidth, BNeckWidth and BNeckHeight are only tested against zero
                ' in this routine and are never printed by it.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Neckline Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Neckline Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Neckline Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Neckline Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Hip Depth is written in every branch except Leotard, Bodysuit and Bra. Each of
                ' those branches reads the same HipDepth field and applies the same scale and
                ' rounding.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Hip Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Hip Depth ends the measurement group in this branch. Strapless Sheath writes the
                ' same two rows, Length and Hip Depth, in the reverse order.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The two sheath Case clauses are the only places in this routine that read
                ' udtMeas. Every other length row uses udtSetting alone.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Length is built differently from the other measurements. It adds udtMeas.Cb to
                ' FinLength before converting, and CInt rounds to a whole unit whatever RoundUnits
                ' says. CInt rounds halves to the even integer, so 22.5 shows as 22 and 23.5 shows
                ' as 24. Example: FinLength 20, Cb 16 and dUnits 1 give 36. A product outside the
                ' Integer range makes CInt throw an OverflowException, and no row is written.
                sBodyText = sBodyText & "<div class=""textData"">" & CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Neck-shape rows are added only when at least one of the four neck shape values
                ' is non-zero. When all four are zero, GetNeckShapeHTML is not called and nothing
                ' is written for the neck shape. VB's Or evaluates all four comparisons, which has
                ' no side effect here. In every branch that checks both, the neck check comes
                ' before the arm check, so neck-shape rows always precede arm-shape rows.
                If udtSetting.FNeckHeight <> 0 Or udtSetting.FNeckWidth <> 0 Or udtSetting.BNeckWidth <> 0 Or udtSetting.BNeckHeight <> 0 Then GetNeckShapeHTML()
                ' Arm-shape rows follow the same rule, keyed on the front and back chest level and
                ' width. If all four are zero, GetArmShapeHTML is skipped. These rows come after
                ' Length and before the Dart Settings divider, so they belong to the Settings
                ' section.
                If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 Or udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then GetArmShapeHTML()

                ' A second divider opens the Dart Settings section. The sheath group, Strapless
                ' Sheath, Skirt and Slacks each have this section. Knit Skirt, Knit Pants,
                ' Leotard, Bodysuit and Bra end after their Settings rows.
                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Dart Settings is a second spanning textTabs heading. It is written only after
                ' the divider above, so the dart rows read as a section of their own, separate
                ' from Settings.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Dart Settings</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Dart Override is the first row of the sheath dart section, ahead of the dart
                ' point offsets. Strapless Sheath writes neither Dart Override nor the dart point
                ' offsets.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Dart Override:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Dart Override is a length and goes through the same unit conversion and rounding
                ' as the other settings. Bra shows the same field in its Settings section.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Dart Pt Vertical and Dart Pt Horizontal are written only for the sheath group,
                ' with vertical first.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Dart Pt Vertical:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' The dart point offsets are shown converted and rounded like lengths, so a value
                ' written here is in the chosen display units, not in stored units.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartPtVert * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Dart Pt Horizontal:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartPtHorz * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' This spacer separates the two dart point rows from the four dart lengths below.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The four dart length rows run upper front, lower front, upper back, lower back,
                ' so each front row sits next to its back counterpart in the same position.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Upper Front Dart Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' The upper and lower dart lengths for front and back each come from their own
                ' field. Only the lower ones, LFDartLength and LBDartLength, are also used by the
                ' skirt and pant branches.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Example of this row's value: LFDartLength 3.5 with dUnits 2.54 and RoundUnits 2
                ' gives 8.89.
                sBodyText = sBodyText & "<div class=""textLabel"">Lower Front Dart Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Upper Back Dart Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Lower Back Dart Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' This spacer sets Back Shoulder Dart Length apart as the final row of the sheath
                ' layout. Nothing is appended after it for these four styles.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Shoulder Dart Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Back Shoulder Dart Length appears only in this branch. Strapless Sheath has no
                ' shoulder rows, so its dart section holds only the lower dart lengths.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            ' Strapless Sheath keeps the closure and torso dart rows but drops the upper back
            ' dart, armhole, shoulder and neckline rows, and it makes no neck or arm shape check.
            ' Its Length row comes before Hip Depth, the reverse of the sheath group.
            Case "Strapless Sheath"

                ' Strapless Sheath writes the same Closure, Front Torso Darts and Back Torso Darts
                ' rows as the sheath group: the same fixed Back Zipper text and the same
                ' unconverted counts from udtStyle.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Closure:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">Back Zipper</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Torso Darts:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumFTorsoDarts & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Torso Darts:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumBTorsoDarts & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Because this layout has no Upper Back Dart row, the divider follows the Back
                ' Torso Darts row directly.
                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Same seams-and-ease position as in the other branches: straight after the
                ' Settings heading and before the side point rows.
                SeamsAndEaseHTML(giGarmentType)

                ' The side point rows match the sheath group's. The spacer after them leads
                ' straight to Length, because nothing is written between the side points and the
                ' length here.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Side/Arm Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Side/Waist Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Side/Hip Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Example of this Length row: FinLength 18.3 plus Cb 15.9 is 34.2, times dUnits
                ' 2.54 is 86.868, and CInt shows 87.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Same Length rule as the sheath group: FinLength plus udtMeas.Cb, converted, then
                ' rounded by CInt to a whole unit.
                sBodyText = sBodyText & "<div class=""textData"">" & CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Hip Depth closes the Strapless Sheath settings. No shape helper is tested after
                ' it, so the Dart Settings divider is the next row.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Hip Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Dart Settings</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The two strapless dart rows use the same labels and fields as the lower dart
                ' lengths in the sheath group, so one stored value shows the same number in either
                ' layout.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Lower Front Dart Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Lower Back Dart Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            ' Skirt reports waist dart counts from NumFWaistDarts and NumBWaistDarts instead of
            ' the torso dart counts the sheath branches use. Like the torso counts, they are
            ' written without conversion.
            Case "Skirt"

                ' The Skirt layout opens with the shared Closure row, then the two waist dart
                ' counts, front first.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Closure:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">Back Zipper</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Like the torso counts, the waist dart count rows are written unconditionally, so
                ' a zero count still appears as a row.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Darts:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumFWaistDarts & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Darts:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumBWaistDarts & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The divider follows the waist dart counts directly. Skirt has no flag-driven
                ' rows, so nothing optional can appear between them.
                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' In every branch the argument is giGarmentType, not the style text, so this call
                ' is given nothing that tells it which Case branch is running.
                SeamsAndEaseHTML(giGarmentType)

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Sideseam Movement:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' From Sideseam Movement down to Sideseam Waist Drop, the Skirt, Knit Skirt,
                ' Slacks and Knit Pants branches write the same rows. Slacks and Knit Pants add
                ' Pant Hem Movement after this one.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The three waist drop rows run centre front, centre back, side seam, each scaled
                ' and rounded on its own. Example: CfDrop 0.625 with dUnits 1 and RoundUnits 2 is
                ' a midpoint and shows as 0.62.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Center Front Waist Drop:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Center Back Waist Drop:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Sideseam Waist Drop:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' This spacer splits the waist drop rows from the length, circumference and hip
                ' depth rows that close the skirt settings.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Example of the whole-unit rule: FinLength 24.6 with dUnits 2.54 gives 62.484,
                ' shown as 62. With dUnits 1 the same value shows as 25.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Unlike the sheath branches, the skirt length is FinLength alone, with no
                ' udtMeas.Cb added. It is still converted with dUnits and rounded by CInt to a
                ' whole unit, halves going to the even number, so RoundUnits has no effect on this
                ' row.
                sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.FinLength * udtGlobal.dUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Skirt/Pant Circumference follows the length or inseam row in all four skirt and
                ' pant branches, and each of them reads the same LowWaist field.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Skirt/Pant Circumference:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' LowWaist is the stored value behind the Skirt/Pant Circumference label. It is
                ' converted and rounded like the other lengths.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Hip Depth ends the Skirt settings. No shape helper is tested here, so the Dart
                ' Settings divider follows directly.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Hip Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Skirt is one of the four layouts with a Dart Settings section. Its dart section
                ' opens with the same divider and spanning heading as the sheath group's.
                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Dart Settings</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Dart positions are written only by Skirt and Slacks, front before back, and both
                ' branches read FDartPosition and BDartPosition.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Dart Position:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Dart positions are lengths and are converted and rounded to RoundUnits places,
                ' unlike the whole-unit Length row above.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Dart Position:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' This spacer divides the dart positions from the dart lengths. Slacks writes the
                ' same four dart rows with no spacer between them.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Dart Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' The skirt has one front and one back dart length. They are read from
                ' LFDartLength and LBDartLength, the same fields the sheath branch shows as Lower
                ' Front and Lower Back Dart Length. Changing either field changes both reports.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Dart Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            ' Knit Skirt lists only the closure before its Settings section. It has no dart count
            ' rows and no Dart Settings section.
            Case "Knit Skirt"

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Closure:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">Back Zipper</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Knit Skirt writes no count or flag rows, so this divider comes straight after
                ' Closure.
                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' As in the other branches, the seams-and-ease call comes right after the Settings
                ' heading and before Sideseam Movement.
                SeamsAndEaseHTML(giGarmentType)

                ' From Sideseam Movement to Hip Depth, Knit Skirt writes the same rows as Skirt,
                ' field for field and in the same order, including the spacer before Length.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Sideseam Movement:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Center Front Waist Drop:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Center Back Waist Drop:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Sideseam Waist Drop:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Like Skirt, this Length row uses FinLength with no Cb added, converted by dUnits
                ' and rounded by CInt to a whole unit. A stored 24.6 at dUnits 1 shows as 25.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' As in Skirt, the length is FinLength alone, rounded by CInt to a whole unit.
                sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.FinLength * udtGlobal.dUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Skirt/Pant Circumference:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Hip Depth is the last row of the Knit Skirt layout. With no Dart Settings
                ' section, nothing more is appended for this style.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Hip Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            ' Slacks opens Settings differently from the other branches. It writes a spacer row, a
            ' bold single-cell heading and another spacer, with no border image before the
            ' heading.
            Case "Slacks"

                ' Slacks starts with the same Closure row and the same two waist dart count rows
                ' as Skirt, read from the same udtStyle fields.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Closure:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">Back Zipper</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' NumFWaistDarts and NumBWaistDarts are written unconverted here, exactly as in
                ' Skirt.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Darts:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumFWaistDarts & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Darts:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumBWaistDarts & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The Back Crotch row appears only when WildCut is set. When WildCut is off, no
                ' row is written, not even one reading No.
                If udtStyle.WildCut Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Back Crotch:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">Wild Cut</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

                ' This spacer stands where the other branches write a border image before their
                ' Settings heading.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                ' This heading is a single cell with no colspan, so it sits in the first column
                ' rather than spanning the table as the other headings do.
                sBodyText = sBodyText & "<td class=""textTabs"">"
                ' The heading is bold through the b tag. The other headings get their look from
                ' the textTabs div, which this cell does not use.
                sBodyText = sBodyText & "<b>Settings</b>"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' A spacer follows the heading, so the seams-and-ease rows start one blank row
                ' below the Settings title, unlike the branches where they follow the heading
                ' directly.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The seams-and-ease rows still land straight after the Settings heading block,
                ' which here includes the spacer above.
                SeamsAndEaseHTML(giGarmentType)

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Sideseam Movement:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Pant Hem Movement:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Pant Hem Movement is written only by the two pant branches and is converted and
                ' rounded like the other lengths.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The three waist drop rows after Pant Hem Movement read the same fields in the
                ' same order as the skirt branches.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Center Front Waist Drop:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Center Back Waist Drop:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Sideseam Waist Drop:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' This spacer separates the waist drop rows from the crotch extension pair.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Crotch Extension:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Front and back crotch extensions appear in Slacks, Knit Pants and Bodysuit, each
                ' converted and rounded like the other lengths.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Crotch Extension:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' This spacer separates the crotch extensions from the inseam, circumference and
                ' hip rows.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Inseam Length holds the place that Length has in the skirt branches. Example:
                ' PantsFinLength 30 with dUnits 2.54 gives 76.2, shown as 76. A stored 29.5 at
                ' dUnits 1 is a midpoint and shows as 30.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Inseam Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Inseam Length reads PantsFinLength, not FinLength. Like the other length rows,
                ' it is converted with dUnits and then rounded by CInt to a whole unit, halves to
                ' the even number, ignoring RoundUnits.
                sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Skirt/Pant Circumference:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Hip Shape appears only in Slacks and Knit Pants, between Skirt/Pant
                ' Circumference and Hip Depth.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Hip Shape:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' HipShape is shown as a length and goes through the same conversion and rounding
                ' as the other settings.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Hip Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Crotch-shape rows appear only when one of the four front or back crotch height
                ' or width values is non-zero. In this branch the check runs before the Dart
                ' Settings divider, so those rows sit under Settings rather than under the darts.
                If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 Then GetCrotchShapeHTML()

                ' The Slacks dart section opens like Skirt's, with a border image and a spanning
                ' heading, even though the Slacks Settings heading above had neither.
                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Dart Settings</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The four Slacks dart rows read the same fields as Skirt's: FDartPosition,
                ' BDartPosition, LFDartLength and LBDartLength, with no spacer between positions
                ' and lengths.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Dart Position:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Dart Position:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Dart Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Dart Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            ' Knit Pants has no waist dart count rows and no Dart Settings section. Its Back
            ' Crotch row follows the same WildCut rule as Slacks.
            Case "Knit Pants"

                ' Knit Pants starts with the shared Closure row and writes no waist dart counts
                ' after it.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Closure:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">Back Zipper</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' With no count rows between them, the optional Back Crotch row sits directly
                ' under Closure when WildCut is set.
                If udtStyle.WildCut Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Back Crotch:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">Wild Cut</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

                ' Unlike Slacks, Knit Pants opens Settings with the usual border image and
                ' spanning heading.
                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The seams-and-ease rows come right after the Settings heading here, with no
                ' spacer before them as there is in Slacks.
                SeamsAndEaseHTML(giGarmentType)

                ' From Sideseam Movement through Hip Depth, Knit Pants writes the same fields in
                ' the same order as Slacks, spacers included.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Sideseam Movement:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Pant Hem Movement:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Center Front Waist Drop:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Center Back Waist Drop:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Sideseam Waist Drop:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Crotch Extension:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Crotch Extension:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Same inseam rule as Slacks: PantsFinLength scaled by dUnits and rounded by CInt
                ' to a whole unit, so RoundUnits has no effect on this row.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Inseam Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Skirt/Pant Circumference:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Hip Shape:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Hip Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Same crotch-shape condition as in Slacks. Knit Pants has no Dart Settings
                ' section, so any crotch-shape rows are the last rows this routine writes for the
                ' style.
                If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 Then GetCrotchShapeHTML()

            ' Leotard combines the side point, armhole, shoulder and neckline rows with Crotch
            ' Width and the stretch type. It has no Length, Hip Depth or dart rows.
            Case "Leotard"

                ' Leotard starts with the shared Closure row, followed by the leg style and the
                ' optional Crotch Panel row.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Closure:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">Back Zipper</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Leotard Leg is always written and shows the text held in udtStyleText.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Leotard Leg:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' LeotardLegStyle is shown as stored text, with no conversion.
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LeotardLegStyle & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The Crotch Panel row is written only when CrotchPanel is set, and then always
                ' reads Yes. When the flag is off, no row is written.
                If udtStyle.CrotchPanel Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Crotch Panel:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">Yes</div>" & vbCrLf
                    ' The extra vbLf only adds a blank line to the HTML text between the cell and
                    ' the row end. Whitespace between table tags does not change the rendered
                    ' table.
                    sBodyText = sBodyText & "</td>" & vbCrLf & vbLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

                ' The divider comes after the Crotch Panel row when it is written, or straight
                ' after Leotard Leg when it is not.
                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Same placement as in the other branches: the seams-and-ease rows directly under
                ' the Settings heading.
                SeamsAndEaseHTML(giGarmentType)

                ' Leotard writes the same three side point rows as the sheath group, in the same
                ' order.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Side/Arm Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Side/Waist Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Side/Hip Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Armhole Depth reads ArmDropSetting, as in the sheath group, and sits between two
                ' spacers.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Armhole Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Here Shoulder Length comes before Shoulder Height, the reverse of the sheath
                ' group. Bodysuit follows this same order.
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Height:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Crotch Width has a spacer on each side, so it reads as a group of one between
                ' the shoulder rows and Stretch Type.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Crotch Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' CrotchWidth is written only in the Leotard branch. It is converted and rounded
                ' like the other lengths.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CrotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Stretch Type shows udtStyleText.StretchFactor, the same field Bodysuit and Bra
                ' show under this label.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Stretch Type:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' StretchFactor comes from the text record and is shown as stored, with no unit
                ' conversion.
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The four neckline rows read the same fields as the sheath group's: front depth,
                ' back depth, then width and point.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Neckline Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Neckline Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Neckline Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' In this branch Neckline Width comes before Neckline Point, the reverse of the
                ' sheath group.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Neckline Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Neck and arm shape rows follow the same rule as in the sheath group: each helper
                ' is skipped when all four of its values are zero.
                If udtSetting.FNeckHeight <> 0 Or udtSetting.FNeckWidth <> 0 Or udtSetting.BNeckWidth <> 0 Or udtSetting.BNeckHeight <> 0 Then GetNeckShapeHTML()
                ' The arm test comes after the neck test, so any arm-shape rows follow any
                ' neck-shape rows as the last rows of the Leotard layout.
                If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 Or udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then GetArmShapeHTML()

            ' Bodysuit adds Waist Fit and the two crotch extensions to the Leotard's upper-body
            ' rows. It has no Crotch Width row and no crotch-shape check.
            Case "Bodysuit"

                ' Bodysuit starts with the shared Closure row, then Waist Fit.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Closure:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">Back Zipper</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Waist Fit is always written and shows the text held in udtStyleText.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Waist Fit:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' WaistFit is shown as stored text, with no conversion.
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.WaistFit & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Bodysuit has no flag-driven rows, so this divider always follows Waist Fit.
                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                SeamsAndEaseHTML(giGarmentType)

                ' The three side point rows match those of the sheath group and Leotard.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Side/Arm Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Side/Waist Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Side/Hip Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Armhole Depth is written as in Leotard, with a spacer on each side.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Armhole Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Height:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The two crotch extension rows read FCrotchExt and BCrotchExt, the same fields
                ' Slacks and Knit Pants show.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Crotch Extension:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Crotch Extension:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Stretch Type:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Stretch Type follows the crotch extensions directly, with no spacer row between
                ' them, unlike the Leotard layout.
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' This spacer separates Stretch Type from the neckline group that ends the
                ' Bodysuit rows.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The neckline rows match Leotard's: front depth, back depth, width, then point.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Neckline Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Neckline Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Neckline Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Neckline Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Same neck-shape and arm-shape rules as Leotard: each helper runs only when one
                ' of its four values is non-zero.
                If udtSetting.FNeckHeight <> 0 Or udtSetting.FNeckWidth <> 0 Or udtSetting.BNeckWidth <> 0 Or udtSetting.BNeckHeight <> 0 Then GetNeckShapeHTML()
                ' As in Leotard, any arm-shape rows come after any neck-shape rows and are the
                ' last rows this routine writes for Bodysuit.
                If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 Or udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then GetArmShapeHTML()

            ' Bra has no Closure row and no shape checks. Its Settings section holds only the
            ' seams and ease rows, Dart Override and the stretch type.
            Case "Bra"

                ' Bra Cup Shape is the first style row for Bra and is always written. Only the
                ' Mastectomy row below depends on a flag.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Bra Cup Shape:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' BraCupShape is shown as stored text, with no conversion.
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BraCupShape & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The Mastectomy Style row is written only when Mastectomy is set, and then always
                ' reads Yes.
                If udtStyle.Mastectomy Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Mastectomy Style:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">Yes</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

                ' The divider follows the Mastectomy row when that flag is set, or Bra Cup Shape
                ' when it is not.
                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' The seams-and-ease rows come straight after the Settings heading, as in the
                ' other branches, and before Dart Override.
                SeamsAndEaseHTML(giGarmentType)

                ' Bra writes no spacer rows at all, so its settings run as one block under the
                ' seams-and-ease rows.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Dart Override:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Dart Override is converted and rounded exactly as in the sheath group, so the
                ' same stored value shows the same number in both layouts.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Stretch Type is the last row for Bra. After it the Select Case ends, and
                ' sBodyText is left ending with a closed row, as in every other branch.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Stretch Type:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select
    End Sub


End Module
