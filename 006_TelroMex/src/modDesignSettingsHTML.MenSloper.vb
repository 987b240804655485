' Builds the HTML table rows that report a men's fitting-garment design, appending each row to the
' module-wide sBodyText string in the order it should be read. The method first writes a gold
' divider, a Style header and the Garment Type and Style rows. It then picks one of six style
' branches by the stored style text. Each branch lists its fixed and stored style choices, writes
' a divider and a Settings header, and calls SeamsAndEaseHTML. It then prints lengths scaled by
' udtGlobal.dUnits and rounded. Where a branch calls GetArmShapeHTML or GetCrotchShapeHTML, it
' does so last and only when the matching chest or crotch settings are not all zero, so any rows
' those calls add close the section.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends the men's fitting-garment section of the report to the shared sBodyText string.
    ''' Nothing is returned and nothing already in sBodyText is cleared, so the caller must have
    ''' opened a two-column table and must close it afterwards. Every row written here has either
    ''' two cells or one cell spanning both columns, matching that layout. Values come from the
    ''' module-level udtStyleText, udtStyle, udtSetting, udtMeas and udtGlobal records, which must
    ''' hold the current design before the call. Lengths are multiplied by udtGlobal.dUnits only for
    ''' display, so the stored settings are never changed here.
    ''' </summary>
    Friend Sub MenSloperDesignSettingsHTML()

        ' The divider path is reassigned before every divider, so each divider draws this image
        ' whatever the variable held before.
        sBorderImage = "images/grdGold.png"
        ' A divider row takes five appends: open the row, open a cell spanning both columns, write
        ' the image div, then close the cell and the row. The same five-append block is repeated
        ' word for word at each later divider. A change to the divider markup therefore has to be
        ' copied to every one of them, or the dividers will stop looking alike.
        sBodyText += "<tr>" & vbCrLf
        ' Chr(34) is the double-quote character, so this line yields colspan="2" with the value
        ' quoted, without doubling quotes inside a VB string literal. Every attribute in this
        ' method is quoted the same way, including class names and the image path.
        sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
        ' The divider image sits in a cell spanning both columns, so it runs across the label and
        ' value columns. Its src is read from sBorderImage, set on the line above.
        sBodyText = sBodyText + ("<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf)
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf


        ' This section header is a single cell spanning both columns with the Style tab text. Each
        ' Settings header further down follows the same pattern.
        sBodyText += "<tr>" & vbCrLf
        ' Opening the header cell with a colspan of 2 lets the single Style heading stretch across
        ' both columns instead of sitting in the label column alone. This keeps the two-column
        ' grid aligned for the label and value rows that follow.
        sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
        ' The heading text is a literal, so every style prints the same Style heading; only the
        ' rows under it depend on the stored design.
        sBodyText += "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Style</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf


        ' Garment Type is fixed text for this method; only the style and its settings vary.
        sBodyText += "<tr>" & vbCrLf
        ' A label-and-value row takes eight appends: open the row, a label cell holding a
        ' textLabel div, a value cell holding a textData div, then close the row. These two class
        ' names are the only styling hooks written for such rows, so renaming either one changes
        ' how every row in this section is styled.
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Garment Type:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Fitting Garment is written as literal text, so this row reads the same whichever style
        ' branch follows.
        sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">Fitting Garment</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' The Style row is written before the Select Case runs, so it appears even when the style
        ' matches none of the branches.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Style:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The same udtStyleText.UStyle value is printed here and used below as the Select Case
        ' key, so the style shown always matches the branch taken.
        sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.UStyle & "</div>" & vbCrLf)
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        ' Each branch matches one literal style name. A value that matches none of them leaves
        ' only the top divider, the Style header and the Garment Type and Style rows. In that case
        ' no Settings header, seams and ease rows or shape rows are written, and no error is
        ' raised.
        Select Case udtStyleText.UStyle
            ' Each Case label is compared against the whole style string, so Shirt and Knit Shirt
            ' never share a branch even though one name ends with the other. Only the first
            ' matching Case runs, because VB does not fall through into the next Case.
            Case "Shirt"

                ' Closure is fixed per style rather than read from settings. Shirts, knit shirts
                ' and jumpsuits print Front Zipper; slacks, knit pants and leotards print Back
                ' Zipper.
                sBodyText += "<tr>" & vbCrLf
                ' No stored field is read for Closure; its text changes only with the branch that
                ' is chosen. Closure is the first row each branch writes, directly under the Style
                ' row.
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Closure:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">Front Zipper</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Torso dart counts are listed front first, then back. Both rows are written even
                ' when a count is zero, so a design with no torso darts still shows two rows
                ' reading 0 rather than leaving them out.
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Torso Darts:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Dart counts are printed as stored and are not multiplied by dUnits or rounded,
                ' since they are counts rather than lengths.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyle.NumFTorsoDarts & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' NumBTorsoDarts is joined with the & operator, which turns a numeric value into
                ' text with no padding or fixed decimals, so a count of 2 prints simply as 2.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Torso Darts:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyle.NumBTorsoDarts & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Back Darts is the last dart row in the Style group, followed only by Stretch
                ' Type before the group is closed.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Darts:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Back Darts comes from udtStyleText, while the torso dart counts above come from
                ' udtStyle. Both records must describe the same design for these rows to agree.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.BDarts & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Stretch Type:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Every branch prints Stretch Type from its stored text as the last Style row,
                ' directly before the divider that opens Settings.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.StretchFactor & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' This divider closes the Style group and opens Settings, repeating the markup of
                ' the first divider at the top of the method.
                sBorderImage = "images/grdGold.png"
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText + ("<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The Settings header mirrors the Style header: one cell spanning both columns and
                ' holding a textTabs div. It must come after the divider and before
                ' SeamsAndEaseHTML, so that the seam and ease rows sit under this heading.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Settings</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' SeamsAndEaseHTML appends its seam allowance and ease rows to the same sBodyText.
                ' Calling it right after the Settings header places those rows first in the
                ' section, ahead of the style-specific rows; moving the call moves them.
                ' giGarmentType is passed through as it stands.
                SeamsAndEaseHTML(giGarmentType)

                ' Length is the first row this branch writes itself once SeamsAndEaseHTML returns,
                ' and it is the only whole-number row in the Shirt settings.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Length adds the finished-length setting to the udtMeas.Cb measurement before
                ' converting. CInt then rounds to a whole number, unlike the other length rows,
                ' which keep udtGlobal.RoundUnits decimal places. CInt sends exact halves to the
                ' nearest even integer. With FinLength 20, Cb 17.5 and dUnits 1 the sum is 37.5
                ' and prints 38, while a sum of 36.5 prints 36. With dUnits 2 and a sum of 18.3
                ' the product 36.6 prints 37. CInt throws OverflowException if the product falls
                ' outside the Integer range.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' This row and the length rows after it each multiply one udtSetting field by
                ' udtGlobal.dUnits and only then round. Scaling first keeps the printed value
                ' within RoundUnits decimals. Rounding first and then scaling could print more
                ' decimals than RoundUnits allows, for example 0.5 times 2.54 giving 1.27 where
                ' one decimal was wanted.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sideseam Move:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Sideseam Move shows udtSetting.SideArmPoint. Math.Round keeps
                ' udtGlobal.RoundUnits decimal places and rounds exact halves to even. For
                ' example, 0.125 with RoundUnits 2 prints 0.12, and 0.5 times a dUnits of 2.54
                ' with RoundUnits 1 gives 1.27, which prints 1.3. RoundUnits must be a digit count
                ' that Math.Round accepts, or it throws ArgumentOutOfRangeException. The &
                ' operator turns the result into text using the current culture, so the decimal
                ' separator follows the user's regional settings.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Armhole Depth shows ArmDropSetting. With RoundUnits 0 this row becomes a whole
                ' number like Length, and halves still go to the even integer: 1.25 times a dUnits
                ' of 2 gives 2.5, which prints 2.
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Armhole Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                ' A single non-breaking-space cell gives a blank row between groups of settings.
                ' The Shirt branch places one after the armhole rows, the shoulder rows, Tummy
                ' Adjustment, the dart lengths and the dart positions.
                sBodyText += "<td>"
                ' The non-breaking space gives the otherwise empty cell some content, so browsers
                ' keep the spacer row at a line's height instead of collapsing it to nothing.
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Shoulder Length, Height and Point form one group and share the conversion and
                ' rounding of the other length rows.
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Shoulder Length heads the shoulder group. A setting of 1.125 with dUnits 2 and
                ' RoundUnits 1 gives 2.25, which prints 2.2 because the tie goes to the even
                ' digit.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Shoulder Height follows the same rule, and a negative setting keeps its sign
                ' through conversion: -0.25 with dUnits 1 and RoundUnits 1 prints -0.2.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Height:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Shoulder Point closes the shoulder group and is followed by the spacer that sets
                ' Tummy Adjustment apart.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' TummyAdj is converted and rounded exactly like the shoulder values, even though
                ' it is shown as a group of its own.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Tummy Adjustment:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Tummy Adjustment stands alone between two spacer rows.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.TummyAdj * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' This group lists the upper and lower front and back dart lengths, followed by
                ' the back shoulder dart length.
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Upper Front Dart Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' UFDartLength opens the dart length group. These lengths are printed whether or
                ' not the dart counts in the Style group are zero, because no count is checked
                ' before they are written.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Lower front follows upper front, and the same upper-then-lower order repeats for
                ' the back darts below it.
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Lower Front Dart Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Upper Back Dart Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Lower Back Dart Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' BShoulderDartLength is written last in the group, after the four torso dart
                ' lengths and before the spacer that leads into Dart Width.
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Shoulder Dart Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Dart Width begins the dart placement group, which holds the width and the two
                ' first-dart positions with no spacer between them.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Dart Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' A single Dart Width row is printed however many darts are counted in the Style
                ' group. The positions that follow cover only the first front and first back torso
                ' darts.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.DartWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' FTorsoDartPosition and BTorsoDartPosition are the torso position fields. The
                ' Slacks branch prints FDartPosition and BDartPosition instead, under shorter
                ' labels.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">First Front Torso Dart Position:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.FTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">First Back Torso Dart Position:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The neckline rows are the last fixed rows in the Shirt branch; only the optional
                ' arm shape call can add anything after them.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Neckline Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The neckline group prints front and back depth, width and point in the same
                ' order in Shirt, Knit Shirt, Leotard and Jumpsuit.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Back depth follows front depth. Width and point then each get a single row, with
                ' no separate front and back values.
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Neckline Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neckline Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neckline Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Arm shape rows are written only when at least one of the four chest level and
                ' width settings is nonzero. With all four at zero, GetArmShapeHTML is not called
                ' and the Shirt section ends after Neckline Point.
                If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 _
                    Or udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then
                    ' VB's Or evaluates all four comparisons rather than stopping at the first
                    ' true one; with plain field reads the outcome is the same as OrElse. For
                    ' example, FChestLevel 0, FChestWidth 0, BChestLevel 0.5 and BChestWidth 0
                    ' make the test true and the call runs. A negative value such as -0.25 also
                    ' counts as nonzero.
                    GetArmShapeHTML()
                End If
            ' Knit Shirt uses the Shirt layout without the torso dart and Back Darts rows in the
            ' Style group, and without the dart length, width and position rows in Settings. The
            ' remaining rows read the same fields and round the same way as Shirt.
            Case "Knit Shirt"

                ' Knit Shirt keeps the Front Zipper closure of Shirt. Its rows are built from the
                ' same blocks, with the dart rows left out.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Closure:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">Front Zipper</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Stretch Type follows Closure directly here, since this branch writes no dart
                ' count rows between them.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Stretch Type:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.StretchFactor & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' This divider repeats the Shirt markup, so the Style and Settings groups are
                ' separated the same way for both shirt styles.
                sBorderImage = "images/grdGold.png"
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText + ("<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Settings</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The seam and ease rows again come before Length, matching the Shirt order.
                SeamsAndEaseHTML(giGarmentType)

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' This is the same whole-number CInt length as the Shirt branch, including
                ' udtMeas.Cb; a change to one formula should be matched in the other.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Sideseam Move reads SideArmPoint here, as it does in Shirt.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sideseam Move:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Armhole Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' With no dart rows in this branch, the Settings rows after the seam rows fall
                ' into four groups split by spacers: length, sideseam and armhole; the shoulders;
                ' Tummy Adjustment; then the neckline.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Height:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Tummy Adjustment is followed by the neckline group after one spacer, because the
                ' dart length and placement groups of Shirt are absent here.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Tummy Adjustment:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.TummyAdj * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The neckline rows read the same fields as in Shirt. Editing these rows in one
                ' shirt branch but not the other would make the two reports differ for the same
                ' settings.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Neckline Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Neckline Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neckline Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neckline Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' This arm shape condition is the same four-value test as in the Shirt branch.
                If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 _
                    Or udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then


                    ' When the test passes, the call comes after Neckline Point, so any rows it
                    ' appends land at the end of the Knit Shirt section.
                    GetArmShapeHTML()

                End If
            ' Slacks lists waist dart counts and a fixed Slack Cut crotch cut in the Style group.
            ' Its Settings section uses PantsFinLength, waist drops, crotch extensions and hip
            ' values in place of the shoulder and neckline rows.
            Case "Slacks"

                ' Slacks prints Back Zipper as its fixed closure, unlike the two shirt branches.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Closure:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">Back Zipper</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Waist darts are listed front then back. Slacks is the only branch that prints
                ' NumFWaistDarts and NumBWaistDarts, and it shows no torso dart counts.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Waist Darts:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Waist dart counts, like torso dart counts, are printed as stored with no unit
                ' conversion.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyle.NumFWaistDarts & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Waist Darts:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyle.NumBWaistDarts & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Crotch Cut is literal text. The only crotch choice read from the style record in
                ' this group is WildCut, tested next.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Crotch Cut:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">Slack Cut</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The Back Crotch row appears only when WildCut is True. When it is False no row
                ' is written, so there is no line saying the back crotch is not wild cut.
                If udtStyle.WildCut = True Then
                    ' When the Back Crotch row appears, it sits between Crotch Cut and Stretch
                    ' Type. The Style group therefore has either five or six rows after the Style
                    ' row.
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Crotch:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">Wild Cut</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf
                End If

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Stretch Type:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.StretchFactor & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' This divider closes the pants Style group the same way the shirt branches close
                ' theirs.
                sBorderImage = "images/grdGold.png"
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText + ("<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Settings</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The seam and ease rows come before Inseam Length here, just as they come before
                ' Length in the shirt branches.
                SeamsAndEaseHTML(giGarmentType)

                ' Inseam Length takes the place of the shirt Length row and is the only
                ' whole-number row in the Slacks settings.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Inseam Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Inseam Length converts PantsFinLength alone, with no body measurement added, and
                ' CInt rounds it to a whole number. Halves go to the even integer, so 30.5 at
                ' dUnits 1 prints 30 and 31.5 prints 32.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Dart Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' For pants, the lower front and back dart lengths are printed as Front Dart
                ' Length and Back Dart Length. These are the same fields the Shirt and Jumpsuit
                ' branches show as Lower Front and Lower Back Dart Length.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' LBDartLength pairs with LFDartLength above, with the same conversion and
                ' rounding. A setting of 0.625 with dUnits 2 and RoundUnits 1 gives 1.25, which
                ' prints 1.2.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Dart Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' This spacer ends the inseam and dart length group before the movement and waist
                ' drop rows.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Sideseam Movement starts a block of five rows with no spacer inside it:
                ' sideseam, hem and the three waist drops.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sideseam Movement:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Pants sideseam movement reads SSMove, a different field from the SideArmPoint
                ' value that shirts and the leotard print under a similar label.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf


                ' Pant Hem Movement follows Sideseam Movement directly, and the waist drops after
                ' it continue the same block.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pant Hem Movement:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Center front, center back and side seam waist drops form one group, all
                ' converted and rounded the same way.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Front Waist Drop:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The three drops print in center front, center back, side seam order, each from
                ' its own field.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Back Waist Drop:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sideseam Waist Drop:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The crotch extensions, front then back, form a group of their own between two
                ' spacers.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Crotch Extension:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Crotch Extension:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Pant Circumference opens the hip group with Hip Shape and Hip Depth, all three
                ' in one block with no spacer between them.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pant Circumference:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Pant Circumference prints udtSetting.LowWaist.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hip Shape:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' HipShape and HipDepth are converted and rounded like lengths, in the Slacks,
                ' Knit Pants and Jumpsuit branches alike.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hip Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Dart positions come last among the fixed Slacks rows, after a spacer, and read
                ' FDartPosition and BDartPosition rather than the torso position fields.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Dart Position:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Dart Position:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Crotch shape rows are written only when at least one of the four crotch height
                ' and width settings is nonzero. With all four at zero, GetCrotchShapeHTML is
                ' skipped and the Slacks section ends after Back Dart Position.
                If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 _
                    Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 Then

                    ' Because the call is the last step of the branch, anything it appends follows
                    ' Back Dart Position. FCrotchHeight 0.5 with the other three values at 0 is
                    ' enough to make the call.
                    GetCrotchShapeHTML()

                End If

            ' Knit Pants matches Slacks except that no waist dart counts, dart lengths or dart
            ' positions are listed. The crotch shape test at the end is the same.
            Case "Knit Pants"

                ' Knit Pants prints Back Zipper like Slacks, then goes straight to Crotch Cut
                ' because it writes no waist dart counts.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Closure:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">Back Zipper</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Crotch Cut:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">Slack Cut</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' WildCut is tested the same way as in Slacks, so the Back Crotch row appears
                ' between Crotch Cut and Stretch Type only when WildCut is True.
                If udtStyle.WildCut = True Then
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Crotch:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">Wild Cut</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf
                End If


                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Stretch Type:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.StretchFactor & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The divider and the Settings header that follows repeat the Slacks markup
                ' exactly.
                sBorderImage = "images/grdGold.png"
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText + ("<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Settings</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' SeamsAndEaseHTML gets the same giGarmentType argument in every branch; the
                ' argument does not depend on which Case matched.
                SeamsAndEaseHTML(giGarmentType)

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Inseam Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' This is the same whole-number CInt inseam as Slacks and Jumpsuit, unlike the
                ' rows below, which keep RoundUnits decimals.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' With no dart length rows, Inseam Length and the five rows after it, up to
                ' Sideseam Waist Drop, form one block ending at the first spacer.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sideseam Movement:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf


                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pant Hem Movement:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Front Waist Drop:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Back Waist Drop:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sideseam Waist Drop:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' This is the first spacer in the Knit Pants settings, since there is no dart
                ' length group to set apart.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Crotch Extension:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Crotch Extension:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The hip group of circumference, shape and depth ends the fixed Knit Pants rows;
                ' no dart positions follow it.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pant Circumference:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hip Shape:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hip Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Knit Pants ends after Hip Depth when all four crotch values are zero.
                If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 _
                    Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 Then

                    ' Only crotch values are tested in this branch, so Knit Pants never calls
                    ' GetArmShapeHTML.
                    GetCrotchShapeHTML()

                End If

            ' Leotard lists the leg style and an optional crotch panel, then torso settings close
            ' to Knit Shirt plus a Crotch Width row. No arm or crotch shape section is written for
            ' this style, whatever the chest and crotch settings hold.
            Case "Leotard"

                ' Leotard prints Back Zipper, the same fixed closure as the pants branches.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Closure:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">Back Zipper</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf


                ' LeotardLegStyle is printed only in this branch, directly after Closure.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Leotard Leg:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The leg style comes from the text record udtStyleText, like Stretch Type and
                ' Back Darts.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.LeotardLegStyle & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The Crotch Panel row is written only when CrotchPanel is True; otherwise the
                ' table goes straight to Stretch Type.
                If udtStyle.CrotchPanel = True Then
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Crotch Panel:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' The value is the fixed word Yes, not the flag itself, so this row never
                    ' shows True or False.
                    sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">Yes</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf & vbLf
                    sBodyText += "</tr>" & vbCrLf
                End If

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Stretch Type:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.StretchFactor & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' This divider repeats the markup of every other divider that separates Style from
                ' Settings.
                sBorderImage = "images/grdGold.png"
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText + ("<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Settings</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' After the seam and ease rows the leotard writes no Length or Inseam row, so
                ' Sideseam Movement is its first own setting.
                SeamsAndEaseHTML(giGarmentType)

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sideseam Movement:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The leotard labels this Sideseam Movement but reads SideArmPoint, the same field
                ' the shirts print as Sideseam Move. It does not use the SSMove field shown by the
                ' pants branches.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Armhole Depth closes the first leotard group before a spacer. The order
                ' sideseam, armhole, spacer, shoulders matches Knit Shirt.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Armhole Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The shoulder group reads the same three fields as the shirt branches and is
                ' converted and rounded the same way.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Height:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Crotch Width stands alone between two spacers, in the place where Knit Shirt
                ' prints Tummy Adjustment; the leotard writes no tummy row.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Crotch Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' CrotchWidth is printed only in the Leotard branch.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.CrotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf


                ' The neckline group follows the Crotch Width spacer and reads the same four
                ' fields as the shirt branches.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Neckline Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Neckline Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neckline Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neckline Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Neckline Point is the final row for a leotard. The branch adds no spacer after
                ' it, so the section ends on this row.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

            ' Jumpsuit combines shirt torso rows with pants rows. It lists dart counts and lengths
            ' as in Shirt, then, after a second divider, hem movement, crotch extensions and hip
            ' values. It is the only branch that can write both the arm shape and crotch shape
            ' sections.
            Case "Jumpsuit"

                ' Jumpsuit prints Front Zipper, the closure the shirt branches use.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Closure:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">Front Zipper</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Waist Fit appears only in this branch, between Closure and the torso dart
                ' counts.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Waist Fit:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' WaistFit is appended as it stands, with no unit conversion or rounding.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyle.WaistFit & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf


                ' The torso dart counts and Back Darts are the same three rows as in Shirt, read
                ' from udtStyle and udtStyleText in the same way.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Torso Darts:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyle.NumFTorsoDarts & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Torso Darts:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyle.NumBTorsoDarts & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Darts:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.BDarts & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Crotch Cut is the same literal Slack Cut as in the pants branches. This branch
                ' does not test udtStyle.WildCut, so it writes no Back Crotch row whatever that
                ' field holds.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Crotch Cut:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">Slack Cut</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Stretch Type:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.StretchFactor & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' This first jumpsuit divider closes the Style group; a second divider appears
                ' later inside Settings.
                sBorderImage = "images/grdGold.png"
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText + ("<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Settings</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                SeamsAndEaseHTML(giGarmentType)

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Inseam Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The jumpsuit length row is the pants inseam from PantsFinLength. No shirt-style
                ' length row with udtMeas.Cb added is printed in this branch.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Armhole Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The jumpsuit has no Sideseam Move row, so Armhole Depth follows directly after
                ' Inseam Length.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' From this spacer to Neckline Point the layout follows Shirt, except that Tummy
                ' Adjustment and the spacer after it are left out.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Height:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The dart lengths follow the shoulder group after a single spacer, since no Tummy
                ' Adjustment row sits between them.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Upper Front Dart Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Lower Front Dart Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Upper Back Dart Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Lower Back Dart Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Shoulder Dart Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Dart Width and the first front and back torso dart positions read the same
                ' fields as in Shirt, with the same rounding.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Dart Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.DartWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">First Front Torso Dart Position:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.FTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">First Back Torso Dart Position:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The neckline group ends the torso rows; the divider after it begins the leg
                ' rows.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Neckline Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Neckline Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neckline Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neckline Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' This is the second divider in the branch, with no header row after it. It
                ' separates the torso settings above from the leg settings below.
                sBorderImage = "images/grdGold.png"
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText + ("<div><img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pant Hem Movement:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' In the jumpsuit, leg settings start with hem movement; the waist drops and Pant
                ' Circumference shown for slacks are not listed.
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' The crotch extensions follow hem movement in the same block, with no spacer
                ' between them, whereas in Slacks they sit between spacers.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Crotch Extension:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Crotch Extension:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf


                ' Hip Shape and Hip Depth continue the leg block directly after the crotch
                ' extensions, with no Pant Circumference row before them.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hip Shape:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hip Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText = sBodyText + ("<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf)
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' This spacer row is written even when neither shape section follows, so the
                ' jumpsuit table can end with a blank row.
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                ' Arm shape is tested and written before crotch shape, so when both apply the arm
                ' rows come first. The two tests are independent, so either section, both or
                ' neither may appear.
                If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 _
                    Or udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then
                    ' The arm test reads the same four chest fields as in Shirt and Knit Shirt, so
                    ' the call happens under the same settings in all three branches.
                    GetArmShapeHTML()
                End If

                ' The crotch test is the same four-field check as in Slacks and Knit Pants. With
                ' all chest values zero and FCrotchWidth 0.25, only this call runs, and its rows
                ' follow the spacer directly.
                If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 _
                    Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 Then
                    GetCrotchShapeHTML()
                End If

        End Select

    End Sub


End Module
