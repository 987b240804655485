' Appends the HTML table rows for three sections of a design-settings page onto the shared string
' sBodyText: a headed block of optional body measurements, a block of neckline shape adjustments
' and a block of armhole shape adjustments. Nothing here opens or closes the table or clears
' sBodyText, so a caller must start the table first, and each sub's output lands after whatever
' was written before it, in call order. Measurement values come from
' modStructures.udtOptionalChart and are scaled and rounded with settings in
' modStructures.udtGlobal. Shape adjustments come from modStructures.udtSetting and are printed as
' unscaled click counts. Any field equal to zero produces no row.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Writes the Optional Data section in this order: a two-column header row framed by border
    ''' images, a spacer, up to nine fixed measurement rows, another spacer, up to ten user-labelled
    ''' measurement rows and a closing spacer. Each measurement row has a label cell and a value
    ''' cell, and a row appears only when its field is nonzero. A chart with every field at zero
    ''' therefore yields just the header row and three spacer rows.
    ''' </summary>
    Friend Sub PrintOptionalMeasurements()

        ' sBorderImage is not a local, so this assignment stays in effect for any later code that
        ' reads it; both divider images in the header below use it.
        sBorderImage = "images/grdGreen.png"

        sBodyText += "<tr>" & vbNewLine

        ' The header cell spans both columns, so the image, title and second image sit across the
        ' label and value columns of the rows that follow.
        sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText += "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + " class=" + Chr(34) + "center" + Chr(34) + " alt=" + Chr(34) + Chr(34) + " /></div>" & vbNewLine

        sBodyText += "<div class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Optional Data</div>" & vbNewLine
        sBodyText += "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + " class=" + Chr(34) + "center" + Chr(34) + " alt=" + Chr(34) + Chr(34) + " /></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Single-cell blank row holding only a non-breaking space, used as vertical spacing
        ' between the header and the measurements.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        'Standard Measurement
        If modStructures.udtOptionalChart.ShortLength <> 0 Then
            ' A zero value is treated as not entered, so the whole row is left out rather than
            ' printed as 0. The test is inequality, not greater-than, so negative values still
            ' print.
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;Center Back/Top Length:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' The stored value is multiplied by the global unit factor dUnits and rounded to
            ' RoundUnits decimal places before being written. For example, with dUnits = 2.54 and
            ' RoundUnits = 1, a stored 24 becomes 60.96 and is written as 61. Math.Round with no
            ' MidpointRounding argument rounds exact halves to even. Every measurement row in this
            ' sub uses the same conversion.
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.ShortLength * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        ' Each block that follows repeats one pattern for one field: skip it on zero, otherwise
        ' write one label/value row with the same unit conversion. To add a fixed measurement,
        ' copy one block and change both the label text and the field name.
        If modStructures.udtOptionalChart.KneeLength <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;Center Back/Knee Length:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.KneeLength * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        If modStructures.udtOptionalChart.FloorLength <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;Center Back/Floor Length:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.FloorLength * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine

            sBodyText += "</tr>" & vbNewLine
        End If

        ' The inseam, knee depth and sideseam rows follow. Each field is tested on its own, so any
        ' subset of them can appear, always in this fixed order.
        If modStructures.udtOptionalChart.InseamLength <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;Pant Inseam Length:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.InseamLength * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine

            sBodyText += "</tr>" & vbNewLine
        End If

        If modStructures.udtOptionalChart.KneeDepth <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;Knee Depth:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.KneeDepth * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        If modStructures.udtOptionalChart.SideseamFloor <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;Sideseam to Floor:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.SideseamFloor * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine

            sBodyText += "</tr>" & vbNewLine
        End If

        If modStructures.udtOptionalChart.UnderBust <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;Underbust Circumference:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.UnderBust * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine

        End If

        ' The label reads Low Waist Circumference, but the value printed is the HighHipCir field.
        ' Keep the two paired as they are when editing either one.
        If modStructures.udtOptionalChart.HighHipCir <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;Low Waist Circumference:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.HighHipCir * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' The two arm lengths come last among the fixed rows. Their order on the page is set by
        ' this sequence, not by the data.
        If modStructures.udtOptionalChart.ElbowLength <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;Underarm to Elbow:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.ElbowLength * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        If modStructures.udtOptionalChart.WristLength <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;Underarm to Wrist:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.WristLength * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Spacer between the fixed measurements and the user-labelled ones. It is written even
        ' when no rows were printed on either side.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ''Special Meassurements
        If modStructures.udtOptionalChart.Meas1 <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' For the ten special measurements, the label is not fixed text: it is the matching
            ' MeasTextN string, written verbatim after a non-breaking space and followed by a
            ' colon. Only the numeric MeasN field decides whether the row appears, so a label
            ' whose value is zero is dropped.
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;" & modStructures.udtOptionalChart.MeasText1 & ": </div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' Same conversion as the fixed rows: MeasN is multiplied by dUnits and rounded to
            ' RoundUnits places.
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.Meas1 * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        ' Meas2 through Meas10 follow the identical pattern, and each pairs MeasN with the
        ' MeasTextN of the same index. If the indices are mismatched, one measurement shows under
        ' another's label.
        If modStructures.udtOptionalChart.Meas2 <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;" & modStructures.udtOptionalChart.MeasText2 & ": </div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.Meas2 * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        If modStructures.udtOptionalChart.Meas3 <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;" & modStructures.udtOptionalChart.MeasText3 & ": </div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.Meas3 * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        If modStructures.udtOptionalChart.Meas4 <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;" & modStructures.udtOptionalChart.MeasText4 & ": </div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.Meas4 * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        If modStructures.udtOptionalChart.Meas5 <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;" & modStructures.udtOptionalChart.MeasText5 & ": </div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.Meas5 * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        If modStructures.udtOptionalChart.Meas6 <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;" & modStructures.udtOptionalChart.MeasText6 & ": </div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.Meas6 * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        If modStructures.udtOptionalChart.Meas7 <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;" & modStructures.udtOptionalChart.MeasText7 & ": </div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.Meas7 * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        If modStructures.udtOptionalChart.Meas8 <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;" & modStructures.udtOptionalChart.MeasText8 & ": </div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.Meas8 * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        If modStructures.udtOptionalChart.Meas9 <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;" & modStructures.udtOptionalChart.MeasText9 & ": </div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.Meas9 * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        If modStructures.udtOptionalChart.Meas10 <> 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;" & modStructures.udtOptionalChart.MeasText10 & ": </div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((modStructures.udtOptionalChart.Meas10 * modStructures.udtGlobal.dUnits), modStructures.udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If


        ' Closing spacer. Unlike the earlier spacers, its non-breaking space is wrapped in a div,
        ' but it still renders as one blank row.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div>" & "&nbsp;" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

    End Sub
    ''' <summary>
    ''' Writes neckline adjustments for the front and back pieces, each as a height and a width
    ''' offset taken from udtSetting. The sign of each nonzero value picks the direction word in the
    ''' label. The value itself is printed unchanged, followed by " clicks", with no unit scaling or
    ''' rounding. A spacer row comes before and after the block and is written even when all four
    ''' values are zero.
    ''' </summary>
    Friend Sub GetNeckShapeHTML()

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' The outer test skips the field when it is zero, so the inner test only has to separate
        ' positive from negative.
        If modStructures.udtSetting.FNeckHeight <> 0 Then
            If modStructures.udtSetting.FNeckHeight > 0 Then
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Neckline Shape Up:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                ' The raw value is written with no unit conversion. For example, FNeckHeight = 2
                ' gives "Front Neckline Shape Up:" and "2 clicks".
                sBodyText += "<div>" & modStructures.udtSetting.FNeckHeight & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            Else
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Neckline Shape Down:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                ' A negative value keeps its minus sign in the output: FNeckHeight = -3 is shown
                ' under the Down label as "-3 clicks".
                sBodyText += "<div>" & modStructures.udtSetting.FNeckHeight & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            End If
        End If
        If modStructures.udtSetting.FNeckWidth <> 0 Then
            ' For the front width, a positive value is labelled Left and a negative one Right.
            If modStructures.udtSetting.FNeckWidth > 0 Then
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Neckline Shape Left:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div>" & modStructures.udtSetting.FNeckWidth & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            Else
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Neckline Shape Right:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div>" & modStructures.udtSetting.FNeckWidth & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            End If
        End If
        ' Back height uses the same mapping as the front height: positive is Up, negative is Down.
        If modStructures.udtSetting.BNeckHeight <> 0 Then
            If modStructures.udtSetting.BNeckHeight > 0 Then
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Neckline Shape Up:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div>" & modStructures.udtSetting.BNeckHeight & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            Else
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Neckline Shape Down:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div>" & modStructures.udtSetting.BNeckHeight & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            End If
        End If
        ' The back width uses the opposite mapping to the front: a positive BNeckWidth is labelled
        ' Right and a negative one Left. The same sign on front and back therefore produces
        ' opposite direction words.
        If modStructures.udtSetting.BNeckWidth <> 0 Then
            If modStructures.udtSetting.BNeckWidth > 0 Then
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Neckline Shape Right:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div>" & modStructures.udtSetting.BNeckWidth & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            Else
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Neckline Shape Left:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div>" & modStructures.udtSetting.BNeckWidth & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            End If
        End If

        ' Trailing spacer that closes the neckline block.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

    End Sub
    ''' <summary>
    ''' Writes armhole adjustments with the same structure as GetNeckShapeHTML. It writes a spacer,
    ''' then a level and a width value for front and back from udtSetting, then a closing spacer.
    ''' Each value is skipped when zero; otherwise it is labelled by its sign and printed as a raw
    ''' click count. For the level fields, positive maps to Up and negative to Down.
    ''' </summary>
    Friend Sub GetArmShapeHTML()


        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' FChestLevel = 4 gives "Front Armhole Shape Up:" with "4 clicks"; FChestLevel = -1 gives
        ' the Down label with "-1 clicks".
        If modStructures.udtSetting.FChestLevel <> 0 Then
            If modStructures.udtSetting.FChestLevel > 0 Then
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Armhole Shape Up:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div>" & modStructures.udtSetting.FChestLevel & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            Else
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Armhole Shape Down:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div>" & modStructures.udtSetting.FChestLevel & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            End If
        End If

        ' As with the front neckline width, a positive front armhole width is labelled Left and a
        ' negative one Right.
        If modStructures.udtSetting.FChestWidth <> 0 Then
            If modStructures.udtSetting.FChestWidth > 0 Then
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Armhole Shape Left:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div>" & modStructures.udtSetting.FChestWidth & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            Else
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Front Armhole Shape Right:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div>" & modStructures.udtSetting.FChestWidth & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            End If
        End If
        ' Back level follows the same Up/Down mapping as the front level.
        If modStructures.udtSetting.BChestLevel <> 0 Then
            If modStructures.udtSetting.BChestLevel > 0 Then
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Armhole Shape Up:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div>" & modStructures.udtSetting.BChestLevel & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            Else
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Armhole Shape Down:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div>" & modStructures.udtSetting.BChestLevel & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            End If
        End If

        ' The back width is mirrored against the front: a positive BChestWidth is labelled Right
        ' and a negative one Left, matching the back neckline width mapping.
        If modStructures.udtSetting.BChestWidth <> 0 Then
            If modStructures.udtSetting.BChestWidth > 0 Then
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Armhole Shape Right:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div>" & modStructures.udtSetting.BChestWidth & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            Else
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Armhole Shape Left:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div>" & modStructures.udtSetting.BChestWidth & " clicks</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
            End If
        End If

        ' Trailing spacer that closes the armhole block. Each sub here starts and ends with a
        ' spacer, so calling them one after another leaves two blank rows between sections.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

    End Sub
End Module
