' Builds the skirt part of an HTML design-settings report by appending table rows to the
' module-level string sBodyText, one Style, one Details and, in detailed mode only, one Settings
' section. Which rows appear depends on numeric codes and flags in udtStyle, and on the display
' text in udtStyleText, which is compared against fixed strings such as "Yoked" or "Gored".
' Measurements come from udtSetting, scaled by udtGlobal.dUnits and rounded to
' udtGlobal.RoundUnits decimals, or truncated to whole numbers by CInt on some rows.
' PocketDesignSettingsHTML and SeamsAndEaseHTML are called part way through and append to the same
' sBodyText, so the position of each call fixes where its rows land. Nothing here opens or closes
' the table, so the caller must wrap the output.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends the skirt rows of the report to sBodyText, so the caller must already have opened
    ''' the table these rows belong to. Every row holds two cells (label, then value) or one cell
    ''' spanning both columns. The sub reads udtStyle, udtStyleText, udtSetting and udtGlobal as
    ''' they stand and changes nothing but sBodyText, sBorderImage and udtStyleText.SkirtLenOption.
    ''' </summary>
    Friend Sub SkirtDesignSettingsHTML()

        ' Turns the numeric length choice into the text printed under Skirt Length. Only 1 to 5
        ' are mapped; any other value leaves udtStyleText.SkirtLenOption holding whatever it held
        ' before.
        Select Case udtStyle.SkirtLenOption
            ' The skirt codes are shifted against SheathDesignSettingsHTML in this same module,
            ' where 1 is Short and 2 is Mini. Here 1 is already Mini, so the same number names a
            ' different length depending on which garment sub reads it.
            Case 1
                udtStyleText.SkirtLenOption = "Mini"
            Case 2
                udtStyleText.SkirtLenOption = "Knee"
            Case 3
                udtStyleText.SkirtLenOption = "Midi"
            Case 4
                udtStyleText.SkirtLenOption = "Maxi"
            ' Floor is code 5 here but code 6 for a sheath. A stored 6 therefore matches no Case
            ' in this sub, and the row prints the leftover text.
            Case 5
                udtStyleText.SkirtLenOption = "Floor"
        End Select

        '  Draw gold double line border above Style tab data
        sBorderImage = "images/grdGold.png"
        ' Each section opens with a decorative border image in a row spanning both columns. The
        ' empty alt keeps screen readers from announcing it.
        sBodyText &= "<tr>" + vbCrLf
        ' Emits <td colspan="2">. chr(34) supplies the double quotes so the literals need no
        ' doubled quote marks. The span of 2 matches the label and value columns used by every
        ' other row.
        sBodyText &= "<td colspan=" & chr(34) & "2" & chr(34) & ">" + vbCrLf
        ' sBorderImage is set on the line just above, so this row shows the gold image even if an
        ' earlier section left a different path in the shared variable.
        sBodyText &= "<div><img src=" + chr(34) & sBorderImage & chr(34) & _
                     " class=" & chr(34) & "center" & chr(34) & " alt=" & Chr(34) & Chr(34) & _
                     " />" + "</div>" + vbCrLf
        ' Each closing td and tr has to pair with an opening one above. sBodyText is one flat
        ' string, and nothing checks the nesting, so a dropped tag would only show up in how the
        ' page renders.
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        '  Style Tab Info
        sBodyText &= "<tr>" + vbCrLf
        ' This row repeats the colspan="2" cell pattern of the border row. The title div also
        ' carries a colspan attribute, but only the td's colspan affects the table layout.
        sBodyText &= "<td colspan=" & chr(34) & "2" & chr(34) & ">" + vbCrLf
        ' The section title sits in its own full-width row above the label and value rows of that
        ' section.
        sBodyText &= "<div class=" & chr(34) & "textTabs" & chr(34) & _
                     " colspan=" & chr(34) & "2" & chr(34) & ">" & "Style" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        ' The garment type is the literal "Skirt", because this sub only builds the skirt section.
        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                     "Garment Type:" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & "Skirt" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        ' The Style row sits directly under Garment Type and above Skirt Length. All rows of the
        ' Style section keep this fixed order before the conditional rows.
        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                     "Style:" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        ' LStyle is printed here and is also the text the style checks below compare against.
        ' Changing the display wording of a style changes which rows appear.
        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                     udtStyleText.LStyle & "</div>" & vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                     "Skirt Length:" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        ' Prints the text mapped at the top of this sub, so that mapping has to run before this
        ' row.
        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                     udtStyleText.SkirtLenOption & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        ' Prints the waist text. The numeric udtStyle.LWaist, not this text, picks the Classic
        ' dart rows further down and the Yoke Depth row in Settings (waist 9). The two fields must
        ' describe the same choice or the rows will disagree with this label.
        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                     "Waistline:" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                     udtStyleText.LWaistline & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        ' The text printed here comes from udtStyleText.LClosure. The numeric udtStyle.LClosure
        ' decides the extra rows: 2 adds Skirt Wrap Shape just below and 1 adds Button Size in
        ' Settings. Any other code adds neither.
        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                     "Closure:" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                     udtStyleText.LClosure & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        ' The wrap shape row appears only for closure 2. Closure 1 gets the Button Size row in the
        ' settings block further down.
        If udtStyle.LClosure = 2 Then
            ' Placed straight after the Closure row so the wrap shape reads as a detail of that
            ' closure.
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Skirt Wrap Shape:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.SkirtWrapShape & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        ' Branches on the displayed style text, not a numeric code, so each Case must match that
        ' text exactly.
        Select Case udtStyleText.LStyle

            ' Only "A-Line" and "Classic" produce waist dart rows in this section. Any other style
            ' text falls through the Select with no dart rows, though detailed mode still prints
            ' dart lengths and positions in Settings for every style.
            Case "A-Line"
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                             "Front Waist Darts:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                ' A-Line always reports one front and one back waist dart, whatever NumFWaistDarts
                ' and NumBWaistDarts hold.
                sBodyText &= "<div>" & CStr(1) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf

                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                             "Back Waist Darts:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                ' The A-Line value divs carry no textData class, unlike the Classic branch below.
                ' The two branches can therefore be styled differently by the page's stylesheet.
                sBodyText &= "<div>" & CStr(1) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf

            Case "Classic"
                ' Classic skirts list darts by waist type, and the front and back lists differ.
                ' Waist 4 shows only front darts and waist 7 only back darts. Waists 3, 9 and 10
                ' show neither.
                Select Case udtStyle.LWaist
                    ' An LWaist outside this list, such as 0 or 12, adds no front dart row. Waist
                    ' 4 is listed here but not in the back list, so a Classic skirt with waist 4
                    ' gets exactly one dart row.
                    Case 1, 2, 4, 5, 6, 8, 11
                        sBodyText &= "<tr>" + vbCrLf
                        sBodyText &= "<td>" + vbCrLf
                        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                                     "Front Waist Darts:" & "</div>" + vbCrLf
                        sBodyText &= "</td>" + vbCrLf
                        sBodyText &= "<td>" + vbCrLf
                        ' The stored count is printed as is, with no unit scaling. A
                        ' NumFWaistDarts of 2 shows "2", and 0 shows "0" when the waist code is
                        ' listed.
                        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                                     CStr(udtStyle.NumFWaistDarts) & "</div>" + vbCrLf
                        sBodyText &= "</td>" + vbCrLf
                        sBodyText &= "</tr>" + vbCrLf
                End Select
                ' A second Select is used instead of combining the two, because a waist code can
                ' belong to one list and not the other. Running front before back keeps the front
                ' row above the back row on the page.
                Select Case udtStyle.LWaist
                    Case 1, 2, 5, 6, 7, 8, 11
                        sBodyText &= "<tr>" + vbCrLf
                        sBodyText &= "<td>" + vbCrLf
                        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                                     "Back Waist Darts:" & "</div>" + vbCrLf
                        sBodyText &= "</td>" + vbCrLf
                        sBodyText &= "<td>" + vbCrLf
                        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                                     CStr(udtStyle.NumBWaistDarts) & "</div>" + vbCrLf
                        sBodyText &= "</td>" + vbCrLf
                        sBodyText &= "</tr>" + vbCrLf
                End Select
        End Select

        ' Yoked skirts list the yoke style and the yoke depth. The depth is FYokeDepth times
        ' dUnits, rounded to RoundUnits decimals.
        If udtStyleText.LStyle = "Yoked" Then
            ' LYoke is printed here and is tested again below, for "Gored" in the gores rows and
            ' for "Gathered" in the Settings gathers. Its wording therefore also controls those
            ' rows.
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Yoke Style:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                        udtStyleText.LYoke & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf


            ' The same FYokeDepth value can be printed a second time in Settings when LWaist is 9
            ' and detailed mode is on. That row uses the same scale and rounding, so both show the
            ' same number.
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Yoke Depth:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            ' Math.Round rounds a midpoint to the even digit. With dUnits 2.5 and RoundUnits 1, a
            ' depth of 1.5 gives 3.75, printed as 3.8.
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                        CStr(Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        ' Flounced skirts also get a Number of Tiers row further down.
        If udtStyleText.LStyle = "Flounced" Then
            ' Only the flounce style text is printed here. The tier count for a flounced skirt
            ' comes later, after Hemline Sweep, from the shared Number of Tiers block.
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Flounce Style:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                        udtStyleText.SkirtFlounce & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  Belt Loops
        If udtStyle.BeltLoops = True Then
            ' A False flag adds no row at all, so the report never shows "No" for belt loops. Each
            ' Yes/No flag in the Details section follows the same rule.
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Belt Loops:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         "Yes" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        ' Hemline Sweep is printed for every skirt. Its numeric counterpart,
        ' udtStyle.HemlineSweep, adds Hemline Flare and Flare Depth in Settings only when it
        ' equals 2.
        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                     "Hemline Sweep:" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                     udtStyleText.HemlineSweep & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        '  Number of Tiers
        If udtStyleText.LStyle = "Tiered" Or udtStyleText.LStyle = "Flounced" Or udtStyleText.LStyle = "Chevron" Then
            ' Three style texts share this single row, and NumTiers is a text field that is
            ' concatenated without conversion. Because the tests use Or, a style matching any one
            ' of the three gets exactly one row.
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Number of Tiers:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.NumTiers & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  Number of Gores
        If udtStyleText.LStyle = "Gored" Then
            ' LStyle cannot be both "Gored" and "Yoked", so this row and the yoked Gored row below
            ' never appear together. At most one Number of Gores row is written.
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Number of Gores:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.NumGores & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If
        ' A yoked skirt whose yoke text is "Gored" reports gores from the same NumGores value as a
        ' Gored skirt.
        If udtStyleText.LStyle = "Yoked" Then
            ' Both the outer and the inner test must match. A yoked skirt with any other yoke text
            ' gets no gores row, even when NumGores holds a value.
            If udtStyleText.LYoke = "Gored" Then
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                             "Number of Gores:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                             udtStyleText.NumGores & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If
        End If

        '  Inset Panel
        If udtStyleText.LStyle = "Inset Panel" Then
            ' The label reads Inset Panel, but the value comes from udtStyleText.InsetPleats. Only
            ' the exact style text "Inset Panel" shows it.
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Inset Panel:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.InsetPleats & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  Pockets
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 _
            Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 _
            Or udtStyle.LPocket > 0 Then

            ' This call comes before the Details border, so the pocket rows land inside the Style
            ' section.
            Call PocketDesignSettingsHTML()
        End If

        '  Draw gold double line border above Details
        sBorderImage = "images/grdGold.png"
        ' This border must follow every Style row, pockets included, since it visually closes that
        ' section.
        sBodyText &= "<tr>" + vbCrLf
        ' After this border and the Details title, every following row belongs to Details until
        ' the detailed-mode Settings border.
        sBodyText &= "<td colspan=" & chr(34) & "2" & chr(34) & ">" + vbCrLf
        sBodyText &= "<div><img src=" + chr(34) & sBorderImage & chr(34) & _
                     " class=" & chr(34) & "center" & chr(34) & " alt=" & Chr(34) & Chr(34) & _
                     " />" + "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        '  Details Tab Title Line
        sBodyText &= "<tr>" + vbCrLf
        ' The Details title row uses the same full-width textTabs layout as the Style title, so
        ' both sections look alike.
        sBodyText &= "<td colspan=" & chr(34) & "2" & chr(34) & ">" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textTabs" & chr(34) & _
                     " colspan=" & chr(34) & "2" & chr(34) & ">" & "Details" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        '  Hemline treatment data
        sBodyText &= "<tr>" + vbCrLf
        ' Hemline Shape is printed for every skirt, even when no hemline treatment is set. The
        ' treatment-specific sub-rows are only added later, in detailed mode.
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                     "Hemline Shape:" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                     udtStyleText.HemShape & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        '  GODET STYLE
        If udtStyle.HemlineTreatment = 6 Then
            ' HemlineTreatment 6 gates this row and also the Godet Height and Width rows in the
            ' detailed block. Both depend on the same code, so they appear together or not at all
            ' in detailed mode.
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Godet Style:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf

            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.GodetStyle & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  CENTER FRONT BOX PLEAT
        If udtStyle.CFBoxPleat = True Then
            ' Each of the three box pleat flags gets its own Yes row here. In Settings they all
            ' share a single Pleat Width row, which appears if any one of them is set.
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Center Front Box Pleat:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         "Yes" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  SIDE SEAM BOX PLEAT
        If udtStyle.SsBoxPleat = True Then
            ' This row is driven by SsBoxPleat, but the label reads Side Box Pleat.
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Side Box Pleat:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         "Yes" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  CENTER BACK BOX PLEAT
        If udtStyle.CbBoxPleat = True Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Center Back Box Pleat:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         "Yes" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  FRONT KICK PLEAT
        If udtStyle.FKickPleat = True Then
            ' The front and back kick pleats each get a Yes row. Settings then prints one Kick
            ' Pleat Height, which holds for both.
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Front Kick Pleat:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         "Yes" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  BACK KICK PLEAT
        If udtStyle.BKickPleat = True Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Back Kick Pleat:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                            "Yes" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  TRAIN STYLE
        If udtStyle.TrainStyle > 0 Then
            ' A TrainStyle above zero adds three rows: style, waist and hem, all taken from text
            ' fields. Zero or a negative value leaves all three out. The same test adds Train
            ' Length in detailed mode.
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Train Style:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.TrainStyle & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Train Waist:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.TrainWaist & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Train Hem:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.TrainHemline & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        ' Interface style 1 is the detailed mode. This first block still belongs to the Details
        ' section. The second block with the same test opens Settings, so the two must stay in
        ' this order.
        If udtGlobal.InterfaceStyle = 1 Then
            '  HEMLINE TREATMENT DATA
            Select Case udtStyle.HemlineTreatment
                ' Code 1 shows both width and gathers. Each is scaled and rounded. For example,
                ' RuffleWidth 4 with dUnits 2.54 and RoundUnits 1 gives 10.16, shown as 10.2.
                ' Math.Round throws when RoundUnits is below 0 or above 15, so that setting has to
                ' stay in range for every measured row here.
                Case 1
                    sBodyText &= "<tr>" + vbCrLf
                    ' These sub-rows put the textLabel and textData classes on the td and bold the
                    ' label inside the div. The other rows put the class on the div instead.
                    sBodyText &= "<td class=" & chr(34) & "textLabel" & chr(34) & ">" + vbCrLf
                    ' The leading non-breaking spaces indent these rows under Hemline Shape as
                    ' sub-items.
                    sBodyText &= "<div><b>&nbsp;&nbsp;&nbsp;Hemline Width:</b></div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textData" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div>" & _
                                 CStr(Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "</tr>" + vbCrLf

                    sBodyText &= "<tr>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textLabel" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div><b>&nbsp;&nbsp;&nbsp;Hemline Gathers:</b></div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textData" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div>" & _
                                 CStr(Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "</tr>" + vbCrLf
                ' These codes show width only, with no gathers row. Code 3, and any code not
                ' listed in this Select, adds no sub-row.
                Case 2, 4, 5, 7, 8
                    sBodyText &= "<tr>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textLabel" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div><b>&nbsp;&nbsp;&nbsp;Hemline Width:</b></div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textData" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div>" & _
                                 CStr(Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "</tr>" + vbCrLf
                ' The godet sub-rows scale GodetHeight and GodetWidth in the same way as the
                ' ruffle rows, with the same rounding.
                Case 6
                    '  Godet Height
                    sBodyText &= "<tr>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textLabel" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div><b>&nbsp;&nbsp;&nbsp;Godet Height:</b></div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textData" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div>" & _
                                 CStr(Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "</tr>" + vbCrLf

                    '  Godet Width
                    sBodyText &= "<tr>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textLabel" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div><b>&nbsp;&nbsp;&nbsp;Godet Width:</b></div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textData" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div>" & _
                                 CStr(Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "</tr>" + vbCrLf
            End Select

            '  Print Train Length
            If udtStyle.TrainStyle > 0 Then
                ' Train Length uses CInt instead of Math.Round, so it always prints a whole
                ' number. CInt rounds a half to the even integer: 12.5 gives 12 and 13.5 gives 14.
                ' TrainLength 10 with dUnits 2.54 gives 25.4, printed as 25. A product outside the
                ' Integer range throws an OverflowException.
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                             "Train Length:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                             CStr(CInt(udtSetting.TrainLength * udtGlobal.dUnits)) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If
        End If

        ' Everything from here to the end of the sub is skipped when InterfaceStyle is not 1. The
        ' report then ends after the Details rows.
        If udtGlobal.InterfaceStyle = 1 Then

            '  Draw gold double line border above Settings
            sBorderImage = "images/grdGold.png"
            ' The Settings border is written only in detailed mode, so the simple report never
            ' shows an empty Settings heading.
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td colspan=" & chr(34) & "2" & chr(34) & ">" + vbCrLf
            sBodyText &= "<div><img src=" + chr(34) & sBorderImage & chr(34) & _
                         " class=" & chr(34) & "center" & chr(34) & " alt=" & Chr(34) & Chr(34) & _
                         " />" + "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Settings Tab title lines
            sBodyText &= "<tr>" + vbCrLf
            ' The Settings title must come before the SeamsAndEaseHTML call below, because those
            ' rows are appended directly after it.
            sBodyText &= "<td colspan=" & chr(34) & "2" & chr(34) & ">" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textTabs" & chr(34) & _
                         " colspan=" & chr(34) & "2" & chr(34) & ">" & "Settings" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            ' Seam and ease rows come first in Settings, straight after the title. The
            ' giGarmentType value is passed on unchanged.
            Call SeamsAndEaseHTML(giGarmentType)

            '  Yoke Depth
            If udtStyle.LWaist = 9 Then
                ' This row keys on the numeric waist code 9, not on the "Yoked" style text. A
                ' skirt of any style with waist 9 gets a Yoke Depth row here.
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Yoke Depth:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  Print Front Dart Length
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Front Dart Length:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Back Dart Length
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Back Dart Length:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Front Dart Position
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Front Dart Position:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Back Dart Position
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Back Dart Position:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Blank Line
            sBodyText &= "<tr>" + vbCrLf
            ' A one-cell row holding a non-breaking space separates the groups of settings. An
            ' empty cell would collapse and show no gap.
            sBodyText &= "<td>"
            sBodyText &= "&nbsp;"
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Finished Length
            Dim dFinLength As Double = udtSetting.FinLength
            ' The ruffle width is added when a treatment code is set and the treatment text is not
            ' "Godets". For example, FinLength 24, RuffleWidth 3 and treatment 2 give 27, while a
            ' godet hem stays at 24. This test uses text, but the godet rows use code 6, so the
            ' two fields must agree. And evaluates both sides.
            If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                dFinLength = udtSetting.FinLength + udtSetting.RuffleWidth
            End If
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & _
                         ">" + "Finished Length:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            ' The row prints dFinLength, the adjusted value, not udtSetting.FinLength. Any added
            ' ruffle width therefore shows up in this row.
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(dFinLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  HEMLINE FLARE   (NO FLARE OPTION)
            If udtStyle.HemlineSweep = 2 Then
                ' Only a sweep code of 2 adds the two flare rows. Both are cut to whole numbers by
                ' CInt, not rounded to RoundUnits decimals.
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Hemline Flare:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                ' The + joins two strings here, because ToString turns the CInt result into a
                ' String before it is concatenated.
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf

                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Flare Depth:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                ' Flare Depth uses CStr(CInt()), while Hemline Flare uses ToString. Both give the
                ' same whole-number text for the same value.
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(CInt(udtSetting.FlareDepth * udtGlobal.dUnits)) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  Print Waistline Width
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Waistline Width:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Gathers
            If udtStyleText.LStyle = "Gathered" Then
                ' A Gathered skirt and a yoked skirt with Gathered yoke text both read
                ' SkirtGathers. LStyle can hold only one of these texts, so at most one Skirt
                ' Gathers row appears.
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Skirt Gathers:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(Math.Round(udtSetting.SkirtGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  Print Gathers for Flat Waist Yoke
            If udtStyleText.LStyle = "Yoked" Then
                If udtStyleText.LYoke = "Gathered" Then
                    sBodyText &= "<tr>" + vbCrLf
                    sBodyText &= "<td>" + vbCrLf
                    sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                                 "Skirt Gathers:" & "</div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "<td>" + vbCrLf
                    sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                                 CStr(Math.Round(udtSetting.SkirtGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "</tr>" + vbCrLf
                End If
            End If

            '  Print Pleat Width for single-pleated skirt
            If udtStyleText.LStyle = "Pleated" Then
                ' This row truncates with CInt, but the Knife Pleats row below uses Math.Round.
                ' With PleatWidth 1.25, dUnits 1 and RoundUnits 2, Pleated shows 1 and Knife
                ' Pleats shows 1.25.
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Pleat Width:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(CInt(udtSetting.PleatWidth * udtGlobal.dUnits)) + "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  Print Number and Width of Pleats for Knife Pleated skirt
            If udtStyleText.LStyle = "Knife Pleats" Then
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Number of Pleats:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                ' NumPleats is a count, so it is converted with CInt and not scaled by dUnits.
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(CInt(udtStyle.NumPleats)) + "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf

                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Pleat Width:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  PLEAT  WIDTH BOX PLEATS
            If udtStyle.CFBoxPleat = True Or udtStyle.CbBoxPleat = True Or udtStyle.SsBoxPleat = True Then
                ' This test is independent of the style checks above. A Pleated or Knife Pleats
                ' skirt that also has a box pleat flag set gets a second Pleat Width row with the
                ' same PleatWidth value.
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Pleat Width:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  Kick Pleat Height
            If udtStyle.FKickPleat = True Or udtStyle.BKickPleat = True Then
                ' One row covers both kick pleats, because both flags read the same
                ' KickPleatHeight setting.
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Kick Pleat Height:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(Math.Round(udtSetting.KickPleatHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  Print  Button Width
            If udtStyle.LClosure = 1 Then
                ' Closure code 1 adds the button size here, just as code 2 adds the wrap shape row
                ' in the Style section. Any other closure code shows neither.
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & _
                             ">Button Size:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  Blank Line
            sBodyText &= "<tr>" + vbCrLf
            ' This spacer closes the group of style-specific measurements. Unlike the data rows,
            ' the td has no vbCrLf before the &nbsp;, so the three pieces land on one line of the
            ' source.
            sBodyText &= "<td>"
            sBodyText &= "&nbsp;"
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print center front extension
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Center Front Extension:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Back Extension
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Center Back Extension:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Blank Line
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>"
            sBodyText &= "&nbsp;"
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Sideseam Movement (NO SKIRT FRONT-PANTY BACK OPTION)
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Sideseam Movement:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print center front waist drop
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Center Front Waist Drop:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print center back waist drop
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Center Back Waist Drop:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print sideseam waist drop
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Sideseam Waist Drop:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Blank Line
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>"
            sBodyText &= "&nbsp;"
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Low Waist Circumference
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & _
                         ">" + "Skirt Waist Circumference:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Hip Depth
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Hip Depth:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

    End Sub

End Module
