' Builds the children's basic-pattern part of an HTML design-settings page by appending table-row
' markup, as text, to the module-level string sBodyText. A fixed opening (gold divider, Style
' heading, Garment Type and Style rows) is followed by a Select Case on udtStyleText.UStyle. Its
' seven Case clauses cover nine style names, and each writes its own closure, settings and, for
' Skirt and Slacks, dart rows. Measured values come from udtSetting (plus udtMeas for one length),
' scaled by udtGlobal.dUnits and rounded. At fixed points the branches call SeamsAndEaseHTML and,
' when their guard fields are non-zero, GetNeckShapeHTML, GetArmShapeHTML or GetCrotchShapeHTML.
' Rows are appended in program order, so moving a block or a call moves its place in the finished
' page.
Partial Module modDesignSettingsHTML
    ''' <summary>
    ''' Appends the children's basic-pattern settings to sBodyText as table rows. It never clears
    ''' sBodyText, so the caller must start the string and open a two-column table around these
    ''' rows. Every value is read from module-level state (udtStyleText, udtStyle, udtSetting,
    ''' udtMeas, udtGlobal, giGarmentType), which must be filled before this runs.
    ''' </summary>
    Friend Sub ChildrenSloperDesignSettingsHTML()
        ' The divider row below reads sBorderImage at the moment the line is built, so this
        ' assignment decides the image for that row. The value also stays in sBorderImage after
        ' this routine returns.
        sBorderImage = "images/grdGold.png"
        ' Most appends end in vbNewLine, which is CR LF, so the generated markup has about one tag
        ' per line. Every row this routine opens with tr is closed with tr before the next row
        ' starts. An edit has to keep that pairing, and the td pairing inside it, because the
        ' caller receives the text as it is.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' colspan 2 stretches the divider across both the label and the value column. The rows
        ' below depend on that two-column layout.
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        ' The four-quote literal is a one-character string holding a double quote. It is placed on
        ' both sides of sBorderImage and of center to quote those attribute values. The src is the
        ' relative path images/grdGold.png, which a browser resolves against the location the
        ' finished page is loaded from. The image therefore shows only if an images folder with
        ' that file exists relative to that location.
        sBodyText = sBodyText & "<div>" & "<img src=" & """" & sBorderImage & """" & "class=" & """" & "center" & """" & "alt=" & """" & """" & """" & " />" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine


        ' Each assignment to sBodyText builds a new string holding the old text plus the new
        ' piece, because .NET strings cannot be changed in place. The work per append therefore
        ' grows with everything the caller and this routine have already put into sBodyText.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        ' Section headings use the textTabs class inside a cell spanning both columns. Most
        ' branches open their Settings and Dart Settings sections the same way.
        sBodyText = sBodyText & "<div class=" & """" & "textTabs" & """" & " colspan=" & """" & "2" & """" & ">" & "Style" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' Label and value are two separate td elements in one tr. That gives the two columns the
        ' colspan rows above stretch across, and the data rows in every branch use the same
        ' two-cell layout.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Each data row has two cells: a textLabel div for the caption and a textData div for the
        ' value. Every row in this routine follows that shape.
        sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Garment Type:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Garment Type is literal text for every style. Only the Style row below varies.
        sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & "Fitting Garment" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The Style row shows UStyle exactly as stored, with no trimming or case change. A value
        ' with a leading or trailing space is shown with that space and, under a binary
        ' comparison, matches none of the Cases below.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Style:" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' UStyle is written into the page as it is. It is also the key of the Select Case below,
        ' so one string decides both the shown style name and which settings follow.
        sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & udtStyleText.UStyle & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' Only the style names listed in the Cases add closure and settings rows. Any other value,
        ' including an empty string, matches no Case. Because there is no Case Else, the report
        ' then ends after the Style row.
        Select Case udtStyleText.UStyle
            ' "Is =" applies only to the first value. The other two are plain matches, and all
            ' three test equality, so Top, Dress and Knit Shirt share one layout.
            Case Is = "Top", "Dress", "Knit Shirt"
                ' This branch runs when UStyle is Top, Dress or Knit Shirt. Under VB's default
                ' Option Compare Binary the test is exact and case-sensitive. So top, or Top
                ' followed by a space, falls through every Case, and nothing more is added after
                ' the Style row.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Closure:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The closure is literal text. Every branch writes Back Zipper and none reads a
                ' closure setting.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & "Back Zipper" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                ' This sets sBorderImage again before the next divider, so the image for that
                ' divider is fixed here.
                sBorderImage = "images/grdGold.png"
                ' This divider separates the closure row from the Settings section. It is the
                ' second gold divider on the page for these three styles, after the one at the top
                ' of the routine.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                sBodyText = sBodyText & "<div>" & "<img src=" & """" & sBorderImage & """" & "class=" & """" & "center" & """" & "alt=" & """" & """" & """" & " />" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                ' The Settings heading uses the same two-column form as the Style heading, so the
                ' section title spans both the label and the value column.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                ' The Settings heading is written before SeamsAndEaseHTML, so whatever that call
                ' appends appears under this heading.
                sBodyText = sBodyText & "<div class=" & """" & "textTabs" & """" & " colspan=" & """" & "2" & """" & ">" & "Settings" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The argument is giGarmentType, not the UStyle text, so the style chosen above is
                ' not passed on to the seam and ease rows.
                SeamsAndEaseHTML(giGarmentType)

                ' The rows from here to Length are written unconditionally. Within this branch,
                ' only the neck and arm shape calls at the end depend on field values.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Sideseam Movement:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Every measured value follows the same pattern. The stored value is multiplied by
                ' udtGlobal.dUnits to reach the user's units, then rounded to udtGlobal.RoundUnits
                ' decimal places. Math.Round with a digit count rounds halves to even. With dUnits
                ' 1 and RoundUnits 1, a stored 0.75 shows as 0.8 and 0.25 shows as 0.2. A negative
                ' RoundUnits makes Math.Round throw.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Armhole Depth directly follows Sideseam Movement with no spacer. The spacer rows
                ' in this branch split the settings into four groups: side and armhole, then
                ' shoulder, then neckline, then hip and length.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Armhole Depth:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Concatenating the rounded number with & turns it into text using the current
                ' culture, so the decimal separator follows the user's regional settings; under a
                ' comma culture 1.2 shows as 1,2. If the fields are Double, trailing zeros are
                ' dropped, so with RoundUnits 2 a result of 1.50 shows as 1.5.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Spacer row: one cell holding a non-breaking space keeps the empty row at full
                ' height and separates the groups. It does not span both columns.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The spacer's opening td and its content are appended without vbNewLine, so the
                ' whole cell sits on one line of the generated markup. Only the closing td and tr
                ' add line breaks.
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Shoulder Height opens the shoulder group. Here the order is height, length,
                ' point, while the Leotard and Bodysuit branches list length before height. A
                ' label search across branches has to allow for that difference.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Shoulder Height:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' RoundUnits 0 gives whole numbers through Math.Round. With dUnits 2 and
                ' RoundUnits 0, a stored 1.3 becomes 2.6 and shows as 3. Like the CInt length
                ' rows, Math.Round rounds halves to even, so a scaled 2.5 would show as 2.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Each shoulder row reads exactly one stored field and applies only scaling and
                ' rounding. No shoulder value shown here is derived from another one.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Shoulder Length:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Shoulder Point closes the shoulder group. The spacer after it separates the
                ' shoulder values from the neckline values.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Shoulder Point:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' A negative setting keeps its sign through scaling and rounding. With dUnits 1
                ' and RoundUnits 1, a stored -0.25 shows as -0.2, because the half again goes to
                ' the even digit.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Like the other spacers, this row has a single cell, so its value column has no
                ' cell at all. It still ends the shoulder group visually because the non-breaking
                ' space gives the row height.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The four neckline rows read FNeckDepth, BNeckDepth, NeckPoint and NeckWidth and
                ' are shown whatever their values, zero included. The separate neck height and
                ' width fields tested further down are never shown as rows; they only decide
                ' whether the neck-shape call runs.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Front Neckline Depth:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Back Neckline Depth:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Neckline Point:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' NeckWidth is a single field, while the later test reads FNeckWidth and
                ' BNeckWidth. A non-zero NeckWidth by itself therefore does not make the
                ' neck-shape call run.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Neckline Width:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' This spacer separates the neckline group from the hip and length group that ends
                ' the fixed rows of the branch.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Hip Depth is written for Top, Dress and Knit Shirt alike. The branch has no
                ' per-style rows, so all three styles produce the same row list. The same HipDepth
                ' field also feeds the Hip Depth row of every skirt and pant branch.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Hip Depth:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' With dUnits 0.5 and RoundUnits 2, a stored 0.75 becomes 0.375 and shows as 0.38.
                ' The value 0.375 is exact in binary, so it is a true midpoint, and the half goes
                ' to the even digit 8.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Length is the last fixed row of this branch. When neck or arm shape output is
                ' produced, it follows this row rather than the neckline rows directly.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Length:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Length adds udtMeas.Cb to FinLength before scaling, so both must be held in the
                ' same stored unit. CInt rounds to a whole number and ignores RoundUnits. With
                ' dUnits 1, FinLength 10.3 plus Cb 12.2 gives 22.5, which shows as 22 because CInt
                ' rounds halves to even. CInt throws OverflowException if the scaled value falls
                ' outside the Integer range.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbNewLine
                ' Because CInt returns an Integer, the Length cell shows no decimals and is not
                ' affected by the culture's decimal separator, unlike the Math.Round rows.
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Neck-shape output is requested only when at least one of the four neck values is
                ' non-zero. With all four at zero the call is skipped and no neck-shape section
                ' appears.
                If udtSetting.FNeckHeight <> 0 Or udtSetting.FNeckWidth <> 0 Or udtSetting.BNeckWidth <> 0 Or udtSetting.BNeckHeight <> 0 Then
                    ' This is called after the neckline rows, so anything it appends follows them.
                    GetNeckShapeHTML()
                End If

                ' Arm shape uses the same rule: all four chest values at zero skips the call. It
                ' is checked after the neck shape, so when both apply the neck-shape output comes
                ' first.
                If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 Or udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then
                    ' The call receives no arguments; the four chest fields tested above only
                    ' decide whether it runs. VB's Or evaluates all four comparisons before the If
                    ' decides, which changes nothing here because the comparisons have no side
                    ' effects. Any non-zero value, however small or negative, makes the call run.
                    GetArmShapeHTML()
                End If

            ' The woven Skirt lists waist dart counts and ends with a Dart Settings section. Knit
            ' Skirt has neither.
            Case Is = "Skirt"
                ' The woven Skirt writes the same closure literal as the bodice branch. The waist
                ' dart counts follow it before the first divider, so they sit in the Style section
                ' rather than under Settings.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Closure:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & "Back Zipper" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The Front Waist Darts and Back Waist Darts rows are written only for Skirt and
                ' Slacks. Knit Skirt and Knit Pants have no dart count rows.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Front Waist Darts:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The dart count is concatenated as it is, with no unit conversion or rounding.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & udtStyle.NumFWaistDarts & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Back Waist Darts:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' A count of zero still produces a row showing 0. The row is written whatever the
                ' count is, unlike the shape sections, which need a non-zero field before their
                ' call runs.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & udtStyle.NumBWaistDarts & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                ' This divider separates the dart counts from the Settings section. It uses the
                ' same image path as the opening divider at the top of the routine.
                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                sBodyText = sBodyText & "<div>" & "<img src=" & """" & sBorderImage & """" & "class=" & """" & "center" & """" & "alt=" & """" & """" & """" & " />" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                ' The woven Skirt opens Settings with the two-column heading. Of all the branches,
                ' only Slacks uses the bold single-cell heading instead.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textTabs" & """" & " colspan=" & """" & "2" & """" & ">" & "Settings" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Every branch passes the same giGarmentType value here, so the Case that ran is
                ' not visible to the seam and ease call through its argument.
                SeamsAndEaseHTML(giGarmentType)

                ' Sideseam Movement starts the skirt rows after the seam and ease output. The
                ' three waist drops follow it in one group, ending at the spacer.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Sideseam Movement:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Skirts and pants read SSMove for this row, so changing SideArmPoint does not
                ' affect it here.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The three waist drop rows show center front, center back and side seam, in that
                ' order. Each reads its own field: CfDrop, CbDrop and SsDrop.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Center Front Waist Drop:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Center Back Waist Drop:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Sideseam Waist Drop:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Scaling happens before rounding, so rounding applies to the converted value.
                ' With dUnits 2 and RoundUnits 1, a stored 0.14 becomes 0.28 and shows as 0.3.
                ' Rounding first would have given 0.1 and then 0.2.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' This spacer separates the waist drops from the length, circumference and hip
                ' depth group.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Length, Skirt/Pant Circumference and Hip Depth make up the last settings group
                ' before the Dart Settings section opens.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Length:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Skirt length is FinLength alone, without the Cb that the bodice branch adds.
                ' Like that branch, it is rounded to a whole number by CInt regardless of
                ' RoundUnits: 15.5 with dUnits 1 shows as 16 and 14.5 shows as 14.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & CInt(udtSetting.FinLength * udtGlobal.dUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Skirt/Pant Circumference:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The Skirt/Pant Circumference row reads LowWaist in all four skirt and pant
                ' branches, so this one field feeds each of them.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Hip Depth reads the same HipDepth field here as in the bodice branch. Every
                ' branch except Leotard and Bodysuit has this row.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Hip Depth:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' This divider opens the Dart Settings section. Skirt and Slacks have this
                ' section; Knit Skirt and Knit Pants do not.
                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                sBodyText = sBodyText & "<div>" & "<img src=" & """" & sBorderImage & """" & "class=" & """" & "center" & """" & "alt=" & """" & """" & """" & " />" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                ' The Dart Settings heading follows its divider directly, with no spacer row
                ' between them, in the same way Settings is introduced in this branch.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textTabs" & """" & " colspan=" & """" & "2" & """" & ">" & "Dart Settings" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Dart positions are shown only by Skirt and Slacks. No other branch reads
                ' FDartPosition or BDartPosition.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Front Dart Position:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Dart positions and lengths use the same scale-and-round rule as the settings
                ' rows above.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Back Dart Position:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Front Dart Length:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Slacks shows the same LFDartLength and LBDartLength fields under the same
                ' labels. A change to the dart rows here should be matched there.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Back Dart Length is the last row the Skirt branch writes. This branch makes no
                ' neck, arm or crotch shape call, so nothing further is added for a Skirt.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Back Dart Length:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

            ' Knit Skirt has the same settings rows as Skirt. It has no waist dart counts and no
            ' Dart Settings section.
            Case Is = "Knit Skirt"
                ' Knit Skirt writes the same Back Zipper closure row as the woven Skirt. Its
                ' divider then follows the closure row directly.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Closure:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & "Back Zipper" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                ' This divider and the Settings heading below are the only section break in the
                ' Knit Skirt branch, so every remaining row of the branch sits under Settings.
                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                sBodyText = sBodyText & "<div>" & "<img src=" & """" & sBorderImage & """" & "class=" & """" & "center" & """" & "alt=" & """" & """" & """" & " />" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textTabs" & """" & " colspan=" & """" & "2" & """" & ">" & "Settings" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' As in the other branches, the seam and ease output lands between the Settings
                ' heading and the Sideseam Movement row.
                SeamsAndEaseHTML(giGarmentType)

                ' From here down to Hip Depth, the rows and fields match the Skirt branch one for
                ' one. A change to one of these shared rows has to be made in both Cases to keep
                ' the two skirt layouts alike.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Sideseam Movement:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Center Front Waist Drop:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Center Back Waist Drop:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Sideseam Waist Drop:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' This spacer splits the waist drops from the length group, exactly as in the
                ' Skirt branch.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Length:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' This is a whole-number length via CInt, as in the Skirt branch. Halves round to
                ' even and RoundUnits is not used.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & CInt(udtSetting.FinLength * udtGlobal.dUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Skirt/Pant Circumference:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Hip Depth ends the Knit Skirt branch. No shape call follows, so this is the last
                ' row added for this style.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Hip Depth:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

            ' Slacks is the pant branch with waist dart counts, an optional wild-cut back crotch,
            ' crotch settings and a closing Dart Settings section.
            Case Is = "Slacks"
                ' Slacks begins with the shared closure row and then the two waist dart counts
                ' read from udtStyle, in the same form as the Skirt branch.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Closure:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & "Back Zipper" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Front Waist Darts:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & udtStyle.NumFWaistDarts & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Back Waist Darts:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & udtStyle.NumBWaistDarts & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The Back Crotch row appears only when WildCut is True. When it is False, nothing
                ' is written in its place.
                If udtStyle.WildCut = True Then
                    ' The label and value of this row are both literal text. WildCut only decides
                    ' whether the row appears at all, and Knit Pants uses the same test.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Back Crotch:" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & "Wild Cut" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                End If

                ' This spacer is written whether or not the Back Crotch row was, so it ends the
                ' style rows in both cases.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' In this branch the Settings heading is a bold single cell between two spacer
                ' rows. The other branches use a divider image and a heading spanning both columns
                ' instead.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                ' The heading cell carries the textTabs class on the td itself rather than on an
                ' inner div, and it has no colspan. The heading therefore occupies the label
                ' column only.
                sBodyText = sBodyText & "<td class=" & """" & "textTabs" & """" & ">"
                ' The b tags bold the heading text in the markup itself. The other headings take
                ' their look from a textTabs div instead.
                sBodyText = sBodyText & "<b>Settings</b>"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Seam and ease output follows the Settings heading and the spacer row after it.
                SeamsAndEaseHTML(giGarmentType)

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Sideseam Movement:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Pant Hem Movement appears only in Slacks and Knit Pants. No skirt, bodice,
                ' Leotard or Bodysuit branch writes it.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Pant Hem Movement:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The waist drop rows sit between the hem movement and the spacer, so the first
                ' group of Slacks settings has five rows.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Center Front Waist Drop:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Center Back Waist Drop:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Sideseam Waist Drop:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Front and back crotch extensions form a group of their own between two spacers.
                ' Knit Pants has the same group, and Bodysuit shows the same two fields without a
                ' spacer after them.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Front Crotch Extension:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Back Crotch Extension:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Inseam Length opens the last group of Slacks settings, which goes on with
                ' circumference, hip shape and hip depth.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Inseam Length:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Inseam Length reads PantsFinLength, not FinLength, and CInt rounds it to a whole
                ' number. With dUnits 1, 20.5 shows as 20 and 21.5 shows as 22, because halves go
                ' to even. Values outside the Integer range throw.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Skirt/Pant Circumference:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' This is the same LowWaist field the skirt branches show under this label.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Hip Shape reads HipShape and is written only in the two pant branches. It uses
                ' the same scale-and-round form as the other measured rows.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Hip Shape:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Hip Depth:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Crotch-shape output is requested only when one of the four crotch height or
                ' width values is non-zero. It is written before the Dart Settings divider, so it
                ' falls inside the Settings section.
                If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 Then
                    ' Like the neck and arm shape calls, this call receives no arguments. The four
                    ' crotch height and width fields are read only for this test and are never
                    ' shown as rows.
                    GetCrotchShapeHTML()
                End If

                ' This divider is set and written after the optional crotch-shape call, so the
                ' Dart Settings section always starts below any crotch-shape output.
                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                sBodyText = sBodyText & "<div>" & "<img src=" & """" & sBorderImage & """" & "class=" & """" & "center" & """" & "alt=" & """" & """" & """" & " />" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textTabs" & """" & " colspan=" & """" & "2" & """" & ">" & "Dart Settings" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Front Dart Position:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Back Dart Position:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' No spacer separates the dart positions from the dart lengths here, unlike the
                ' Skirt branch, so the four dart rows of Slacks form one block.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Front Dart Length:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Back Dart Length is the last row Slacks writes. Any crotch-shape output was
                ' added earlier, before the Dart Settings divider.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Back Dart Length:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

            ' Knit Pants is like Slacks without the waist dart counts and the Dart Settings
            ' section. Its Settings heading uses the divider and two-column heading form.
            Case Is = "Knit Pants"
                ' In Knit Pants the Back Crotch row, when written, comes straight after the
                ' closure row and before the divider, so it stays in the Style section.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Closure:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & "Back Zipper" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' As in Slacks, the Back Crotch row is written only when WildCut is True.
                If udtStyle.WildCut = True Then
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Back Crotch:" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & "Wild Cut" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                End If


                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                sBodyText = sBodyText & "<div>" & "<img src=" & """" & sBorderImage & """" & "class=" & """" & "center" & """" & "alt=" & """" & """" & """" & " />" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textTabs" & """" & " colspan=" & """" & "2" & """" & ">" & "Settings" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Seam and ease output follows the Settings heading directly here. In Slacks a
                ' spacer row sits between them.
                SeamsAndEaseHTML(giGarmentType)

                ' The settings rows from here down to Hip Depth repeat the Slacks list, with the
                ' same labels, fields and order.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Sideseam Movement:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Pant Hem Movement:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Center Front Waist Drop:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Center Back Waist Drop:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Sideseam Waist Drop:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Front Crotch Extension:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Back Crotch Extension:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Inseam Length:" & "</div>" & vbNewLine
                ' Inseam Length is whole-number text from CInt, exactly as in Slacks.
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The inseam value comes from PantsFinLength. FinLength, which the skirt and
                ' bodice Length rows use, does not appear in either pant branch.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Skirt/Pant Circumference:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Hip Shape and Hip Depth close the fixed Knit Pants settings, in the same order
                ' as Slacks.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Hip Shape:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Hip Depth:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' With all four crotch values at zero, the call is skipped and the branch ends
                ' with the Hip Depth row.
                If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 Then
                    ' When any of the four crotch fields is non-zero, the crotch-shape output is
                    ' the last thing this branch adds, because no Dart Settings section follows.
                    GetCrotchShapeHTML()
                End If

            ' Leotard lists the leg style and an optional crotch panel. It then shows side points,
            ' armhole depth, shoulder values, crotch width, stretch type and neckline values, and
            ' ends with the same neck and arm shape checks as the bodice styles.
            Case Is = "Leotard"
                ' Leotard writes the shared closure row first and then the leg style text.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Closure:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & "Back Zipper" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Leotard Leg:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' LeotardLegStyle is text and is written without conversion.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & udtStyleText.LeotardLegStyle & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Only a True CrotchPanel writes a row, and that row always reads Yes. False
                ' writes nothing.
                If udtStyle.CrotchPanel = True Then
                    ' The Crotch Panel row sits between the leg style row and the divider, so when
                    ' it is written it belongs to the Style section.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Crotch Panel:" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & "Yes" & "</div>" & vbNewLine
                    ' The extra vbLf after the closing td only adds a line break to the generated
                    ' markup. It creates no table row or cell.
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                End If

                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                sBodyText = sBodyText & "<div>" & "<img src=" & """" & sBorderImage & """" & "class=" & """" & "center" & """" & "alt=" & """" & """" & """" & " />" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textTabs" & """" & " colspan=" & """" & "2" & """" & ">" & "Settings" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                ' Seam and ease output follows the heading directly, with no spacer row between
                ' them.
                SeamsAndEaseHTML(giGarmentType)

                ' Leotard settings begin with three side points (arm, waist and hip), read from
                ' SideArmPoint, SideWaistPoint and SideHipPoint.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Side/Arm Point:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' This is the same SideArmPoint field that the Top, Dress and Knit Shirt branch
                ' shows as Sideseam Movement.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' SideWaistPoint and SideHipPoint appear only in Leotard and Bodysuit. No other
                ' branch reads them.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Side/Waist Point:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Side/Hip Point:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Armhole Depth:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Armhole Depth reads ArmDropSetting with the same scale-and-round rule as the
                ' bodice branch.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' In this layout Armhole Depth stands alone between two spacer rows. The bodice
                ' branch groups it with Sideseam Movement instead.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Shoulder Length:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Shoulder Height:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Shoulder Point:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Crotch Width:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Crotch Width appears only for Leotard. Bodysuit shows front and back crotch
                ' extensions instead.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.CrotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                ' Stretch Type has a spacer row on each side in Leotard, so it forms a group of
                ' its own.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Stretch Type:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' StretchFactor is written as text with no unit conversion, so dUnits and
                ' RoundUnits do not affect it.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & udtStyleText.StretchFactor & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Front Neckline Depth:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Back Neckline Depth:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Neckline Width comes before Neckline Point here, the reverse of the bodice
                ' branch, although both branches read NeckWidth and NeckPoint.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Neckline Width:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Neckline Point:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Neck and arm shape checks run in the same order as the bodice branch: neck
                ' first, then arm, each skipped when all four of its values are zero.
                If udtSetting.FNeckHeight <> 0 Or udtSetting.FNeckWidth <> 0 Or udtSetting.BNeckWidth <> 0 Or udtSetting.BNeckHeight <> 0 Then
                    GetNeckShapeHTML()
                End If

                ' The arm-shape test reads the chest fields, which this branch never shows as
                ' rows. The call can therefore run with no chest value visible anywhere above it.
                If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 Or udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then
                    GetArmShapeHTML()
                End If

            ' Bodysuit is like Leotard with a Waist Fit row, crotch extensions in place of crotch
            ' width, and no leg style or crotch panel row.
            Case Is = "Bodysuit"
                ' After the shared Garment Type and Style rows, Bodysuit's Style section has
                ' exactly two rows, Closure and Waist Fit, and neither depends on a flag.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Closure:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & "Back Zipper" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Waist Fit:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' WaistFit is text and is shown as it is.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & udtStyleText.WaistFit & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBorderImage = "images/grdGold.png"
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                sBodyText = sBodyText & "<div>" & "<img src=" & """" & sBorderImage & """" & "class=" & """" & "center" & """" & "alt=" & """" & """" & """" & " />" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine


                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textTabs" & """" & " colspan=" & """" & "2" & """" & ">" & "Settings" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                ' Seam and ease output follows the heading directly, as in Leotard.
                SeamsAndEaseHTML(giGarmentType)

                ' The side point group repeats the Leotard rows and fields unchanged.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Side/Arm Point:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Side/Waist Point:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Side/Hip Point:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Armhole Depth:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The shoulder rows follow the Leotard order of length, height, point, not the
                ' bodice order.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Shoulder Length:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Shoulder Height:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Shoulder Point:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Front Crotch Extension:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Crotch extensions use the same fields and rounding as the pant branches.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Back Crotch Extension:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Stretch Type:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Stretch type follows the crotch extensions with no spacer row between them,
                ' unlike the Leotard layout.
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & udtStyleText.StretchFactor & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Bodysuit has no Length or Hip Depth row. Its settings end with this neckline
                ' group, followed by whichever shape calls run.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Front Neckline Depth:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Back Neckline Depth:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Neckline Width:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textLabel" & """" & ">" & "Neckline Point:" & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=" & """" & "textData" & """" & ">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' When all four neck values are zero, no neck-shape output follows the neckline
                ' rows.
                If udtSetting.FNeckHeight <> 0 Or udtSetting.FNeckWidth <> 0 Or udtSetting.BNeckWidth <> 0 Or udtSetting.BNeckHeight <> 0 Then
                    ' This Case is the last in the Select, and nothing is appended after End
                    ' Select. For a Bodysuit, the neck and arm calls are therefore the last things
                    ' the routine can run.
                    GetNeckShapeHTML()
                End If

                ' When all four chest values are zero, the Bodysuit rows end with the neckline
                ' values or the neck-shape output.
                If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 Or udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then
                    GetArmShapeHTML()
                End If
        End Select

    End Sub
End Module
