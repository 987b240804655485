' Builds the fitting-garment part of an HTML design report by appending table rows, one string
' piece at a time, to the shared module-level string sBodyText. SloperDesignSettingsHTML writes a
' Style block, then branches on the stored style name into one of four row sets: bra, leotard, top
' or pants. Each branch adds a divider, a Settings heading and then a call to SeamsAndEaseHTML
' before its own rows. Numbers come from udtSetting, scaled by udtGlobal.dUnits and rounded to
' udtGlobal.RoundUnits; display text comes from udtStyleText and flags from udtStyle. The leotard,
' top and pants branches finish with shape sections (GetNeckShapeHTML, GetArmShapeHTML,
' GetCrotchShapeHTML) that are called only when their four source values are not all zero, and
' since everything is appended in sequence, call order inside a branch is row order on the page.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends the Style and Settings rows for a fitting garment to the shared sBodyText string. It
    ''' never clears sBodyText and never opens or closes the table. The caller must therefore have
    ''' started a two-column table and must close it afterwards. A second call adds the whole
    ''' section again.
    ''' </summary>
    Friend Sub SloperDesignSettingsHTML()
        'Header
        'Style
        sBorderImage = "images/grdGold.png"

        ' colspan 2 makes heading and divider rows span both the label column and the data column.
        sBodyText &= "<tr>" & vbCrLf
        ' In a VB string literal """" is a single double-quote character, so this line emits <td
        ' colspan="2"> followed by CR LF. Every line in this sub ends with vbCrLf except the
        ' opening cell of the spacer rows.
        sBodyText &= "<td colspan=" & """" & "2" & """" & ">" & vbCrLf
        ' The divider image spans both columns, and its alt attribute is emitted as an empty
        ' string, so the image carries no text.
        sBodyText &= "<div><img src=" & """" & sBorderImage & """" & " class=" & """center"" alt=""""" & " /></div>" & vbCrLf
        ' The cell and row are closed here, before the next row opens. As a result, each later
        ' append, and any text the called helpers add, begins outside an open row.
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' The heading row comes straight after the divider row. Each of the four branches repeats
        ' this divider-then-heading pair for its own Settings heading.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=" & """" & "2" & """" & ">" & vbCrLf
        ' Headings use the class textTabs, while ordinary rows use textLabel for the first cell
        ' and textData for the second. This keeps the three kinds of text distinguishable by class
        ' name alone.
        sBodyText &= "<div class=" & """textTabs""" & " colspan=" & """" & "2" & """" & ">Style</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' An ordinary data row holds two cells, a label and a value, which is why the headings and
        ' dividers above need a span of 2 to cover the same width.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=" & """textLabel""" & ">Garment Type:</div>" & vbCrLf

        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The value is fixed text and reads no setting, so every call labels the garment the same
        ' way whatever uStyle holds.
        sBodyText &= "<div class=" & """textData""" & ">Fitting Garment</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The Style row is written before the Select Case, so it appears even when uStyle matches
        ' none of the branches.
        sBodyText &= "<div class=" & """textLabel""" & ">Style:</div>" & vbCrLf

        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The style name is written exactly as stored. The same value drives the Select Case
        ' below, so the displayed style and the rows that follow always match.
        sBodyText &= "<div class=" & """textData""" & ">" & udtStyleText.uStyle & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        ' Each Case label must match uStyle exactly as stored. Any other value, including an empty
        ' string, matches no Case, so the report gets the Style row but no Settings heading and no
        ' settings rows.
        Select Case udtStyleText.uStyle
            ' The bra branch writes only the cup shape and the optional mastectomy row above the
            ' divider. After SeamsAndEaseHTML it writes a single Dart Override row. It has no
            ' Closure, Waist Fit or Stretch Type rows, and it makes no shape-section calls.
            Case "Fitting Bra"
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Bra Cup Shape:</div>" & vbCrLf

                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' The cup shape comes from udtStyleText, the display text, not from udtStyle.
                sBodyText &= "<div class=" & """textData""" & ">" & udtStyleText.BraCupShape & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' Mastectomy is read from udtStyle, not udtStyleText. The row is written only when
                ' it is True; nothing is written for False.
                If udtStyle.Mastectomy Then
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=" & """textLabel""" & ">Mastectomy Style:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=" & """textData""" & ">Yes</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                End If

                ' sBorderImage is set again to the same relative path, so the divider below does
                ' not rely on the value assigned at the top of the sub still being in place.
                sBorderImage = "images/grdGold.png"

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td colspan=" & """" & "2" & """" & ">" & vbCrLf
                ' The markup matches the first divider. The doubled quotes turn into
                ' class="center" alt="" around the image path.
                sBodyText &= "<div><img src=" & """" & sBorderImage & """" & " class=" & """center"" alt=""""" & " /></div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td colspan=" & """" & "2" & """" & ">" & vbCrLf
                ' This heading is written in every branch immediately before SeamsAndEaseHTML.
                ' Anything that call appends therefore sits under Settings and above the
                ' garment-specific rows.
                sBodyText &= "<div class=" & """textTabs""" & " colspan=" & """" & "2" & """" & ">Settings</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
                ' SeamsAndEaseHTML appends its rows to sBodyText at this exact point. It has to
                ' stay after the Settings heading and before the style-specific rows, or the
                ' report rows come out in a different order. giGarmentType is passed as it stands,
                ' and this sub never sets it.
                Call SeamsAndEaseHTML(giGarmentType)
                ' Dart Override is the only numeric row in the bra branch and the last row of that
                ' section.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Dart Override:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' The figure shown is the stored value times udtGlobal.dUnits, rounded to
                ' udtGlobal.RoundUnits decimals. For example, 1.5 times 2.54 gives 3.81, which
                ' shows as 3.8 when RoundUnits is 1. Every other numeric row in this sub uses the
                ' same formula.
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.DartOverride * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

            ' The leotard shares the top's row set and order and adds Crotch Width after the
            ' shoulder group.
            Case "Fitting Leotard"

                ' The leotard's Closure and Waist Fit rows come before the divider, so they sit in
                ' the Style block rather than under Settings.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Closure:</div>" & vbCrLf

                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' The closure is fixed text and reads no setting. The top and pants branches write
                ' the same text.
                sBodyText &= "<div class=" & """textData""" & ">Back Zipper</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Waist Fit:</div>" & vbCrLf

                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' Waist Fit is text from udtStyleText and goes into the cell unscaled and
                ' unrounded. The top and pants branches write the same row.
                sBodyText &= "<div class=" & """textData""" & ">" & udtStyleText.WaistFit & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' sBorderImage is assigned again, as in the bra branch, so this divider always
                ' uses the same image path as the one at the top.
                sBorderImage = "images/grdGold.png"

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td colspan=" & """" & "2" & """" & ">" & vbCrLf
                sBodyText &= "<div><img src=" & """" & sBorderImage & """" & " class=" & """center"" alt=""""" & " /></div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td colspan=" & """" & "2" & """" & ">" & vbCrLf
                ' This is the same Settings heading as in the other branches. Keeping it before
                ' the call below keeps SeamsAndEaseHTML output under it.
                sBodyText &= "<div class=" & """textTabs""" & " colspan=" & """" & "2" & """" & ">Settings</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
                ' The same giGarmentType value is passed from all four branches. Which branch is
                ' running is not passed to the call.
                Call SeamsAndEaseHTML(giGarmentType)

                ' The three side points form the first group after the SeamsAndEaseHTML output,
                ' and a spacer row closes the group.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Side/Arm Point:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' The rounded number is turned into text by the & operator, so trailing zeros are
                ' dropped. For example, 2 times 1 with RoundUnits 2 shows 2, not 2.00. The
                ' conversion follows the current culture, so the decimal separator can come out as
                ' a comma.
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.SideArmPoint * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Side/Waist Point:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' Math.Round sends an exact half to the even neighbour by default. With dUnits 1
                ' and RoundUnits 1, a stored 0.25 shows as 0.2 and 0.75 shows as 0.8.
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.SideWaistPoint * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Side/Hip Point:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' The sign is kept through scaling and rounding. A stored -1.234 with dUnits 1 and
                ' RoundUnits 2 shows as -1.23.
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.SideHipPoint * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' This spacer row is a single cell holding a non-breaking space, so the row keeps
                ' its height. It separates one group of settings from the next.
                sBodyText &= "<tr>" & vbCrLf
                ' The opening cell is written without a line break, so the spacer comes out as
                ' <td>&nbsp;</td> on one line. It has one cell where data rows have two.
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' Armhole Depth shows udtSetting.ArmDropSetting and stands alone between two
                ' spacer rows.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Armhole Depth:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.ArmDropSetting * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' The shoulder group (length, height, point) is written in the same order in the
                ' leotard and the top.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Shoulder Length:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.ShoulderLength * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Shoulder Height:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.ShoulderHeight * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Shoulder Point:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.ShoulderPoint * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' Crotch Width sits between two spacers, after the shoulder group and before
                ' Stretch Type.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Crotch Width:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.CrotchWidth * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' Stretch Type is written by the leotard, top and pants branches but not by the
                ' bra branch.
                sBodyText &= "<div class=" & """textLabel""" & ">Stretch Type:</div>" & vbCrLf

                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' The stretch type is display text from udtStyleText, so it is neither
                ' unit-converted nor rounded.
                sBodyText &= "<div class=" & """textData""" & ">" & udtStyleText.StretchFactor & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' The four neckline rows are always written. Only the neck shape section after
                ' them depends on FNeckHeight, FNeckWidth, BNeckWidth and BNeckHeight, which are
                ' separate fields from the ones shown here.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Front Neckline Depth:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.FNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Back Neckline Depth:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.BNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Neckline Width:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.NeckWidth * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Neckline Point:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.NeckPoint * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
                ' The neck shape rows are added only when at least one of the four values is
                ' non-zero. When all four are zero, the section is left out entirely rather than
                ' shown as zeros. Or evaluates all four comparisons, and none of them has a side
                ' effect.
                If udtSetting.FNeckHeight <> 0 Or udtSetting.FNeckWidth <> 0 Or udtSetting.BNeckWidth <> 0 Or udtSetting.BNeckHeight <> 0 Then
                    ' GetNeckShapeHTML is called without arguments, so whatever it appends lands
                    ' right after the Neckline Point row. For example, three zeros and a
                    ' BNeckWidth of 0.1 still make the call.
                    Call GetNeckShapeHTML()
                End If
                ' The arm shape rows follow the same all-zero rule. Because this call comes after
                ' the neck shape call, the report lists neck shape before arm shape.
                If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 Or udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then
                    ' When all four chest values are 0 and the neck values are too, nothing
                    ' follows Neckline Point, and that row ends the leotard section.
                    Call GetArmShapeHTML()
                End If
            ' This branch writes the same rows in the same order as Fitting Leotard, without
            ' Crotch Width. A change to one branch usually needs the same change in the other.
            Case "Fitting Top"
                ' The top writes Closure and Waist Fit above the divider, just as the leotard
                ' does.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Closure:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' This is the same fixed closure text as the leotard and pants branches, and it
                ' does not depend on any setting.
                sBodyText &= "<div class=" & """textData""" & ">Back Zipper</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Waist Fit:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' Waist Fit is the last row of the top's Style block. The divider and Settings
                ' heading follow.
                sBodyText &= "<div class=" & """textData""" & ">" & udtStyleText.WaistFit & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' This is the same reassignment of the divider path as in the other branches.
                sBorderImage = "images/grdGold.png"

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td colspan=" & """" & "2" & """" & ">" & vbCrLf
                sBodyText &= "<div><img src=" & """" & sBorderImage & """" & " class=" & """center"" alt=""""" & " /></div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td colspan=" & """" & "2" & """" & ">" & vbCrLf
                sBodyText &= "<div class=" & """textTabs""" & " colspan=" & """" & "2" & """" & ">Settings</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
                ' The top's settings rows follow directly after this call, starting with the side
                ' points.
                Call SeamsAndEaseHTML(giGarmentType)
                ' The side point group here reads the same three udtSetting fields as the leotard,
                ' in the same order.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Side/Arm Point:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.SideArmPoint * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Side/Waist Point:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.SideWaistPoint * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Side/Hip Point:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.SideHipPoint * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' Armhole Depth uses ArmDropSetting here as well, between two spacers.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Armhole Depth:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.ArmDropSetting * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' The shoulder group matches the leotard's. A change to its fields or labels
                ' usually needs making in both branches.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Shoulder Length:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.ShoulderLength * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Shoulder Height:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.ShoulderHeight * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Shoulder Point:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.ShoulderPoint * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' In the top, Stretch Type follows the shoulder group after a single spacer. The
                ' leotard has Crotch Width and a second spacer at this point.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Stretch Type:</div>" & vbCrLf

                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & udtStyleText.StretchFactor & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' The neckline group is written unconditionally, just as in the leotard.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Front Neckline Depth:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.FNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Back Neckline Depth:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.BNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Neckline Width:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.NeckWidth * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Neckline Point:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.NeckPoint * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
                ' The condition matches the leotard's. Any non-zero value counts, negative ones
                ' included, so an FNeckHeight of -0.2 alone triggers the neck shape section.
                If udtSetting.FNeckHeight <> 0 Or udtSetting.FNeckWidth <> 0 Or udtSetting.BNeckWidth <> 0 Or udtSetting.BNeckHeight <> 0 Then
                    Call GetNeckShapeHTML()
                End If
                ' Arm shape is tested after neck shape, so when both are written, the neck shape
                ' rows come first.
                If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 Or udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then
                    Call GetArmShapeHTML()
                End If
            ' Pants has no armhole, shoulder or neckline rows. Its settings are sideseam and hem
            ' movement, waist drops, crotch extensions, waist circumference and hip values.
            Case "Fitting Pants"
                ' Pants starts with the same fixed Back Zipper closure as the other two branches
                ' that have one.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Closure:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">Back Zipper</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
                ' The Back Crotch row appears only when WildCut is True; no row is written
                ' otherwise.
                If udtStyle.WildCut = True Then
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=" & """textLabel""" & ">Back Crotch:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=" & """textData""" & ">Wild Cut</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                End If
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Waist Fit:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' Waist Fit is the last row before the divider in the pants branch as well.
                sBodyText &= "<div class=" & """textData""" & ">" & udtStyleText.WaistFit & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' The divider path is set again here, as in the other branches.
                sBorderImage = "images/grdGold.png"

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td colspan=" & """" & "2" & """" & ">" & vbCrLf
                sBodyText &= "<div><img src=" & """" & sBorderImage & """" & " class=" & """center"" alt=""""" & " /></div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td colspan=" & """" & "2" & """" & ">" & vbCrLf
                sBodyText &= "<div class=" & """textTabs""" & " colspan=" & """" & "2" & """" & ">Settings</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
                ' The pants rows follow this call, beginning with the sideseam and hem movement
                ' values.
                Call SeamsAndEaseHTML(giGarmentType)

                ' Sideseam Movement reads udtSetting.SSMove. It is scaled and rounded in the same
                ' way as the other numeric rows.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Sideseam Movement:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.SSMove * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Pant Hem Movement:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.PantHemMove * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' The three waist drops are written in front, back, side order from CfDrop, CbDrop
                ' and SsDrop, with no spacer between them.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Center Front Waist Drop:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.CfDrop * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Center Back Waist Drop:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.CbDrop * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Sideseam Waist Drop:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.SsDrop * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf


                ' This spacer separates the waist drops from the crotch extensions.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf


                ' The crotch extensions come front first, then back, and read FCrotchExt and
                ' BCrotchExt.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Front Crotch Extension:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.FCrotchExt * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Back Crotch Extension:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.BCrotchExt * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf


                ' This spacer separates the crotch extensions from the waist and hip group.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Pant Waist Circumference:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' The Pant Waist Circumference row shows udtSetting.LowWaist.
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.LowWaist * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Hip Shape:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                ' Hip Shape goes through the same dUnits scaling and rounding as the length
                ' values, so whatever is stored there is scaled.
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.HipShape * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' Hip Depth closes the waist and hip group. A spacer then separates it from
                ' Stretch Type.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Hip Depth:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & (Math.Round((udtSetting.HipDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)) & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' Stretch Type is the last row the pants branch always writes, whatever the
                ' settings hold.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textLabel""" & ">Stretch Type:</div>" & vbCrLf

                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=" & """textData""" & ">" & udtStyleText.StretchFactor & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' The crotch shape rows are written only when any of the four crotch values is
                ' non-zero, and they are the last rows of the pants section.
                If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 Then
                    ' GetCrotchShapeHTML is called without arguments. If all four crotch values
                    ' are 0, for example on a fresh setting, the pants section ends with the
                    ' Stretch Type row.
                    Call GetCrotchShapeHTML()
                End If
        End Select
    End Sub

End Module
