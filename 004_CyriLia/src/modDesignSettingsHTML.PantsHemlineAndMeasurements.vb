' Builds parts of an HTML design summary as table-row fragments, appending them to the shared
' string sBodyText and reading values from udtStyleText, udtSetting, udtMeas and udtGlobal.
' PantsHemlineSettingsHTML picks the rows by matching the hemline treatment text, and
' PantsDesignSettingsHTML calls it near its end only when the numeric udtStyle.HemlineTreatment is
' above zero. PrintSummaryMeasurementsHTML writes a framed Body Measurements heading and a fixed
' run of measurement rows. It then loads the optional chart, checks it, and wraps any optional
' rows in their own table. Neither routine clears sBodyText, so each output lands after whatever
' the caller appended before it. Nearly every number shown is the stored value times
' udtGlobal.dUnits, rounded to udtGlobal.RoundUnits decimals.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends table rows for the trouser hemline treatment named in udtStyleText.HemlineTreatment.
    ''' The caller must already have opened a table, because only &lt;tr&gt; fragments are written.
    ''' </summary>
    Friend Sub PantsHemlineSettingsHTML()

        'page break and spacer

        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' The spacer row has a single non-breaking-space cell, so it adds a blank line of row
        ' height. Every treatment, including one that matches no branch below, gets this row
        ' first.
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Each branch checks for one exact treatment name. The names differ, so at most one branch
        ' adds rows even though these are separate If blocks.
        If udtStyleText.HemlineTreatment = "Band" Then
            ' Each data row uses the same two-cell pattern: a textLabel div in the first cell and
            ' a textData div in the second. This lines the labels and values up in two columns
            ' under the caller's table.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Band Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' Every size is shown as the stored value times udtGlobal.dUnits, rounded to
            ' udtGlobal.RoundUnits decimals. For example, 5 × 2 = 10 with 1 decimal gives "10",
            ' because a whole Double prints without a decimal part. Math.Round rounds halves to
            ' even, so 0.125 at 2 decimals shows "0.12". The & operator turns the number into text
            ' using the current culture's decimal separator.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If


        If udtStyleText.HemlineTreatment = "Ruffles" Then
            ' Ruffles and Godets are the only treatments that write two rows. The first Ruffles
            ' row reuses the Flounce Width label, so it reads like the Flounce, Ribbing and
            ' Handkerchief output up to the Ruffle Gathers row.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flounce Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' Band, Ruffles, Flounce, Ribbing and Handkerchief all read the same RuffleWidth
            ' setting. Changing that field changes the row for every one of them.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Ruffle Gathers:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' RuffleGathers is scaled by dUnits just like the lengths, so it only makes sense when
            ' it is stored in the same base unit.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If
        ' Flounce, Ribbing and Handkerchief each write the identical Flounce Width row from
        ' RuffleWidth. The page can tell them apart only through the Hemline row that
        ' PantsDesignSettingsHTML writes earlier with the treatment text.
        If udtStyleText.HemlineTreatment = "Flounce" Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flounce Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If
        If udtStyleText.HemlineTreatment = "Cuffs" Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Pant Cuff Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' Cuffs is the only treatment that reads PantCuffWidth.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If
        ' Godets writes two rows, height first and then width, each from its own setting.
        If udtStyleText.HemlineTreatment = "Godets" Then
            ' Worked example for both godet rows: GodetHeight 4 with dUnits 2.54 gives 10.16. With
            ' RoundUnits 1 that shows as 10.2.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Godet Height:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            ' No spacer separates the height and width rows, so the two godet sizes stay next to
            ' each other in the table.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Godet Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf


        End If
        ' Ribbing reads the same RuffleWidth field as the flounce-style treatments. A ribbing
        ' width is therefore whatever value was saved there.
        If udtStyleText.HemlineTreatment = "Ribbing" Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flounce Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If
        ' This is the last name checked. A treatment text outside Band, Ruffles, Flounce, Cuffs,
        ' Godets, Ribbing and Handkerchief adds only the spacer row above. That can happen when
        ' the numeric treatment is above zero but the text matches none of these names.
        If udtStyleText.HemlineTreatment = "Handkerchief" Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flounce Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Appends the Body Measurements header and one label/value row per measurement. Optional
    ''' measurements follow only when they are switched on and present.
    ''' </summary>
    Friend Sub PrintSummaryMeasurementsHTML()

        ' This is a relative path, so the image resolves against wherever the generated HTML is
        ' loaded from.
        sBorderImage = "images/grdGreen.png"
        ' The header row holds a single cell spanning both columns. The border images and heading
        ' therefore stretch across the label and value columns used by the measurement rows.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        ' The same border image is placed above and below the header text to frame it.
        sBodyText = sBodyText & "<div>" & "<img src=""" & sBorderImage & """class=""center""" & "alt="""""" /></div>" & vbCrLf
        ' The heading uses the textHeader class, while the pants summary sections use textTabs.
        ' This heading can be styled apart from the Style and Settings headings.
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Body Measurements</div>" & vbCrLf
        sBodyText = sBodyText & "<div>" & "<img src=""" & sBorderImage & """class=""center""" & "alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' The measurement rows follow in a fixed order, from chest through bust radius. None of
        ' them is skipped for a zero or missing value, so a zero measurement shows as 0.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Chest Circumference:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Every measurement uses the same conversion as the hemline rows: the value times dUnits,
        ' rounded to RoundUnits decimals.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.ChestCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Center Back Length:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Worked example: a Cb of 16.25 with dUnits 1 and RoundUnits 1 gives 16.25. Math.Round
        ' rounds that midpoint to even, so it shows as 16.2.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.Cb * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Shoulder Width:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.BWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Shoulder Slope:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.BSlope * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Neck Circumference:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.NeckCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Natural Waist:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Hip Circumference:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.HipCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Crotch Length:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.CrotchLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Shoulder to Wrist:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' ShWrist is scaled by dUnits and rounded like the other lengths.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.ShWrist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Bicep Circumference:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.Bicep * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Height:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Height uses the same scaling as the girths. For example, 65 times 2.54 is 165.1, which
        ' shows as 165.1 with RoundUnits 1 or more.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.Height * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Bra Cup Size:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' BraCupSize is written as stored, without unit scaling or rounding.
        sBodyText = sBodyText & "<div class=""textData"">" & udtMeas.BraCupSize & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Bra Bust Circumference:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' The three bra rows come right after the bust-related body rows. Only the cup size row
        ' skips scaling, so a cup size stored as text or a number appears exactly as it converts
        ' to a string.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.BraBustCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Bra Bust Point:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.BraBustPt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Depth:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Point:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Mound:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.BustMound * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Curve:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.BustCurve * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Radius:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.BustRadius * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        ' This is the last fixed row. Everything after this point depends on the
        ' optional-measurement flag and on the chart check.
        sBodyText = sBodyText & "</tr>" & vbCrLf
        ' The chart is loaded before the check below, so the check and the printing both see the
        ' freshly loaded chart.
        LoadOptionalMeasurementChart()
        ' VB's And evaluates both sides, so CheckForOptionalData runs even when OptionalDataFlag
        ' is False. Both must be True for the optional block to be added.
        If udtGlobal.OptionalDataFlag And CheckForOptionalData() Then
            ' Whatever PrintOptionalMeasurements appends to sBodyText lands between this opening
            ' tag and the closing tag below. Its output is therefore grouped apart from the fixed
            ' rows.
            sBodyText = sBodyText & "<table>" & vbCrLf
            ' The optional rows are wrapped in their own table, which is opened and closed here.
            PrintOptionalMeasurements()
            ' The opening and closing tags sit inside the same If, so they are written together or
            ' not at all. When the flag or the check is False, no optional table markup is added.
            sBodyText = sBodyText & "</table>" & vbCrLf
        End If
    End Sub

End Module
