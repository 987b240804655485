' Builds the activewear part of a design-settings report by appending two-column HTML table rows
' to the shared sBodyText buffer. ActivewearDesignSettingsHTML writes the Style, Styleline and
' Pants/Skirts sections in a fixed order. Each section opens with a gold divider image and a tab
' heading, followed by label/value rows. Display names come from udtStyleText, numeric selectors
' in udtStyle decide which rows appear, and measurements come from udtSetting. Measurements are
' scaled by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits places. Sleeve, collar, pocket,
' hemline and upper settings are handed to separate routines, so these records must already be
' filled when the method runs.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends only &lt;tr&gt; rows and never writes &lt;table&gt; or &lt;/table&gt;, so the caller
    ''' must open a two-column table first and close it afterwards. The buffer is only ever
    ''' extended, never reset, so calling this twice repeats every row. Row visibility mixes two
    ''' sources: string tests on udtStyleText.UStyle such as "Bodysuit" or "Leotard", and numeric
    ''' tests on udtStyle fields where 0 means the feature is absent. A UStyle text that matches
    ''' none of the named styles still gets every unconditional row and falls into each Case Else.
    ''' </summary>
    Friend Sub ActivewearDesignSettingsHTML()
        ' Path of the divider image used at the top of each section. It is set to the same value
        ' again before the Styleline and Pants/Skirts dividers, so changing one section's image
        ' means editing each assignment.
        sBorderImage = "images/grdGold.png"

        ' Section divider: a single cell spanning both columns that holds the image, using the
        ' center class.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        ' In a VB string literal a doubled quote yields one quote, so """""" produces the two
        ' quotes of alt="", an empty alt that marks the image as decorative.
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Tab heading row. The textTabs class styles the section name, and colspan on the cell
        ' makes it span both the label and data columns.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Garment Type is literal text rather than a field, so it reads Activewear whatever the
        ' style records hold.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Garment Type:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">Activewear</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Spacer row: one cell holding a non-breaking space so the empty row keeps its height. It
        ' has no second cell, so the data column is simply left blank.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Each data row follows the same pattern: a textLabel cell, then a textData cell with the
        ' value concatenated in. The UStyle text shown here is the same string the later Select
        ' Case blocks test. Renaming a style in the data therefore changes both the displayed
        ' value and which rows appear.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Waistline Casing appears only when the flag is True, and then always with the literal
        ' Yes. When False the row is omitted rather than showing No.
        If udtStyle.Casing = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Waistline Casing:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">Yes</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If


        ' Hemline Sweep is limited to these four styles. Leotard, Bodysuit or any other text goes
        ' to the empty Case Else and writes nothing.
        Select Case udtStyleText.UStyle
            Case "Classic", "Tee Shirt", "Tank", "Dolman"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Hemline Sweep:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.HemlineSweep & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            Case Else
        End Select

        ' Hem Shape and the neckline, waist, closure and fit rows below are unconditional, so they
        ' show for every style. A field that is Nothing concatenates with & as an empty string,
        ' leaving a blank data cell rather than failing.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Hem Shape:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.HemShape & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Front Neckline:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.FNeckline & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Neckline:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BNeckline & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' The Waist Style value comes from udtStyleText.ULength. Its numeric counterpart
        ' udtStyle.ULength is what the Skirt Style and Panty Styleline rows below test against
        ' zero.
        sBodyText = sBodyText & "<div class=""textLabel"">Waist Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.ULength & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Center Back Shape:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.CbBackStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Closure:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UClosure & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Waist Fit:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.WaistFit & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Bodice Style shows for Classic, Leotard and Bodysuit only. Classic is therefore the one
        ' style that can show both Hemline Sweep and Bodice Style.
        Select Case udtStyleText.UStyle
            Case "Classic", "Leotard", "Bodysuit"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Bodice Style:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BodiceStyle & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            Case Else
        End Select

        ' Skirt Style needs a non-Bodysuit style and a positive udtStyle.ULength. For example,
        ' Classic with ULength 0 omits it, while Leotard with ULength 2 shows it. A Bodysuit's
        ' LStyle is shown as Pant Style in the Pants/Skirts section instead. VB's And evaluates
        ' both operands, which makes no difference here because neither has side effects.
        If udtStyleText.UStyle <> "Bodysuit" And udtStyle.ULength > 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Skirt Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LStyle & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Leotard adds its leg style row; no other style reaches this branch.
        Select Case udtStyleText.UStyle
            Case "Leotard"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Leotard Leg Style:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LeotardLegStyle & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Panty Styleline is shown for a leotard only when ULength is positive, and its
                ' value is taken from udtStyleText.LDarts.
                If udtStyle.ULength > 0 Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Panty Styleline:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LDarts & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

            Case Else
        End Select

        ' Crotch Panel shows for any leotard, or for other styles when PantyStyle is positive. The
        ' value is udtStyle.CrotchPanel rather than a text field, so whatever that field holds is
        ' converted to text by & as it stands.
        If udtStyle.PantyStyle > 0 Or udtStyleText.UStyle = "Leotard" Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Crotch Panel:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.CrotchPanel & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        '6. Styleline 
        '--------------
        sBorderImage = "images/grdGold.png"

        ' Styleline section starts with the same divider and heading pattern as the Style section.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Styleline</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Front and Back Styleline rows always appear. The dart measurement rows after them depend
        ' on the numeric dart selectors.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Front Styleline:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.FDarts & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Styleline:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BDarts & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Each measurement is multiplied by udtGlobal.dUnits, then Math.Round rounds it to
        ' RoundUnits decimal places. With UFDartLength 4.25, dUnits 1 and RoundUnits 1 the result
        ' is 4.2, because Math.Round on a Double rounds midpoints to the even digit by default.
        ' RoundUnits must lie between 0 and 15, or Math.Round throws ArgumentOutOfRangeException.
        If udtStyle.FDarts > 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Upper Front Dart Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Lower Front Dart Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Dart Override:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Back dart rows mirror the front ones, plus the first back dart position. Front and back
        ' are tested separately, so either group can appear alone.
        If udtStyle.BDarts > 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Upper Back Dart Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Lower Back Dart Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">First Back Dart Position:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Shoulder Dart Position is shown only when FDarts is exactly 1. A value of 0, 2 or any
        ' other number skips it, even though any FDarts above 0 already produced the other front
        ' dart rows.
        Select Case udtStyle.FDarts
            Case 1
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Dart Position:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            Case Else
        End Select

        ' Sleeve, collar and pocket sections are delegated. Calling them here, after the Styleline
        ' rows and before the Pants/Skirts divider, fixes where any rows they add fall in the
        ' report. Each runs only when its selector is positive.
        If udtStyle.SleeveStyle > 0 Then
            Call SleeveDesignSettingsHTML()
        End If

        If udtStyle.CollarStyle > 0 Then
            Call CollarDesignSettingsHTML()
        End If

        ' Pockets are shown if any of the eight numbered pocket selectors or LPocket is positive.
        ' With all nine at 0 the pocket routine is not called.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
            Call PocketDesignSettingsHTML()
        End If

        '11. Pants/Skirts
        '-----------------
        sBorderImage = "images/grdGold.png"

        ' The Pants/Skirts divider and heading are written for every style. For non-bodysuit
        ' styles the section therefore holds only the hemline rows that follow.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Pants/Skirts</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Pant details are written only for Bodysuit, whose lower style text is held in LStyle.
        If udtStyleText.UStyle = "Bodysuit" Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Pant Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LStyle & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            ' Briefs and Booty Shorts have no leg style row. Every other LStyle text, including an
            ' empty one, gets Pant Leg Style.
            Select Case udtStyleText.LStyle
                Case "Briefs", "Booty Shorts"
                Case Else
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pant Leg Style:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.PantLegStyle & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
            End Select

            ' A second test on the same LStyle values: Briefs and Booty Shorts skip the length,
            ' inseam, knee and flare rows entirely. Exit Select here just leaves the block, the
            ' same as an empty Case.
            Select Case udtStyleText.LStyle
                Case "Briefs", "Booty Shorts"
                    Exit Select
                Case Else
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pant Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.PantLenOption & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    ' Inseam uses CInt rather than Math.Round, so it is always a whole number
                    ' whatever RoundUnits says. CInt rounds half to even, so 30.5 becomes 30 and
                    ' 31.5 becomes 32. A scaled value beyond the Integer range throws
                    ' OverflowException.
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Inseam Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    ' Hem Circumference is listed for leg styles 1, 2 and 5. Style 3 gets Hemline
                    ' Flare further down instead, and any other code gets neither row.
                    If udtStyle.PantLegStyle = 2 Or udtStyle.PantLegStyle = 1 Or udtStyle.PantLegStyle = 5 Then
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Hem Circumference:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PantHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                    End If

                    ' Knee width and depth are shown for every pant style that reaches this
                    ' branch, whatever the leg style code.
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Knee Width:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.KneeCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Knee Depth:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    ' Hemline Flare, like Inseam, is converted with CInt, so a fractional flare in
                    ' display units is rounded to a whole number.
                    If udtStyle.PantLegStyle = 3 Then
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Hemline Flare:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantFlare * udtGlobal.dUnits) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                    End If
            End Select
            ' This spacer, the two crotch extension rows and the closing spacer sit outside the
            ' LStyle test. Briefs and Booty Shorts therefore still show both crotch extensions.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>"
            sBodyText = sBodyText & "&nbsp;"
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Front Crotch Extension:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Back Crotch Extension:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>"
            sBodyText = sBodyText & "&nbsp;"
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' The Hemline row and its Godet Style follow-up appear for every style, but the detail
        ' routine differs. Bodysuit uses PantsHemlineSettingsHTML; all other styles use
        ' HemlineTreatmentSettingsHTML.
        Select Case udtStyleText.UStyle
            Case "Bodysuit"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Hemline:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.HemlineTreatment & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                ' The Godet Style row depends on the HemlineTreatment text being exactly Godets.
                ' The detail call below tests the numeric HemlineTreatment instead, so the two
                ' records must agree for the output to be consistent.
                If udtStyleText.HemlineTreatment = "Godets" Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Godet Style:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.GodetStyle & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If
                ' The detail routine runs only for a positive treatment code. A code of 0 shows
                ' the Hemline row with no further settings.
                If udtStyle.HemlineTreatment > 0 Then
                    Call PantsHemlineSettingsHTML()
                End If
            Case Else
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Hemline:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.HemlineTreatment & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Same Godets text test as the Bodysuit branch, so the two branches differ only in
                ' which detail routine they call.
                If udtStyleText.HemlineTreatment = "Godets" Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Godet Style:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.GodetStyle & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

                ' A positive numeric treatment code adds the general hemline treatment details; 0
                ' stops after the Hemline row.
                If udtStyle.HemlineTreatment > 0 Then
                    Call HemlineTreatmentSettingsHTML()
                End If
        End Select

        ' Upper settings are appended last for every style, after the hemline rows and before the
        ' final spacer.
        Call UpperSettingsHTML()

        ' The closing spacer row separates these rows from whatever the caller appends next.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
    End Sub

End Module
