' Turns the current foundation-garment design into HTML for a design summary, growing the shared
' string sBodyText row by row. Text choices come from udtStyleText, yes/no flags and the
' crotch-panel value from udtStyle, and lengths from udtSetting and udtMeas, each scaled by
' udtGlobal.dUnits and rounded to udtGlobal.RoundUnits before display. Control runs through one
' routine: a fixed opening, a style-name switch that picks the rows, a hand-off to
' SeamsAndEaseHTML partway through most branches, then an optional closing row. None of these
' values are parameters; the routine reads them, and overwrites sBorderImage, in place. They must
' therefore already describe the current design when it runs.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends the foundation-garment section of the design summary to sBodyText as two-column
    ''' table rows. It never writes a table tag or clears sBodyText, so the caller must already have
    ''' opened a table in sBodyText. Output order is fixed: divider, Style header, style rows, then
    ''' (for most styles) divider, Settings header, seams-and-ease rows and measurements. Which rows
    ''' appear depends only on the exact text of udtStyleText.UStyle and a few flags in udtStyle.
    ''' </summary>
    Friend Sub FoundationDesignSettingsHTML()

        ' sBorderImage is not declared in this method, so the value set here stays in place after
        ' the method returns.
        sBorderImage = "images/grdGold.png"

        ' Every row in this method is built the same way: one fragment per statement, each
        ' appended to sBodyText with & and ended by vbNewLine. Each & produces a new string
        ' holding copies of both sides, so the work of one call grows with how much text sBodyText
        ' already holds. The fragments of a row only make sense together. Dropping one closing
        ' </td> or </tr> while editing would unbalance the table markup for every row after it,
        ' not just this one.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        ' Divider row. It spans both columns so the image is not squeezed into the label column.
        sBodyText = sBodyText & "<div>" & "<img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """" & " />" & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        'Style Section
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        ' The textTabs class marks a section heading. The same markup is repeated for "Settings"
        ' in each branch that has one.
        sBodyText = sBodyText & "<div class=""textTabs"" " & "colspan=""2"">Style</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' Up to and including this row, the output is the same on every call, because nothing
        ' before the style check reads the design. The value is the literal word Foundation. It
        ' does not come from giGarmentType, which is only handed on to SeamsAndEaseHTML further
        ' down, so the two can never disagree in this method.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Each labelled row is a pair of cells: a textLabel div with the caption and its trailing
        ' colon, then a textData div with the value. The divider and heading rows use colspan="2",
        ' which assumes exactly this two-cell width. A row given a third cell would be wider than
        ' the dividers.
        sBodyText = sBodyText & "<div class=""textLabel"">Garment Type:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">Foundation</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' For "No Bra" nothing below is written: no style rows, no Settings header and no
        ' SeamsAndEaseHTML call. Only the Garment Type row and possibly the Crotch Panel row
        ' appear.
        If udtStyleText.UStyle <> "No Bra" Then
            ' The Style row echoes the raw style name, the same string the Select Case below
            ' matches on, so the reader sees exactly the key that chose the rows that follow. An
            ' empty or Nothing UStyle passes the "No Bra" test, because VB compares Nothing as
            ' empty text. & then appends it as nothing, leaving an empty data cell, and it matches
            ' no Case.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Style:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' Style text is inserted as-is, so it must not contain HTML markup characters or it
            ' will be read as markup.
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbNewLine
            ' The extra vbLf only adds whitespace to the generated source and does not change how
            ' the page renders.
            sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
            sBodyText = sBodyText & "</tr>" & vbNewLine

            ' Styles are matched by exact string. A UStyle that matches no Case still gets the
            ' Style row above, but no divider, no Settings header and no seams-and-ease rows.
            ' Renaming a style in the UI means renaming it here too.
            Select Case udtStyleText.UStyle
                ' Both names share one branch, so an underwire and an unwired design produce the
                ' same rows in the same order; only the Style row above tells them apart. This
                ' branch writes more rows of its own than any other case: seven style rows, up to
                ' two flag rows and the cup shape, then ten converted measurements in three groups
                ' divided by spacer rows.
                Case "Underwire Bra", "Unwired Bra"
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Upper Cup Styleline:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' Text fields are shown exactly as stored in udtStyleText. This method neither
                    ' checks nor translates them, so the summary is only as current as that record
                    ' is when the call is made. A Nothing field gives an empty data cell rather
                    ' than an error, because & treats Nothing as empty text.
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BraUpperCupStyle & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Num. Cup Seams:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' BraNumCupSeams is shown through its string form, so a number appears without
                    ' unit conversion or rounding.
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BraNumCupSeams & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Longline, like Full Coverage, has no Upper Cup Styleline or Bra Cup Seamline
                    ' row. BraUpperCupStyle and BraCupSeam are therefore read only in this branch,
                    ' and a change to either field shows up in the summary only for underwire and
                    ' unwired designs.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Cup Seamline:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BraCupSeam & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Closure:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BraClosure & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Here the lower band and back style are read from the text record. Full
                    ' Coverage writes fixed words for both rows instead, and Longline writes
                    ' neither row. BraLowerBand and BraBackStyle reach the output only through
                    ' this branch.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Lower Bra Band:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BraLowerBand & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Back Style:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BraBackStyle & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Strap Style appears in the bra, Pasties, Decollete and Teddy branches,
                    ' always read from StrapStyle. Body Shaper and the corset-type branches have
                    ' no Strap Style row, although Body Shaper still shows a converted strap width
                    ' later.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Strap Style:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StrapStyle & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Written only when the flag is True. A False flag adds no row, not a "No"
                    ' row.
                    If udtStyle.Mastectomy = True Then
                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textLabel"">Mastectomy Style:</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textData"">Yes</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                        sBodyText = sBodyText & "</tr>" & vbNewLine
                    End If

                    ' Nursing Style appears only in the underwire and unwired branch, even when
                    ' the flag is set for other styles.
                    If udtStyle.NursingStyle = True Then
                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textLabel"">Nursing Style:</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textData"">Yes</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                        sBodyText = sBodyText & "</tr>" & vbNewLine
                    End If


                    ' Bra Cup Shape follows the two optional flag rows, so its position moves down
                    ' by zero, one or two rows depending on Mastectomy and NursingStyle. It is the
                    ' last row before the divider and closes the Style group for this branch.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Cup Shape:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BraCupShape & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Set again before each divider so every divider in this section uses this
                    ' image, whatever sBorderImage held before.
                    sBorderImage = "images/grdGold.png"

                    ' The divider and the header after it separate the style choices from the
                    ' numeric settings. Because they are written inside each Case rather than once
                    ' after the Select Case, a style gets a Settings section only from its own
                    ' branch. Editing this copy does not touch Paneled Corset or Waist Cincher,
                    ' which write none, or names that match no Case.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & "<img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """" & " />" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textTabs"" " & "colspan=""2"">Settings</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Called after the Settings header, so whatever it writes lands between that
                    ' header and the measurement rows below. The same garment type is passed in
                    ' every branch.
                    SeamsAndEaseHTML(giGarmentType)

                    ' Measurements start as soon as SeamsAndEaseHTML returns. Each row converts
                    ' its own udtSetting field and no row depends on another, so a row can be
                    ' moved or removed without changing the values shown in the rest. A negative
                    ' stored value is shown with its minus sign, and zero shows as 0 rather than
                    ' hiding the row.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Upper Bra Cup Height:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' Each stored measurement is multiplied by dUnits and rounded to RoundUnits
                    ' decimal places. For example, 3 × 2.54 = 7.62 shows as 7.6 when RoundUnits is
                    ' 1. Math.Round rounds halves to the even digit and throws
                    ' ArgumentOutOfRangeException unless RoundUnits is between 0 and 15. The &
                    ' operator formats the number with the current culture, so the decimal
                    ' separator can be a comma.
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BraHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Center Piece Height:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BraCfHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Center Piece Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BraCfWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Center Back Height:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BraCbHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Underarm Height:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BraUnderarmHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Lower Bra Band Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BraBand * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    ' A single-cell row with a non-breaking space acts as a vertical gap between
                    ' groups of settings. Without the space the empty cell may collapse.
                    sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Strap width and the two offsets form the second group. StrapWidth is the one
                    ' measurement shown by every bra branch, Pasties, Decollete, Teddy and Body
                    ' Shaper. Only the corset, Paneled Corset and Waist Cincher branches leave it
                    ' out.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Strap Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.StrapWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Front Strap Offset:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FStrapOffset * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Back Strap Offset:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BStrapOffset * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' This second spacer sets Dart Override apart as a group of one. Like every
                    ' spacer row in this method, it has a single cell where the data rows have
                    ' two, so the second column of that row is simply left empty.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' DartOverride goes through the same scaling and rounding as the other
                    ' settings. For example, with dUnits 2.54 and RoundUnits 0, a stored 1.5 gives
                    ' 3.81, which is shown as 4.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Dart Override:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Compared with the underwire branch, this one writes no Upper Cup Styleline, Bra
                ' Cup Seamline, Nursing Style, Bra Center Piece Height, Underarm Height or Back
                ' Strap Offset rows. Lower Bra Band Width also comes after Strap Width here
                ' instead of before it.
                Case "Full Coverage Bra"
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Num. Cup Seams:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' Full Coverage always reports a three-piece cup rather than BraNumCupSeams.
                    ' This div has no textData class, so it takes default styling unlike the
                    ' neighbouring values. The same holds for "Full Band" and "Straight" below.
                    sBodyText = sBodyText & "<div>" & "3 Piece Cup" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Full Coverage reads BraClosure just as the underwire branch does. In this
                    ' branch only closure, strap style and cup shape come from stored text. The
                    ' cup-seam, band and back-style values are fixed words.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Closure:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BraClosure & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Lower Bra Band:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div>" & "Full Band" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Back Style:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div>" & "Straight" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Strap Style:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StrapStyle & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' As in the underwire branch, the Mastectomy row sits between Strap Style and
                    ' Bra Cup Shape and depends only on the udtStyle flag. It is the only
                    ' conditional row in this branch, so the branch yields one of exactly two
                    ' layouts.
                    If udtStyle.Mastectomy = True Then
                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textLabel"">Mastectomy Style:</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textData"">Yes</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                        sBodyText = sBodyText & "</tr>" & vbNewLine
                    End If

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Cup Shape:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BraCupShape & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBorderImage = "images/grdGold.png"

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & "<img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """" & " />" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textTabs"" " & "colspan=""2"">Settings</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    SeamsAndEaseHTML(giGarmentType)

                    ' The same captions sit at different positions in different branches: here
                    ' Lower Bra Band Width follows Bra Strap Width rather than preceding it.
                    ' Anyone comparing summaries of two styles has to match rows by caption, not
                    ' by row position.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Upper Bra Cup Height:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BraHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Center Piece Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BraCfWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Center Back Height:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BraCbHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Strap Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.StrapWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Lower Bra Band Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BraBand * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Front Strap Offset:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FStrapOffset * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' The only spacer in this branch comes before Dart Override. The strap rows
                    ' and band width therefore run straight on from the cup and centre
                    ' measurements, whereas the underwire layout gives the straps their own group.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Dart Override:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Longline shows no cup shape, band, mastectomy or nursing rows. Its only
                ' measurements are strap width, front strap offset and dart override.
                Case "Longline Bra"
                    ' Longline shares Full Coverage's fixed three-piece cup text, so neither
                    ' branch reads BraNumCupSeams. Only the underwire branch shows the stored seam
                    ' count.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Num. Cup Seams:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div>" & "3 Piece Cup" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Closure:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' Longline always reports back hooks instead of reading
                    ' udtStyleText.BraClosure, which the underwire and full coverage branches
                    ' show. Like the other fixed values, it is written without the textData class.
                    sBodyText = sBodyText & "<div>" & "Back Hooks" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Strap Style:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StrapStyle & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBorderImage = "images/grdGold.png"

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & "<img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """" & " />" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textTabs"" " & "colspan=""2"">Settings</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    SeamsAndEaseHTML(giGarmentType)

                    ' BStrapOffset is never shown for this style, even if it holds a value. The
                    ' underwire branch is the only one that displays it.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Strap Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.StrapWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Front Strap Offset:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FStrapOffset * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Dart Override:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Seamless puts Bra Strap Width in the Style section, before the divider, and Dart
                ' Override is its only row after the seams-and-ease rows.
                Case "Seamless Bra"
                    ' Seamless has no cup-seam, closure, band or back-style rows. Its style group
                    ' is just the strap text and the converted strap width below.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Strap Style:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StrapStyle & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Strap Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' This is the only converted measurement written before a divider in any
                    ' branch. It still uses dUnits and RoundUnits, so a unit change affects it in
                    ' the same way as the Settings rows.
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.StrapWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBorderImage = "images/grdGold.png"

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & "<img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """" & " />" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textTabs"" " & "colspan=""2"">Settings</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Nothing separates the seams-and-ease call from Dart Override in this branch.
                    ' The other bra branches that show Dart Override put a spacer row before it.
                    SeamsAndEaseHTML(giGarmentType)

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Dart Override:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Pasties and Decollete show Stretch Type in the Style section and have no Dart
                ' Override row.
                Case "Pasties", "Decollete"
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Stretch Type:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' StretchFactor is taken from the text record, so the display name is shown
                    ' rather than a number.
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Strap Style:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StrapStyle & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBorderImage = "images/grdGold.png"

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & "<img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """" & " />" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textTabs"" " & "colspan=""2"">Settings</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    SeamsAndEaseHTML(giGarmentType)

                    ' Bra Strap Width is the only measurement for these two styles, and it comes
                    ' after the seams-and-ease call. Seamless writes the same converted value
                    ' before its divider instead.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Bra Strap Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.StrapWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Teddy and Body Shaper label the strap as "Strap Width", while the bra branches
                ' use "Bra Strap Width" for the same setting.
                Case "Teddy"
                    ' Teddy's style group is Stretch Type, Styleline and Strap Style, in that
                    ' order. Styleline is read from udtStyleText.Styleline, the same field that
                    ' Body Shaper and Paneled Corset show.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Stretch Type:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Styleline:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.Styleline & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Strap Style:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StrapStyle & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBorderImage = "images/grdGold.png"

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & "<img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """" & " />" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textTabs"" " & "colspan=""2"">Settings</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    SeamsAndEaseHTML(giGarmentType)

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Strap Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.StrapWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Teddy is the only style outside the bra branches that ends with Dart
                    ' Override, and here, as in Seamless, no spacer precedes it. Body Shaper,
                    ' Pasties, Decollete and all the corset-type branches have no Dart Override
                    ' row.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Dart Override:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Body Shaper has no Dart Override row. Its Crotch Panel row is added after the
                ' Select Case ends.
                Case "Body Shaper"
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Stretch Type:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Styleline:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.Styleline & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Leg Style reads LeotardLegStyle, a field no other branch uses. It is the
                    ' last row before this branch's divider.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Leg Style:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LeotardLegStyle & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBorderImage = "images/grdGold.png"

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & "<img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """" & " />" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textTabs"" " & "colspan=""2"">Settings</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    SeamsAndEaseHTML(giGarmentType)

                    ' CrotchWidth is shown only for Body Shaper and is converted and rounded like
                    ' the other settings. For example, a stored 2 with dUnits 2.54 and RoundUnits
                    ' 1 gives 5.08, shown as 5.1.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Crotch Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CrotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Strap Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.StrapWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                ' For these corsets Stretch Type is written after the measurements, not in the
                ' Style section as for the stretch bras and bodies.
                Case "16th Early Corset 1", "16th Late Corset", "17th Corset 1", "17th Corset 2", "18th Corset", "Corset Stay 1"
                    ' The corset group opens with Closure, read from BraClosure, and has no strap
                    ' rows at all. These corset rows end with vbNewLine alone, without the extra
                    ' vbLf. That changes only the spacing of the generated source.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Closure:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BraClosure & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBorderImage = "images/grdGold.png"

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & "<img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """" & " />" & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textTabs"" " & "colspan=""2"">Settings</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Every corset row after this call reads udtSetting or udtStyleText. None
                    ' reads udtMeas, which is used only by Paneled Corset's Length row.
                    SeamsAndEaseHTML(giGarmentType)

                    ' This inner list is the same as the enclosing Case list, so every corset
                    ' style that reaches here gets the Center Front Length row. To limit it to
                    ' some corsets, both lists must be edited together.
                    Select Case udtStyleText.UStyle
                        Case "16th Early Corset 1", "16th Late Corset", "17th Corset 1", "17th Corset 2", "18th Corset", "Corset Stay 1"
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td>" & vbNewLine
                            sBodyText = sBodyText & "<div class=""textLabel"">Center Front Length:</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td>" & vbNewLine
                            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                    End Select


                    ' "17th Corset 2" matches neither branch and gets no waist depth rows. "18th
                    ' Corset" is the only one of these styles that also shows the Cb/Waist Depth
                    ' row.
                    Select Case udtStyleText.UStyle
                        ' Adding a name to the outer corset Case list does not add it here. A new
                        ' name gets no waist depth row until it is listed in one of these two
                        ' cases.
                        Case "16th Early Corset 1", "16th Late Corset", "17th Corset 1", "Corset Stay 1"
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td>" & vbNewLine
                            sBodyText = sBodyText & "<div class=""textLabel"">Cf/Waist Depth:</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td>" & vbNewLine
                            ' CfWaistDepth is scaled and rounded like the other settings. For
                            ' example, a stored 4.25 with dUnits 1 and RoundUnits 1 is shown as
                            ' 4.2, since the midpoint goes to the even digit.
                            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                        ' This case repeats the Cf/Waist Depth row from the case above rather than
                        ' sharing it. A change to that row's caption or field has to be made in
                        ' both places, or the two corset groups will drift apart.
                        Case "18th Corset"
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td>" & vbNewLine
                            sBodyText = sBodyText & "<div class=""textLabel"">Cf/Waist Depth:</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td>" & vbNewLine
                            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td>" & vbNewLine
                            sBodyText = sBodyText & "<div class=""textLabel"">Cb/Waist Depth:</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td>" & vbNewLine
                            ' CbWaistDepth is shown only here and in the Paneled Corset branch,
                            ' under the captions Cb/Waist Depth and CB/Waist Depth.
                            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CbWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                    End Select

                    ' Stretch Type is written for every corset name, after whichever waist depth
                    ' rows were chosen. For all six names it is the final row of this branch.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Stretch Type:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Paneled Corset and Waist Cincher write no divider image and no Settings header.
                ' A spacer row separates the style rows from the seams-and-ease rows instead.
                Case "Paneled Corset"
                    ' Styleline is Paneled Corset's only style row, and a spacer follows it at
                    ' once. Every other row in this branch comes after the seams-and-ease call.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Styleline:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.Styleline & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    SeamsAndEaseHTML(giGarmentType)

                    ' Here Stretch Type comes straight after the seams-and-ease call, before the
                    ' lengths. The other corset branch writes it as its last row.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Stretch Type:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' Label case differs from the other corset branch ("CF Length", "CF/Waist
                    ' Depth" versus "Center Front Length", "Cf/Waist Depth"), so both spellings
                    ' appear in output.
                    sBodyText = sBodyText & "<div class=""textLabel"">CF Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' This row and the next two read CfLength, CfWaistDepth and CbWaistDepth, the
                    ' same fields the other corset branch shows. A stored change appears under
                    ' either caption style.
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">CF/Waist Depth:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">CB/Waist Depth:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CbWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' Unlike every other measurement, this value is truncated with CInt instead of
                    ' Math.Round, so it always shows a whole number whatever RoundUnits is. The
                    ' two settings are added first and then converted. For example, (10 + 5) ×
                    ' 2.54 = 38.1 shows as 38. CInt rounds halves to the nearest even number, so
                    ' 12.5 gives 12 and 13.5 gives 14. It throws OverflowException if the
                    ' converted sum falls outside the Integer range.
                    sBodyText = sBodyText & "<div class=""textData"">" & CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Only Paneled Corset lists chest, waist and hip ease here, each converted and
                    ' rounded like the other measurements.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Chest Ease:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' The three ease values are scaled and rounded like any other setting. For
                    ' example, a stored ChestEase of 2 with dUnits 2.54 and RoundUnits 1 gives
                    ' 5.08, shown as 5.1.
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Waist Ease:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Hip Ease:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' Hip Ease ends the Paneled Corset branch. Only the Crotch Panel row can
                    ' follow it, and only when the condition after the Select Case holds.
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The cincher reads its closure from BraClosure, the same field the bra branches
                ' use.
                Case "Waist Cincher"
                    ' Closure is the cincher's only style row, and no length, depth or ease rows
                    ' come later. BraClosure and StretchFactor are therefore the only stored
                    ' values this branch writes itself.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Closure:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BraClosure & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    SeamsAndEaseHTML(giGarmentType)

                    ' As in both corset branches, Stretch Type follows the seams-and-ease call. It
                    ' is the last row the Select Case writes for a Waist Cincher.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Stretch Type:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine & vbLf
                    sBodyText = sBodyText & "</tr>" & vbNewLine

            End Select
        End If

        ' This row sits outside the "No Bra" check, so it can appear even when no bra style rows
        ' were written, as long as LStyle is above zero. "Body Shaper" always gets it. For a Body
        ' Shaper it lands after that style's Strap Width row, at the very end of the settings. The
        ' value comes from udtStyle, not udtStyleText, so it shows whatever & turns CrotchPanel
        ' into.
        If udtStyle.LStyle > 0 Or udtStyleText.UStyle = "Body Shaper" Then
            ' VB's Or evaluates both comparisons on every call. Both are plain reads, so nothing
            ' depends on their order. For example, a "Teddy" with LStyle 2 gets this row after
            ' Dart Override, a "Teddy" with LStyle 0 gets none, and a "No Bra" with LStyle 1 ends
            ' with just Garment Type and this row.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Crotch Panel:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.CrotchPanel & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If


    End Sub

End Module
