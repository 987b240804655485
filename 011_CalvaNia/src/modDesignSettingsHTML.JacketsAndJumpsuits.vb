' Builds the jacket and jumpsuit parts of an HTML design summary by appending table rows to the
' shared string sBodyText. Each routine reads display text from udtStyleText, numeric codes and
' flags from udtStyle, and measurements from udtSetting scaled by udtGlobal.dUnits, so all of
' these must be filled before a call. Rows use a fixed two-column label and value layout. Optional
' rows and helper sub-sections are included only when a code or text matches, and the helpers are
' called in a set order. The jacket routine also writes back into udtStyleText.SheathLenOption.
' Nothing is cleared or returned, and the rows need an enclosing table element that these routines
' do not write.
Partial Module modDesignSettingsHTML
    ''' <summary>
    ''' Appends the jacket rows of the design summary to sBodyText. The order of the rows and
    ''' sub-sections follows the order of the calls below, so moving a call moves its block on the
    ''' page.
    ''' </summary>
    Friend Sub JacketDesignSettingsHTML()
        ' Only codes 1 to 6 are mapped. Any other code leaves udtStyleText.SheathLenOption holding
        ' whatever text it had before, and that old text is what the Jacket Length row shows.
        Select Case udtStyle.SheathLenOption
            ' The mapped text is stored in the shared udtStyleText rather than a local, so it
            ' stays there after this routine returns. For example, code 4 leaves "Midi" in
            ' SheathLenOption for any later reader as well as for the Jacket Length row below.
            Case 1
                udtStyleText.SheathLenOption = "Short"
            Case 2
                udtStyleText.SheathLenOption = "Mini"
            Case 3
                udtStyleText.SheathLenOption = "Knee"
            Case 4
                udtStyleText.SheathLenOption = "Midi"
            Case 5
                udtStyleText.SheathLenOption = "Maxi"
            Case 6
                udtStyleText.SheathLenOption = "Floor"
        End Select

        ' The path is relative, so the image resolves against wherever the generated page is saved
        ' or loaded from.
        sBorderImage = "images/grdGold.png"
        ' Each section opens with a full-width row that holds the border image. Its alt text is
        ' empty, and colspan 2 lets the row span both the label column and the value column.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' Section heading row, styled by the textTabs class. The rows that follow belong under
        ' this heading until the next border and heading pair.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div class=""textTabs"" colspan=""2"">Style</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        'Jacket Style
        sBodyText &= "<tr>" & vbNewLine
        ' Every data row has the same shape: a label cell with the textLabel class, then a value
        ' cell with the textData class. The garment type here is a fixed literal, not a field, so
        ' this row always reads Jacket.
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Garment Type:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & "Jacket" & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Style:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' UStyle is the same text that the Kimono/Dolman check and the yoke check compare later.
        ' Whatever shows in this row therefore decides whether those later blocks appear.
        sBodyText &= "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'center back shape
        sBodyText &= "<tr>" & vbNewLine
        ' Center back shape, necklines and closures are shown straight from udtStyleText with no
        ' condition. An empty string there produces an empty value cell rather than dropping the
        ' row.
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Center Back Shape:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.CbBackStyle & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'front neckline
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Front Neckline:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.FNeckline & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'back neckline
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Back Neckline:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.BNeckline & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'front closure
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Front Closure:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.UClosure & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'back closure
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Back Closure:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.BClosure & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'sheath length option
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Jacket Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' This row reads the value that the Select Case at the top may have just written. If the
        ' mapping were moved below this line, the row would show the text left over from before
        ' this call.
        sBodyText &= "<div class=""textData"">" & udtStyleText.SheathLenOption & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'waist fit
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Waist Fit:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Waist fit is always written for a jacket and comes only from the text field, with no
        ' code check.
        sBodyText &= "<div class=""textData"">" & udtStyleText.WaistFit & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'kimono or dolman
        If udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Dolman" Then
            ' Only the exact texts Kimono or Dolman add this row. Any other UStyle, including an
            ' empty one, skips it and goes straight to the hemline sweep.
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Kimono/Dolman Style:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & udtStyleText.KimonoStyle & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        'hemline sweep
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Hemline Sweep:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Hemline sweep is unconditional and sits after the optional Kimono/Dolman row, so that
        ' row, when present, appears between waist fit and sweep.
        sBodyText &= "<div class=""textData"">" & udtStyleText.HemlineSweep & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' For a jacket the yoke block depends only on the "Yoked" style text. The jumpsuit version
        ' also triggers on a nonzero UYoke code.
        If udtStyleText.UStyle = "Yoked" Then YokeStylesHTML()

        ' The dart helper is called with no condition, unlike the sleeve, collar and pocket
        ' helpers that follow. It comes after the yoke block and before sleeves.
        DartStylesHTML()

        ' A code of 0 means no sleeve. The whole sleeve sub-section is then omitted rather than
        ' shown empty.
        If udtStyle.SleeveStyle > 0 Then
            SleeveDesignSettingsHTML()
        End If
        'Collar Style
        If udtStyle.CollarStyle > 0 Then
            ' The check is greater than 0, so a negative CollarStyle code is treated the same as 0
            ' and the collar helper is skipped.
            CollarDesignSettingsHTML()
        End If

        'Pocket Styles
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
            ' Any one of the eight numbered pocket codes or LPocket above 0 is enough to run the
            ' helper once. VB's Or evaluates every operand, which costs nothing here because each
            ' one is a plain field read. With all nine at 0 or below, no pocket block is written.
            PocketDesignSettingsHTML()
        End If

        ' Style details are written before the general settings, so that order sets their order on
        ' the page.
        UpperStyleDetailsHTML()

        UpperSettingsHTML()
    End Sub

    ''' <summary>
    ''' Appends the jumpsuit rows to sBodyText: the bodice first, then a separate Pants section with
    ''' measurements converted by udtGlobal.dUnits. Unlike the jacket version, this one writes no
    ''' UpperStyleDetailsHTML block.
    ''' </summary>
    Friend Sub JumpsuitDesignSettingsHTML()
        ' The border row and Style heading match the jacket routine exactly. The two summaries
        ' therefore differ only from the garment type row onward.
        sBorderImage = "images/grdGold.png"
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div class=""textTabs"" colspan=""2"">Style</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        'Overall Garment Type
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Garment Type:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The garment type is again a fixed literal. This routine has no Select Case mapping, so
        ' it does not touch SheathLenOption.
        sBodyText &= "<div class=""textData"">" & "Jumpsuit" & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Bodice Style
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Style:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Bodice Length
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Bodice Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The text form of ULength is shown here. The numeric udtStyle.ULength code is checked
        ' separately below to decide whether the midriff row appears.
        sBodyText &= "<div class=""textData"">" & udtStyleText.ULength & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Front Neckline
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Front Neckline:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.FNeckline & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Back Neckline
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Back Neckline:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.BNeckline & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Bodice Front Closure
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Front Closure:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.UClosure & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Bodice Back Closure
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Back Closure:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.BClosure & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Upper Yoke
        If udtStyle.UYoke > 0 And udtStyleText.UStyle <> "Yoked" Then
            ' This row is shown only when a yoke code is set and the style is not already Yoked.
            ' For example, UYoke 1 with style Kimono writes this row, while UYoke 1 with style
            ' Yoked skips it, because the yoke block below covers that case.
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Yoke:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & udtStyleText.UYoke & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        'Midriff Style  
        If udtStyle.ULength = 2 Then
            ' The midriff row appears only for ULength code 2. Any other code, including 0, omits
            ' it.
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Midriff Style:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & udtStyleText.MidriffStyle & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        'kimono or dolman
        If udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Dolman" Then
            ' Same exact-text test as in the jacket routine. Any UStyle other than Kimono or
            ' Dolman writes no Kimono/Dolman row.
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Kimono/Dolman Style:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & udtStyleText.KimonoStyle & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        ' Either condition pulls in the yoke block, so a yoke code set on any bodice style still
        ' lists its details.
        If udtStyleText.UStyle = "Yoked" Or udtStyle.UYoke > 0 Then YokeStylesHTML()

        ' Dart, sleeve, collar and pocket helpers run in the same order and under the same
        ' conditions as for a jacket. Only the yoke condition above differs.
        DartStylesHTML()

        If udtStyle.SleeveStyle > 0 Then
            SleeveDesignSettingsHTML()
        End If
        'Collar Style
        If udtStyle.CollarStyle > 0 Then
            CollarDesignSettingsHTML()
        End If

        'Pocket Styles
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
            ' Pocket gating is the same nine-field test as for a jacket, so one nonzero pocket
            ' code is enough.
            PocketDesignSettingsHTML()
        End If

        'Pant Section
        sBorderImage = "images/grdGold.png"
        ' A second border and heading begin the Pants section. Every row after this point is
        ' listed under Pants, including the closing general settings.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div><img src=""" & sBorderImage & """ class=""center"" alt="""" /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div class=""textTabs"" colspan=""2"">Pants</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        'Pant Style
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Pant Style:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Pant style and crotch cut are always written from their text fields, with no code check.
        sBodyText &= "<div class=""textData"">" & udtStyleText.LStyle & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Crotch Cut
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Crotch Cut:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.CrotchCut & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Gusset if applicable
        If udtStyle.PantGusset = True Then
            ' PantGusset is a Boolean flag. When it is False the row is left out entirely rather
            ' than showing No.
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Crotch Gusset:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        'Legs Style
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Leg Style:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' This row shows the leg style as text. The numeric PantLegStyle code later picks between
        ' the hem circumference row and the hemline flare row.
        sBodyText &= "<div class=""textData"">" & udtStyleText.PantLegStyle & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Pants Length
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Pant Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.PantLenOption & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        ' Spacer row with one non-breaking-space cell and no colspan. It only adds vertical gap
        ' between groups of rows.
        sBodyText &= "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Front Pant Darts
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Front Waist Darts:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Dart counts are written as they are, with no unit conversion or rounding.
        sBodyText &= "<div class=""textData"">" & udtStyle.NumFWaistDarts & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Back Pant Darts
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Back Waist Darts:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Like the front count, the back dart count is read from udtStyle, not udtSetting, and is
        ' written as a raw number.
        sBodyText &= "<div class=""textData"">" & udtStyle.NumBWaistDarts & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'pants crotch shape section
        If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 Then
            ' Any nonzero crotch height or width, positive or negative, runs the crotch shape
            ' helper. With all four at exactly 0 the helper is skipped and the hemline row follows
            ' directly.
            GetCrotchShapeHTML()
        End If

        'pants hemline section
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Hemline:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The hemline text is always shown. The same text is compared to Godets below, while the
        ' numeric PantsHemline code decides the settings helper at the end.
        sBodyText &= "<div class=""textData"">" & udtStyleText.PantsHemline & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Godet style
        If udtStyleText.PantsHemline = "Godets" Then
            ' The godet row requires the PantsHemline text to equal Godets exactly. Any other
            ' hemline text, including an empty one, leaves it out.
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Godet Style:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & udtStyleText.GodetStyle & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine


        'Front crotch extension
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Front Crotch Extension:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Stored measurements are multiplied by udtGlobal.dUnits and rounded to
        ' udtGlobal.RoundUnits decimals. For example, 3 with a factor of 2.54 and 1 decimal shows
        ' 7.6. Math.Round rounds a midpoint to even by default, so 0.25 at 1 decimal shows 0.2. It
        ' throws ArgumentOutOfRangeException if RoundUnits is below 0 or above 15.
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Back crotch extension
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Back Crotch Extension:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The back extension uses the same scale and round rule as the front, so both show the
        ' same number of decimals.
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Hip shape
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Hip Shape:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Hip shape goes through the same dUnits conversion as a length.
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Hip depth
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Hip Depth:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Hip depth uses the same dUnits scale and RoundUnits rounding as hip shape above it.
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Inseam Length
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Inseam Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The inseam uses CInt, so it always shows whole units and ignores RoundUnits. For
        ' example, 12 with a factor of 2.54 gives 30.48, which shows 30. CInt rounds an exact .5
        ' to even (30.5 gives 30, 31.5 gives 32). It throws OverflowException past the Int32
        ' range.
        sBodyText &= "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Hem circumference
        If udtStyle.PantLegStyle = 1 Or udtStyle.PantLegStyle = 2 Or udtStyle.PantLegStyle = 5 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Hem Circumference:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            ' Hem circumference is listed only for leg style codes 1, 2 and 5. Code 3 gets the
            ' flare row below instead, and every other code gets neither row.
            sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.PantHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        'Knee Width
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Knee Width:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The label says width, but the value comes from KneeCir, converted and rounded like the
        ' other lengths.
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.KneeCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Knee Depth
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Knee Depth:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Knee depth is always shown and uses the same conversion and rounding as the other
        ' rounded lengths.
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Hemline Flare for Flared style pants
        If udtStyle.PantLegStyle = 3 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Hemline Flare:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            ' Flare uses CInt like the inseam, so it shows whole units whatever RoundUnits is set
            ' to. For example, 1.2 with a factor of 2.54 gives 3.048, which shows 3. A result
            ' outside the Int32 range throws OverflowException.
            sBodyText &= "<div class=""textData"">" & CInt(udtSetting.PantFlare * udtGlobal.dUnits) & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Pants Hemline Settings
        If udtStyle.PantsHemline > 0 Then
            ' Runs only when the numeric hemline code is above 0. For code 0 the helper is
            ' skipped, even though the Hemline text row above is always written.
            PantsHemlineSettingsHTML()
        End If

        ' The jumpsuit closes with the general upper settings, placed after the whole Pants
        ' section.
        UpperSettingsHTML()
    End Sub

End Module
