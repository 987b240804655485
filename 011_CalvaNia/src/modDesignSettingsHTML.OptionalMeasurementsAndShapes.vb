' Builds HTML table rows for a design-settings page by appending markup to the shared string
' sBodyText. One routine writes the optional body measurements, and the other two write the front
' and back neckline and armhole shape adjustments. None of them clears sBodyText or opens or
' closes a table, so the caller must initialise the string and wrap the rows, and the rows appear
' in the order the caller runs the three routines. Measurements come from udtOptionalChart and are
' scaled with udtGlobal, while shape adjustments come from udtSetting and print unscaled as signed
' click counts. In every routine, a field equal to zero produces no row.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends a header row, then one two-cell row for each fixed optional measurement that is
    ''' nonzero, then up to ten rows for user-named measurements, with spacer rows between the
    ''' groups and at the end. Each value shown is multiplied by udtGlobal.dUnits and rounded to
    ''' udtGlobal.RoundUnits decimal places; for example, a stored 20 with a factor of 2.54 and one
    ''' decimal place prints 50.8. Calling it twice appends the whole block twice.
    ''' </summary>
    Friend Sub PrintOptionalMeasurements()

        ' sBorderImage is declared outside this routine, so the assignment persists after the call
        ' and any later code that reads it sees the green image path.
        sBorderImage = "images/grdGreen.png"

        ' The header row spans both columns, so the divider images and the Optional Data title sit
        ' across the label and value columns; the same image is drawn above and below the title.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
        sBodyText += "<div>" & "<img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " />" & "</div>" & vbCrLf
        ' The classes textHeader, textLabel and textData used throughout are resolved by the
        ' page's stylesheet, so renaming one here means renaming it there too.
        sBodyText += "<div class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">" & "Optional Data" & "</div>" & vbCrLf
        sBodyText += "<div>" & "<img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " />" & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' A row holding only a non-breaking space keeps its height in the browser, which gives a
        ' visible gap between the header and the first measurement.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf 'Empty cell 1 
        sBodyText += "</tr>" & vbCrLf

        ' The field is used directly as a condition, so any nonzero value, negative included, adds
        ' the row and zero leaves it out. The same test gates every measurement below, so a chart
        ' of all zeros yields only the header and spacer rows.
        If udtOptionalChart.ShortLength Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Center Back/Top Length:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' Math.Round with a digit count rounds halfway values to the even neighbour by
            ' default, so with RoundUnits 0 a scaled 14.5 prints 14 and 15.5 prints 16. The &
            ' operator then turns the number into text using the current culture's decimal
            ' separator.
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.ShortLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.KneeLength Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Center Back/Knee Length:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.KneeLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.FloorLength Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Center Back/Floor Length:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.FloorLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 
            sBodyText += "</tr>" & vbCrLf
        End If
        ' Rows always come out in this fixed order, and a skipped measurement leaves no gap
        ' because no placeholder row is written for it.
        If udtOptionalChart.InseamLength Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Pant Inseam Length:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.InseamLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.KneeDepth Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Knee Depth:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.KneeDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.SideseamFloor Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Sideseam to Floor:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.SideseamFloor * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 
            sBodyText += "</tr>" & vbCrLf
        End If
        ' Every block repeats the same pattern of a label cell followed by a value cell, so adding
        ' a measurement means copying a block and changing both the field and the label text.
        If udtOptionalChart.UnderBust Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Underbust Circumference:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.UnderBust * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurement 44
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.HighHipCir Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Low Waist Circumference:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.HighHipCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 46
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.ElbowLength Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Underarm to Elbow:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.ElbowLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 48
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.WristLength Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Underarm to Wrist:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.WristLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 50
            sBodyText += "</tr>" & vbCrLf
        End If

        ' This spacer separates the fixed measurements from the user-named ones. It is written
        ' even when neither group produced a row, so two or three spacer rows can end up next to
        ' each other.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf 'Empty cell 1
        sBodyText += "</tr>" & vbCrLf

        ' Meas1 to Meas10 are slots whose caption comes from the matching MeasText field instead
        ' of a fixed label. A slot whose value is zero is skipped even if its caption is filled
        ' in, and a nonzero slot is shown even if its caption is empty, leaving a label with only
        ' the colon.
        If udtOptionalChart.Meas1 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' The leading non-breaking space indents the caption to line up with the fixed labels
            ' above, and a colon and a space are appended after it.
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText1 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' Scaling and rounding match the fixed measurements, so every value in the block
            ' shares one unit factor and one precision.
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas1 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 51
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas2 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText2 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas2 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 52
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas3 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText3 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas3 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 53
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas4 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText4 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas4 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 54
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas5 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText5 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas5 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 55
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas6 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText6 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas6 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 56
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas7 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText7 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas7 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 57
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas8 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText8 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas8 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 58
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas9 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText9 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas9 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 59
            sBodyText += "</tr>" & vbCrLf
        End If
        ' The tenth slot is the last one read; the closing spacer follows it.
        If udtOptionalChart.Meas10 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText10 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas10 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 60
            sBodyText += "</tr>" & vbCrLf
        End If

        ' Unlike the earlier spacers, this closing spacer wraps its space in a div. It leaves a
        ' blank row before whatever the caller appends next.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div>" & "&nbsp;" & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

    End Sub
    ''' <summary>
    ''' Appends rows for the front and back neckline adjustments held in udtSetting, with a spacer
    ''' row before and after. Each adjustment is a signed click count: zero writes nothing, and the
    ''' sign picks the direction word in the label. The value itself is printed with its sign, a
    ''' clicks suffix and no unit scaling or rounding.
    ''' </summary>
    Friend Sub GetNeckShapeHTML()

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf 'Empty cell 1
        sBodyText += "</tr>" & vbCrLf

        ' The outer test drops a zero adjustment and the inner test splits the rest by sign. For
        ' example, FNeckHeight 3 gives "Front Neckline Shape Up:" with "3 clicks", and -2 gives
        ' "Front Neckline Shape Down:" with "-2 clicks", so a negative direction shows both in the
        ' word and in the minus sign.
        If udtSetting.FNeckHeight Then
            If udtSetting.FNeckHeight > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Neckline Shape Up:" & "</div>" & vbCrLf  'Front Neckline Shape 1
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The value is printed as it is, so the positive branch shows a plain number with
                ' no plus sign.
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FNeckHeight & " clicks" & "</div>" & vbCrLf  'Front Neckline Shape 5
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Neckline Shape Down:" & "</div>" & vbCrLf  'Front Neckline Shape 1
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FNeckHeight & " clicks" & "</div>" & vbCrLf  'Front Neckline Shape 5
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        ' For the front neckline width, a positive value is labelled Left and a negative one
        ' Right. The back width below uses the opposite pairing, so each field keeps its own sign
        ' convention.
        If udtSetting.FNeckWidth Then
            If udtSetting.FNeckWidth > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Neckline Shape Left:" & "</div>" & vbCrLf  'Front Neckline Shape 1
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FNeckWidth & " clicks" & "</div>" & vbCrLf  'Front Neckline Shape 5
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Neckline Shape Right:" & "</div>" & vbCrLf  'Front Neckline Shape 1
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FNeckWidth & " clicks" & "</div>" & vbCrLf  'Front Neckline Shape 5
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        ' Back height uses the same split as front height: positive prints Up and negative prints
        ' Down.
        If udtSetting.BNeckHeight Then
            If udtSetting.BNeckHeight > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Neckline Shape Up:" & "</div>" & vbCrLf   'Back Neckline Shape 10
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BNeckHeight & " clicks" & "</div>" & vbCrLf   'Back Neckline Shape 11
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Neckline Shape Down:" & "</div>" & vbCrLf   'Back Neckline Shape 10
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BNeckHeight & " clicks" & "</div>" & vbCrLf   'Back Neckline Shape 11
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        ' Here a positive value is labelled Right and a negative one Left, the reverse of the
        ' front width; changing one pairing leaves the other untouched.
        If udtSetting.BNeckWidth Then
            If udtSetting.BNeckWidth > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Neckline Shape Right:" & "</div>" & vbCrLf   'Back Neckline Shape 10
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BNeckWidth & " clicks" & "</div>" & vbCrLf   'Back Neckline Shape 11
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Neckline Shape Left:" & "</div>" & vbCrLf   'Back Neckline Shape 10
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BNeckWidth & " clicks" & "</div>" & vbCrLf   'Back Neckline Shape 11
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        ' Like the opening spacer, this closing spacer is written even when all four values are
        ' zero, so an empty section still adds two blank rows.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf 'Empty cell 1
        sBodyText += "</tr>" & vbCrLf

    End Sub
    ''' <summary>
    ''' Appends rows for the front and back armhole adjustments in the same form as the neckline
    ''' routine: an opening spacer, up to four signed click counts read from udtSetting, and a
    ''' closing spacer. The chest level fields map positive to Up and negative to Down. The chest
    ''' width fields, like the neck widths, map positive to Left on the front and to Right on the
    ''' back.
    ''' </summary>
    Friend Sub GetArmShapeHTML()

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf 'Empty cell 1
        sBodyText += "</tr>" & vbCrLf

        ' A zero level writes no row; otherwise the sign chooses the label. For example,
        ' FChestLevel -4 gives "Front Armhole Shape Down:" with "-4 clicks".
        If udtSetting.FChestLevel Then
            If udtSetting.FChestLevel > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Armhole Shape Up:" & "</div>" & vbCrLf     'Front Armhole Shape 3
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The clicks suffix shares one string literal with the closing div tag, but the
                ' markup produced matches the neckline rows.
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FChestLevel & " clicks</div>" & vbCrLf               'Front Armhole Shape 7
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Armhole Shape Down:" & "</div>" & vbCrLf    'Front Armhole Shape 3
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FChestLevel & " clicks</div>" & vbCrLf           'Front Armhole Shape 7
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        ' Front width: positive prints Left and negative prints Right, with the signed value shown
        ' unchanged.
        If udtSetting.FChestWidth Then
            If udtSetting.FChestWidth > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Armhole Shape Left:" & "</div>" & vbCrLf      'Front Armhole Shape 3
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FChestWidth & " clicks</div>" & vbCrLf          'Front Armhole Shape 7
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Armhole Shape Right:" & "</div>" & vbCrLf     'Front Armhole Shape 3
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FChestWidth & " clicks</div>" & vbCrLf         'Front Armhole Shape 7
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        ' Back level follows the front level: positive prints Up and negative prints Down.
        If udtSetting.BChestLevel Then
            If udtSetting.BChestLevel > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Armhole Shape Up:" & "</div>" & vbCrLf         'Back Armhole Shape 13
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BChestLevel & " clicks</div>" & vbCrLf           'Back Armhole Shape 17
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Armhole Shape Down:" & "</div>" & vbCrLf         'Back Armhole Shape 13
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BChestLevel & " clicks</div>" & vbCrLf           'Back Armhole Shape 17
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        ' Back width reverses the front width: positive prints Right and negative prints Left.
        If udtSetting.BChestWidth Then
            If udtSetting.BChestWidth > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Armhole Shape Right:" & "</div>" & vbCrLf         'Back Armhole Shape 13
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BChestWidth & " clicks</div>" & vbCrLf           'Back Armhole Shape 17
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Armhole Shape Left:" & "</div>" & vbCrLf          'Back Armhole Shape 13
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BChestWidth & " clicks</div>" & vbCrLf            'Back Armhole Shape 17
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        ' This closing spacer is written even when no armhole row was, so the next section the
        ' caller appends starts after a blank row.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf 'Empty cell 1
        sBodyText += "</tr>" & vbCrLf

    End Sub

End Module
