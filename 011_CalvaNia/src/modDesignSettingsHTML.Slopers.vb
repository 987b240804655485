' Appends the Fitting Garment section of the design-settings HTML report to the shared sBodyText
' as rows of a two-column table, choosing which rows to write from the exact style name in
' udtStyleText.UStyle. Every style gets a divider, a Style heading and the Garment Type and Style
' rows. Each of the four recognised names then writes a fixed closure, dart counts from udtStyle,
' a Settings block and a Dart Settings block. Measurements come from udtSetting and are scaled by
' udtGlobal.dUnits and rounded to udtGlobal.RoundUnits places. SeamsAndEaseHTML, GetNeckShapeHTML,
' GetArmShapeHTML and GetCrotchShapeHTML are called part-way through, so whatever they append sits
' exactly at their call points, and the shared globals must already hold the current design when
' this runs.
Partial Module modDesignSettingsHTML
    'Sub to create the html body text for a Fitting Garment
    Friend Sub SloperDesignSettingsHTML()
        'SLOPER INFO

        sBorderImage = "images/grdGold.png"

        ' Appends the Fitting Garment section to sBodyText as rows of a two-column table. Nothing
        ' here opens or closes a table, so the caller must already have started one and must close
        ' it after this returns. Rows are only ever appended in the order they should appear, and
        ' sBodyText is never cleared here, so calling this twice writes the section twice.
        sBodyText &= "<tr>" & vbNewLine
        ' Each row is assembled from separate appends for the tr, the td, the content and the
        ' closing tags. Each of these appends ends in vbNewLine, so every tag starts a new line of
        ' the generated source. The colspan of 2 makes this single cell fill the whole width of
        ' the two-column table.
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        ' Divider row spanning both columns. sBorderImage is not local to this sub, so it is
        ' assigned just before each divider that reads it. That keeps every divider independent of
        ' whatever value other calls left in the variable.
        sBodyText &= "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" /></div>" & vbNewLine
        ' The closing td and tr have to stay paired with the openers above. Without them, the next
        ' row's markup would open inside this row.
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' Heading row: a single full-width cell holding a textTabs div. The Settings and Dart
        ' Settings headings in every branch use this same pattern.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        ' This heading is the only one written for every style. The Settings and Dart Settings
        ' headings are written inside each branch below.
        sBodyText &= "<div class=""textTabs"" colspan=""2"">Style</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' Label and value row, the pattern behind almost every row in this file. The left cell
        ' holds a textLabel div and the right cell a textData div, giving two cells that fill both
        ' columns.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Labels are literal text with a trailing colon and are not looked up anywhere, so
        ' changing a label means editing every branch that writes it.
        sBodyText &= "<div class=""textLabel"">Garment Type:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine

        sBodyText &= "<td>" & vbNewLine
        ' Fixed text, written for every style, including a style that matches none of the branches
        ' below.
        sBodyText &= "<div class=""textData"">Fitting Garment</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' The Style row echoes the stored style text, so even a style that matches no branch below
        ' is still named in the report, showing exactly which text reached the Select.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Style:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine

        sBodyText &= "<td>" & vbNewLine
        ' The same UStyle string picks the branch below, so the style name shown here and the rows
        ' that follow come from one value.
        sBodyText &= "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' Branches on the exact style text. There is no Case Else. A style matching none of the
        ' four strings gets only the Garment Type and Style rows, with no Settings or Dart
        ' Settings sections at all. Renaming a style without updating these strings silently drops
        ' all of its rows.
        Select Case udtStyleText.UStyle
            ' The Is = form is the same as a plain Case "Fitting Dress". Each Case tests
            ' whole-string equality, so "Strapless Fitting Dress" does not land here even though
            ' it ends with these words. Cases are tried top to bottom and the four strings differ,
            ' so at most one branch runs. The comparison follows the project's Option Compare
            ' setting: under the default Binary setting, a different capitalisation or a trailing
            ' space matches no branch at all.
            Case Is = "Fitting Dress"
                ' Every branch starts its Style block with this same Closure row and then writes
                ' its own dart-count rows, so the block always ends on counts just before the
                ' first Settings divider.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Closure:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' The closure is fixed text in every branch and is not read from the settings.
                sBodyText &= "<div class=""textData"">Back Zipper</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' The two torso dart counts are read from udtStyle, the design choices, while
                ' every measurement further down is read from udtSetting.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Torso Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' Dart counts are written as they are, without the unit factor or rounding that
                ' the measurement rows use.
                sBodyText &= "<div class=""textData"">" & udtStyle.NumFTorsoDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Front and back counts are separate fields and each is printed as stored, so a
                ' design can show, for example, 2 front darts and 0 back darts side by side.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Torso Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & udtStyle.NumBTorsoDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Upper Back Dart:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' BDarts comes from udtStyleText and is shown as stored text, unlike the numeric
                ' counts above it.
                sBodyText &= "<div class=""textData"">" & udtStyleText.BDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBorderImage = "images/grdGold.png"

                ' Second divider in this branch, closing the Style block. It has the same
                ' structure as the first divider, so both render the border image centred across
                ' both columns.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' The Settings heading is written before SeamsAndEaseHTML runs, so it always comes
                ' first in the block, even when that helper appends nothing.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' The report is built purely by appending in call order. Any rows SeamsAndEaseHTML
                ' adds land directly under the Settings heading and ahead of Side/Arm Point, so
                ' moving this call moves those rows.
                Call SeamsAndEaseHTML(giGarmentType)

                'Print Basic Blocking Points.
                sBodyText &= "<tr>" & vbNewLine
                ' Side/Arm, Side/Waist and Side/Hip Point form the first group of blocking points.
                ' Each row rebuilds the Math.Round expression inline, so any change to the unit
                ' conversion has to be repeated in every row of every branch.
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Side/Arm Point:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' Measurements are multiplied by udtGlobal.dUnits and then rounded to
                ' udtGlobal.RoundUnits decimal places. For example, 1.25 with a factor of 2 and
                ' one place shows as 2.5. Math.Round rounds midpoints to even by default, so 2.5
                ' at zero places shows as 2. A negative RoundUnits makes Math.Round throw. The &
                ' operator turns the result into text using the current culture, so the decimal
                ' separator follows the machine's regional settings.
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Worked example of the shared formula: a SideWaistPoint of 0.4 with a dUnits of
                ' 2.54 and a RoundUnits of 2 gives 1.016, which rounds to 1.02 in the report.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Side/Waist Point:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Last row of the side-point group. The spacer row that follows separates it from
                ' the armhole group.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Side/Hip Point:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Spacer row with a single cell. It only separates groups visually; the &nbsp;
                ' gives the cell content so the row keeps a line of height.
                sBodyText &= "<tr>" & vbNewLine
                ' The td and nbsp appends have no vbNewLine, so the spacer cell is emitted as one
                ' source line. The cell has no colspan, which leaves this row with a single cell
                ' where other rows have two.
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Armhole Depth stands alone between two spacer rows as a one-row group.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Armhole Depth:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' The Armhole Depth row reads ArmDropSetting. The label and the field name differ,
                ' so trace this value by the field.
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Shoulder Height, Length and Point follow in that fixed order, each from its own
                ' udtSetting field and each printed even when the value is zero.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Shoulder Height:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Shoulder Length is scaled and rounded like the height above it. A stored 5.125
                ' with a dUnits of 1 and a RoundUnits of 2 shows as 5.12 because the midpoint
                ' rounds to the even digit.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Shoulder Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Shoulder Point:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' The five neckline rows hold single settings: two depths, the point, the split
                ' and the width. The neck shape rows from GetNeckShapeHTML do not appear beside
                ' them but only later, after Hip Depth.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Neckline Depth:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Neckline Depth:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Neckline Point, Split and Width each read their own udtSetting field, so none of
                ' these rows depends on another row's value.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Neckline Point:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Neckline Split prints through the same scale-and-round formula, so a negative
                ' split shows with its minus sign rather than being dropped.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Neckline Split:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.NeckSplit * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Neckline Width:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Hip Depth is written by all four branches from udtSetting.HipDepth, and in each
                ' branch it comes after the last spacer of the Settings block.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Hip Depth:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Only a positive tummy adjustment gets a row. Zero and negative values are left
                ' out of the report entirely, while the other settings here always print, even
                ' when zero.
                If udtSetting.TummyAdj > 0 Then
                    ' For example, a TummyAdj of 0.5 prints scaled like the other rows, while 0 or
                    ' -0.25 writes nothing. A missing row therefore means the stored value was
                    ' zero or below.
                    sBodyText &= "<tr>" & vbNewLine
                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=""textLabel"">Tummy Adjustment:</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine

                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.TummyAdj * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine
                    sBodyText &= "</tr>" & vbNewLine
                End If

                'Get Neck Shape
                If udtSetting.FNeckHeight <> 0 Or _
                udtSetting.FNeckWidth <> 0 Or udtSetting.BNeckWidth <> 0 Or udtSetting.BNeckHeight <> 0 _
                Then
                    ' The neck shape rows are added only when at least one of the four neck values
                    ' is non-zero, so a negative value also triggers them. When all four are zero,
                    ' nothing about neck shape appears. Whatever this writes lands after Hip Depth
                    ' and before the Dart Settings divider.
                    Call GetNeckShapeHTML()
                End If

                'Get Arm Shape
                If udtSetting.FChestLevel <> 0 Or _
                udtSetting.FChestWidth <> 0 Or
                udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 _
                Then
                    ' Same rule as the neck shape check. Any non-zero chest level or width, front
                    ' or back, adds the arm shape rows after the neck shape rows.
                    Call GetArmShapeHTML()
                End If

                'Dart Settings
                sBorderImage = "images/grdGold.png"

                ' The Dart Settings divider and heading are written unconditionally, even when
                ' every dart value below is zero.
                sBodyText &= "<tr>" & vbNewLine
                ' Third divider of the dress branch, separating Settings from the dart rows. It
                ' comes after any neck or arm shape output, so those helper rows stay inside the
                ' Settings block.
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Dart Settings heading. Everything after it in this branch is plain rows with no
                ' further conditions.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Dart Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                'Print Designer Settings
                sBodyText &= "<tr>" & vbNewLine
                ' Dart Pt Vertical and Horizontal are the first two dart rows in both dress
                ' branches, in the same order and from the same fields.
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Dart Pt Vertical:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.DartPtVert * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Dart Pt Horizontal:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.DartPtHorz * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' The label reads First Back Dart Position but the field is BTorsoDartPosition.
                ' The skirt and pants Back Dart Position rows read BDartPosition, a different
                ' field.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">First Back Dart Position:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' In this branch the spacer comes after First Back Dart Position, while the
                ' strapless branch puts its spacer before that row.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Dart Override is written only by this branch. The strapless, skirt and pants
                ' dart blocks have no override row.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Dart Override:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' DartOverride goes through the same unit factor and rounding as the lengths
                ' around it.
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' The dress branch reports upper and lower dart lengths for front and back. The
                ' strapless branch reports only the lower two.
                sBodyText &= "<tr>" & vbNewLine
                ' UFDartLength and UBDartLength are read nowhere else in this file, so any change
                ' to how the upper lengths appear affects only this branch.
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Upper Front Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Lower Front Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Rows alternate upper and lower within front, then back: front upper, front
                ' lower, back upper, back lower.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Upper Back Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Lower Back Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' This spacer sets the back shoulder dart length apart as the final one-row group
                ' of the dress branch.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Only the Fitting Dress branch reports the back shoulder dart length and the
                ' Upper Back Dart style row.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Shoulder Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

            ' The strapless branch repeats a reduced set of the dress rows. It has no Upper Back
            ' Dart style row, no Side/Waist Point, armhole, shoulder or neckline rows, and no
            ' tummy, neck shape or arm shape checks. Edits to rows that both branches share must
            ' be made in each branch separately.
            Case Is = "Strapless Fitting Dress"
                ' Closure and the two torso dart counts use the same fixed text and fields as the
                ' dress branch, so the two Style blocks differ only by the Upper Back Dart row
                ' that this branch omits.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Closure:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div>Back Zipper</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Torso Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & udtStyle.NumFTorsoDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Torso Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & udtStyle.NumBTorsoDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Set to the same path as at the top of the sub. Nothing in this branch has run
                ' between the two assignments, so the divider below renders the same image as the
                ' first one.
                sBorderImage = "images/grdGold.png"

                ' Divider closing this branch's Style block, matching the second divider of the
                ' dress branch.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' SeamsAndEaseHTML is passed giGarmentType rather than UStyle. Its output
                ' therefore depends on that value, not on which branch is running.
                Call SeamsAndEaseHTML(giGarmentType)

                ' Side/Arm Point uses the same field and formula as the dress branch, so both
                ' reports show the same value for one design.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Side/Arm Point:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Side/Hip Point:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' This branch goes from Side/Arm Point straight to Side/Hip Point with no waist
                ' point row.
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Hip Depth is the last Settings row here. With no tummy or shape checks in this
                ' branch, the Dart Settings divider follows it directly.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Hip Depth:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Set again before the Dart Settings divider, just as every other branch does
                ' before its dart block.
                sBorderImage = "images/grdGold.png"

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Dart Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Dart Pt Vertical and Horizontal match the dress branch field for field.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Dart Pt Vertical:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.DartPtVert * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Dart Pt Horizontal:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.DartPtHorz * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Here the spacer separates the two dart-point rows from First Back Dart Position,
                ' which becomes a one-row group between two spacers.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">First Back Dart Position:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Lower Front Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Lower Back Dart Length is the last row this branch writes. Nothing more is
                ' appended before End Select.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Lower Back Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

            ' Skirt and pants report waist dart counts (NumFWaistDarts, NumBWaistDarts) instead of
            ' the torso dart counts used by the two dress branches.
            Case Is = "Fitting Skirt"
                ' The skirt Style block has only Closure and the two waist dart counts. There are
                ' no optional rows in it.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Closure:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div>Back Zipper</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Waist Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & udtStyle.NumFWaistDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Waist Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & udtStyle.NumBWaistDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                'Settings
                sBorderImage = "images/grdGold.png"

                ' First divider of the skirt branch. The skirt has no blocking-point rows, so its
                ' Settings block goes from SeamsAndEaseHTML output straight to the sideseam and
                ' waist-drop rows.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' As in the dress branches, rows from this call come right after the Settings
                ' heading and before Sideseam Movement.
                Call SeamsAndEaseHTML(giGarmentType)

                ' Worked example: an SSMove of -0.5 with a dUnits of 2.54 and a RoundUnits of 2
                ' gives -1.27. Negative values print with their sign here, unlike the tummy
                ' adjustment, which is only shown when positive.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Sideseam Movement:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' The three waist drops (centre front, centre back and side seam) always print in
                ' that order. The pants branch repeats them from the same fields.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Center Front Waist Drop:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Center Back Waist Drop:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Sideseam Waist Drop:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Spacer between the waist-drop group and the circumference and hip rows.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Skirt/Pant Circumference:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' The Skirt/Pant Circumference row reads udtSetting.LowWaist. The label and the
                ' field name differ, so trace this value by the field.
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' In this branch Hip Depth comes straight after the circumference row. The pants
                ' branch places Hip Shape between the two.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Hip Depth:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBorderImage = "images/grdGold.png"

                ' Divider opening the skirt's Dart Settings block, which lists dart positions and
                ' lengths only and has no dart-point rows.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Dart Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' FDartPosition and BDartPosition are read only by the skirt and pants branches.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Dart Position:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Dart Position:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' The skirt puts a spacer between dart positions and dart lengths. The pants
                ' branch does not.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' These Front and Back Dart Length rows read LFDartLength and LBDartLength. The
                ' dress branches label the same fields Lower Front and Lower Back Dart Length, so
                ' both reports show one stored value under different labels.
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

            ' Pants repeat the skirt rows and add the Wild Cut row, pant hem movement, crotch
            ' extensions, hip shape and the crotch shape check.
            Case Is = "Fitting Pants"
                ' The pants Style block starts like the skirt's, with the same closure text and
                ' the same waist dart count fields, and then adds the optional Back Crotch row.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Closure:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div>Back Zipper</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Waist Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & udtStyle.NumFWaistDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Waist Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & udtStyle.NumBWaistDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' The Back Crotch row appears only when WildCut is True. Otherwise no crotch style
                ' row is written at all.
                If udtStyle.WildCut = True Then
                    ' The value cell holds fixed text rather than a field, so the row always reads
                    ' Wild Cut when the flag is set.
                    sBodyText &= "<tr>" & vbNewLine
                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=""textLabel"">Back Crotch:</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine

                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=""textData"">Wild Cut</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine
                    sBodyText &= "</tr>" & vbNewLine
                End If

                ' Set before the pants Settings divider. The divider comes after the optional Back
                ' Crotch row, so it closes the Style block whether or not that row was written.
                sBorderImage = "images/grdGold.png"

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Same placement rule as the other branches: whatever this call adds sits between
                ' the Settings heading and Sideseam Movement.
                Call SeamsAndEaseHTML(giGarmentType)

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Sideseam Movement:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Pant Hem Movement is written only here, between Sideseam Movement and the waist
                ' drops. This gives the pants Settings block one more row than the skirt's before
                ' the first spacer.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Pant Hem Movement:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' The three waist-drop rows read the same fields in the same order as the skirt
                ' branch.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Center Front Waist Drop:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Center Back Waist Drop:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Sideseam Waist Drop:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' The crotch extensions form their own group between two spacers. FCrotchExt and
                ' BCrotchExt are separate from the crotch height and width fields that decide
                ' whether GetCrotchShapeHTML runs.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Crotch Extension:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Crotch Extension:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Same label and LowWaist field as the skirt's circumference row.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Skirt/Pant Circumference:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Hip Shape:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' HipShape is passed through the same unit factor and rounding as the lengths
                ' around it.
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Hip Depth follows Hip Shape and comes before the optional crotch shape call, so
                ' any crotch shape rows land between it and the Dart Settings divider.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Hip Depth:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 _
                Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 _
                Then
                    ' The crotch shape rows follow the same any-non-zero rule as the neck and arm
                    ' shape checks in the dress branch. A negative value also triggers them, and
                    ' they land after Hip Depth and before the Dart Settings divider.
                    Call GetCrotchShapeHTML()
                End If

                'Dart Settings
                sBorderImage = "images/grdGold.png"

                ' Pants Dart Settings divider. It is written after any crotch shape rows, so those
                ' rows stay inside the Settings block.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Dart Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                ' Unlike the skirt branch, no spacer row separates these dart positions from the
                ' dart lengths that follow.
                sBodyText &= "<div class=""textLabel"">Front Dart Position:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Back Dart Position reads BDartPosition, as the skirt does. The dress branches
                ' use BTorsoDartPosition instead.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Dart Position:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Front and Back Dart Length read the same fields as the skirt. These two rows end
                ' the pants branch, and with it the section this sub writes.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

        End Select

    End Sub

End Module
