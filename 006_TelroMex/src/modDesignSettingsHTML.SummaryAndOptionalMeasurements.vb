' Builds the measurement part of an HTML report by appending table rows to the shared string
' sBodyText. PrintSummaryMeasurementsHTML writes a header, then one label/value row per body
' measurement from udtMeas, adding bust and bra rows only for the WOMAN body type. It then loads
' udtOptionalChart and, when optional data is flagged and a record exists, wraps the rows from
' PrintOptionalMeasurements in a nested table. Each numeric value is scaled by udtGlobal.dUnits
' and rounded to udtGlobal.RoundUnits decimal places before being turned into text. Neither
' routine opens the outer table, so the rows land inside whatever table the caller has already
' started in sBodyText.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends the body-measurement rows to sBodyText and never clears it, so calling it twice
    ''' duplicates the section. udtMeas and udtGlobal must already hold the current person's data
    ''' and unit settings, because every value is read from them at the moment of appending. The row
    ''' order here is the order the report shows.
    ''' </summary>
    Friend Sub PrintSummaryMeasurementsHTML()

        'Print Master Measurements
        sBodyText += "<tr>" & vbCrLf
        ' The header cell spans two columns so it sits over both the label column and the value
        ' column used by every data row below.
        sBodyText += "<td class=""textHeader"" colspan=""2"">" & vbCrLf
        ' The title is framed by two copies of the sBorderImage picture, one above and one below.
        ' Mixing &= and += makes no difference here: on a String both append the right-hand text.
        sBodyText &= "<div><img src=""" & sBorderImage & """alt=""brivomex.com"""" /></div>" & vbCrLf
        sBodyText += "<b>Body Measurements</b>"
        sBodyText &= "<div><img src=""" & sBorderImage & """alt=""brivomex.com"""" /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'insert 1 blank row
        sBodyText += "<tr>" & vbCrLf
        ' A single non-breaking space keeps the spacer row from collapsing to zero height. The
        ' cell has no colspan, so it fills only the first column.
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Chest Circumference
        sBodyText += "<tr>" & vbCrLf
        ' Each measurement row follows the same pattern: a textLabel cell holding the bold
        ' caption, indented with three non-breaking spaces, followed by a textData cell holding
        ' the value.
        sBodyText += "<td class=""textLabel"">" & vbCrLf
        sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Chest Circumference:</b></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td class=""textData"">" & vbCrLf
        ' The value is the stored figure times dUnits, rounded to RoundUnits digits; for example
        ' ChestCir 36 with dUnits 2.54 and RoundUnits 1 gives 91.44, which rounds to 91.4 and
        ' prints as "91.4". Math.Round uses round-half-to-even by default, so 2.25 at one digit
        ' becomes 2.2, not 2.3. It throws if RoundUnits is below 0 or above 15.
        sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.ChestCir * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf

        sBodyText += "</tr>" & vbCrLf

        'Center Back Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td class=""textLabel"">" & vbCrLf
        sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Center Back Length:</b></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td class=""textData"">" & vbCrLf
        ' CStr formats the rounded Double using the current culture, so the decimal separator may
        ' be a comma on some systems. Trailing zeros are dropped, so 40.0 prints as "40".
        sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.Cb * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back Shoulder Width
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td class=""textLabel"">" & vbCrLf
        sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Back Shoulder Width:</b></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td class=""textData"">" & vbCrLf
        ' The same scale and round step is used for every measurement, so a change to the unit
        ' factor or the precision in udtGlobal affects all rows at once.
        sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.BWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back Shoulder Slope
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td class=""textLabel"">" & vbCrLf
        sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Back Shoulder Slope:</b></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td class=""textData"">" & vbCrLf
        ' Slope is scaled by dUnits just like the lengths, so it prints in the same unit as the
        ' rest of the table.
        sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.BSlope * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Neck Circumference
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td class=""textLabel"">" & vbCrLf
        sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Neck Circumference:</b></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td class=""textData"">" & vbCrLf
        ' A zero or unset field still gets a row here and prints as "0"; only the optional section
        ' below skips zero values.
        sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.NeckCir * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Natural Waist
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td class=""textLabel"">" & vbCrLf
        sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Natural Waist:</b></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td class=""textData"">" & vbCrLf
        ' With dUnits 1 and RoundUnits 0 a stored 29.5 prints as "30" under half-to-even rounding,
        ' while 28.5 prints as "28".
        sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Hip Circumference
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td class=""textLabel"">" & vbCrLf
        sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Hip Circumference:</b></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td class=""textData"">" & vbCrLf
        ' The values appear in the order written here, so moving a block changes where the row
        ' appears in the report.
        sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.HipCir * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Crotch Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td class=""textLabel"">" & vbCrLf
        sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Crotch Length:</b></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td class=""textData"">" & vbCrLf
        ' Computed the same way as the rows above; no bounds are checked, so negative stored
        ' values print with a minus sign.
        sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.CrotchLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Shoulder To Wrist
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td class=""textLabel"">" & vbCrLf
        sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Shoulder to Wrist:</b></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td class=""textData"">" & vbCrLf
        ' This block closes its value cell before ending the row, as the bust blocks below also
        ' do.
        sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.ShWrist * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Bicep Circumference
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td class=""textLabel"">" & vbCrLf
        sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Bicep Circumference:</b></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td class=""textData"">" & vbCrLf
        ' The value is read directly from udtMeas.Bicep at append time, so udtMeas must be filled
        ' before this method runs.
        sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.Bicep * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Height
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td class=""textLabel"">" & vbCrLf
        sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Height:</b></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td class=""textData"">" & vbCrLf
        ' Height goes through the same dUnits scaling as the lengths, so it prints in the chosen
        ' unit too.
        sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.Height * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' The bust and bra rows are written only when udtGlobal.BodyType is WOMAN; for every other
        ' body type the section ends at Height.
        If udtGlobal.BodyType = BodyTypes.WOMAN Then
            'Bust Depth
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Bust Depth:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            ' Bust depth and bust point follow the same scale and round rule as the general
            ' measurements.
            sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            'Bust Point
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Bust Point:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            'Bra Cup Size
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Bra Cup Size:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            ' BraCupSize is concatenated without dUnits scaling or rounding, so it appears exactly
            ' as stored in udtMeas.
            sBodyText += "<div>" & udtMeas.BraCupSize & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            'insert 1 blank row
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div>" & "&nbsp;" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            'Bra Bust Circumference
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Bra Bust Circumference:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            ' The bra-based circumference uses the same unit factor as the plain measurements, so
            ' both groups share one unit in the report.
            sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.BraBustCir * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            'Bra Bust Point
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Bra Bust Point:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.BraBustPt * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            'Bust Mound
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Bust Mound:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            ' Bust mound, curve and radius rows are always written on this branch, even when their
            ' stored value is zero.
            sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.BustMound * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            'Bust Curve
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Bust Curve:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.BustCurve * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            'Bust Radius
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;Bust Radius:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            ' The last row of the WOMAN branch; nothing between here and the optional section adds
            ' a spacer row.
            sBodyText += "<div>" & CStr(System.Math.Round(udtMeas.BustRadius * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

        End If

        ' The chart is loaded before the test below on every call, so udtOptionalChart is
        ' refreshed even when the optional rows are not printed. PrintOptionalMeasurements reads
        ' only udtOptionalChart, so this load must come before it.
        LoadOptionalMeasurementChart()
        ' VB And does not short-circuit, so CheckForOptionalMeasurementRecord runs even when OptionalDataFlag
        ' is False. Use AndAlso if that call should be skipped.
        If udtGlobal.OptionalDataFlag = True And CheckForOptionalMeasurementRecord() = True Then

            ' The optional rows get their own table element, appended straight after the last body
            ' row, and this method also writes the matching closing tag.
            sBodyText += "<table>" & vbCrLf
            PrintOptionalMeasurements()
            sBodyText += "</table>" & vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Appends the optional-data section: a header, a spacer, the fixed named measurements, a
    ''' spacer, up to ten captioned extra measurements, and a final spacer. It reads
    ''' udtOptionalChart, so LoadOptionalMeasurementChart must run first. It does not write the
    ''' table element itself; PrintSummaryMeasurementsHTML wraps it. The header and the three spacer
    ''' rows are written even when every value is zero.
    ''' </summary>
    Friend Sub PrintOptionalMeasurements()

        'Print Optional Measurements
        sBodyText += "<tr>" & vbCrLf
        ' The header uses the same two-column span and the same pair of sBorderImage pictures as
        ' the body section, so both sections look alike.
        sBodyText += "<td class=""textHeader"" colspan=""2"">" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """alt=""brivomex.com"""" /></div>" & vbCrLf
        sBodyText += "<div><b>Optional Data</b></div>" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """alt=""brivomex.com"""" /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'insert 1 blank row
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf


        'Print Optional Measurements
        'Short Length
        If udtOptionalChart.ShortLength <> CDbl(0) Then
            ' In this section zero means not recorded: a row is written only when the stored value
            ' differs from 0. A true value of 0 is therefore hidden, while negative values are
            ' shown.
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            ' Optional captions are indented with four non-breaking spaces, one more than the body
            ' section's three.
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;Short Length:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            ' Uses the same dUnits scaling and RoundUnits rounding as the body rows, so optional
            ' values share the report's unit; for example 20 with dUnits 2.54 and RoundUnits 1
            ' prints as "50.8".
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.ShortLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If
        'Knee Length
        If udtOptionalChart.KneeLength <> CDbl(0) Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;Knee Length:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.KneeLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'Floor Length
        If udtOptionalChart.FloorLength <> CDbl(0) Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;Floor Length:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.FloorLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'Inseam Length
        If udtOptionalChart.InseamLength <> CDbl(0) Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            ' The caption reads Pant Inseam Length while the field is InseamLength, so the label
            ' text and the source field are kept apart.
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;Pant Inseam Length:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.InseamLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If
        'Knee Depth
        If udtOptionalChart.KneeDepth <> CDbl(0) Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;Knee Depth:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'Sideseam to Floor
        If udtOptionalChart.SideseamFloor <> CDbl(0) Then
            ' Each fixed optional row is independent, so any mix of them can appear, in the order
            ' written here.
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;Sideseam to Floor:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.SideseamFloor * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'Under Bust Circumference
        If udtOptionalChart.UnderBust <> CDbl(0) Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;Underbust Circumference:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.UnderBust * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'Low Waist Circumference
        If udtOptionalChart.HighHipCir <> CDbl(0) Then
            ' This row prints the HighHipCir field under the caption Low Waist Circumference.
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;Low Waist Circumference:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.HighHipCir * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'Elbow Length
        If udtOptionalChart.ElbowLength <> 0 Then
            ' The literal 0 compares the same way as the CDbl(0) used in the other tests, since
            ' the integer is widened for the comparison.
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;Underarm to Elbow:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.ElbowLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'Wrist Length
        If udtOptionalChart.WristLength <> 0 Then
            ' This is the last fixed optional row before the spacer that leads into the captioned
            ' extra measurements.
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;Underarm to Wrist:</b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.WristLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'insert 1 blank row
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Print Optional Measurements
        'Additional Measurement 1
        If udtOptionalChart.Meas1 <> CDbl(0) Then
            ' The caption is the text in MeasText1 followed by a colon, so each numbered slot
            ' pairs MeasN with MeasTextN. The row is skipped when Meas1 is zero, even if the
            ' caption is set; if the caption is empty, only the colon shows.
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;" & udtOptionalChart.MeasText1 & ": </b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            ' Extra measurements are scaled and rounded like every other value, so a stored 12.345
            ' with dUnits 1 and RoundUnits 2 prints as "12.35" or "12.34" depending on the
            ' Double's exact binary value.
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.Meas1 * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'Additional Measurement 2
        If udtOptionalChart.Meas2 <> CDbl(0) Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            ' Same pattern as slot 1; each slot is tested on its own, so a gap such as an empty
            ' slot 2 with a filled slot 3 just leaves that row out.
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;" & udtOptionalChart.MeasText2 & ": </b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.Meas2 * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'Additional Measurement 3
        If udtOptionalChart.Meas3 <> CDbl(0) Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            ' Slot 3 caption and value come from MeasText3 and Meas3 respectively.
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;" & udtOptionalChart.MeasText3 & ": </b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.Meas3 * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'Additional Measurement 4
        If udtOptionalChart.Meas4 <> CDbl(0) Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            ' Slot 4 uses MeasText4 and Meas4, with the same skip-on-zero rule.
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;" & udtOptionalChart.MeasText4 & ": </b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.Meas4 * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'Additional Measurement 5
        If udtOptionalChart.Meas5 <> CDbl(0) Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            ' Slot 5 uses MeasText5 and Meas5; rows appear in slot order, not in order of size or
            ' entry.
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;" & udtOptionalChart.MeasText5 & ": </b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.Meas5 * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If


        'Additional Measurement 6
        If udtOptionalChart.Meas6 <> CDbl(0) Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            ' Slot 6 uses MeasText6 and Meas6, with the same skip-on-zero rule.
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;" & udtOptionalChart.MeasText6 & ": </b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.Meas6 * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If


        'Additional Measurement 7
        If udtOptionalChart.Meas7 <> CDbl(0) Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            ' Slot 7 uses MeasText7 and Meas7.
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;" & udtOptionalChart.MeasText7 & ": </b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.Meas7 * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If


        'Additional Measurement 8
        If udtOptionalChart.Meas8 <> CDbl(0) Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            ' Slot 8 uses MeasText8 and Meas8.
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;" & udtOptionalChart.MeasText8 & ": </b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.Meas8 * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'Additional Measurement 9
        If udtOptionalChart.Meas9 <> CDbl(0) Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            ' Slot 9 uses MeasText9 and Meas9.
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;" & udtOptionalChart.MeasText9 & ": </b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.Meas9 * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'Additional Measurement 10
        If udtOptionalChart.Meas10 <> CDbl(0) Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td class=""textLabel"">" & vbCrLf
            ' Slot 10 is the last; the chart has no further slots, so adding an eleventh means a
            ' new block here and new fields in udtOptionalChart.
            sBodyText += "<div><b>&nbsp;&nbsp;&nbsp;&nbsp;" & udtOptionalChart.MeasText10 & ": </b></div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td class=""textData"">" & vbCrLf
            sBodyText += "<div>" & CStr(System.Math.Round(udtOptionalChart.Meas10 * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If


        'insert 1 blank row
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div>" & "&nbsp;" & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf


    End Sub

End Module
