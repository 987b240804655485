' Appends HTML table rows to the shared sBodyText buffer to build a design-settings summary for
' blouse and corset garments. Labels and values are read from the udtStyleText, udtStyle,
' udtSetting, udtMeas and udtGlobal structures, which must already be filled in before either
' routine runs. The blouse routine writes its own style rows and then hands off to other section
' builders in a fixed order. The corset routine writes a style section and a settings section, and
' picks which measurement rows to show by matching the style name. Only <tr> rows are written
' here, with no enclosing <table> element.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Builds the blouse summary. The rows appear in sBodyText in call order: fixed style rows,
    ''' optional kimono row, hemline, yoke, darts, sleeves, collar, pockets, details and then upper
    ''' settings. Reordering the calls below reorders the page.
    ''' </summary>
    Friend Sub BlouseDesignSettingsHTML()

        ' sBorderImage is shared state, so it is set here before use rather than relying on
        ' whatever a previous section left in it.
        sBorderImage = "images/grdGold.png"

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        ' A full-width divider row holding the border image; the empty alt marks it as decorative.
        sBodyText += "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Garment Type:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & "Blouse" & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Style:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Style values are written as raw text with no HTML encoding, so a value containing "<" or
        ' "&" passes straight into the markup.
        sBodyText += "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Front Neckline:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.FNeckline & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Back Neckline:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.BNeckline & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Front Closure:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.UClosure & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Back Closure:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.BClosure & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Waist Fit:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.WaistFit & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' This row applies only to the two sleeve-in-one styles named here. Any other style
        ' string, including a different spelling, skips it.
        If udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Dolman" Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Kimono/Dolman Style:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.KimonoStyle & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Hemline Sweep:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.HemlineSweep & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' The yoke section is triggered either by the style text "Yoked" or by a positive UYoke
        ' code. This lets a non-yoked style still report an added yoke. VB's Or evaluates both
        ' operands.
        If udtStyleText.UStyle = "Yoked" Or udtStyle.UYoke > 0 Then
            YokeStylesHTML()
        End If

        ' Darts are written for every blouse, with no condition.
        DartStylesHTML()

        ' A SleeveStyle of zero or less skips the sleeve section entirely. The same test applies
        ' to CollarStyle below.
        If udtStyle.SleeveStyle > 0 Then
            SleeveDesignSettingsHTML()
        End If

        If udtStyle.CollarStyle > 0 Then
            CollarDesignSettingsHTML()
        End If

        ' The pocket section is written once if any one of the nine pocket codes is positive. For
        ' example, Pocket3 = 2 with all the others at 0 still produces the whole section.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
            PocketDesignSettingsHTML()
        End If

        ' These two calls always close the blouse summary, after every optional section.
        UpperStyleDetailsHTML()
        UpperSettingsHTML()

    End Sub

    ''' <summary>
    ''' Builds the corset and bustier summary. It writes a Style header and a Settings header, then
    ''' several independent Select Case blocks keyed on udtStyleText.UStyle. Because each block is
    ''' separate, one style can add rows from several blocks; for example, "Corset 3" gets both
    ''' neckline depths.
    ''' </summary>
    Friend Sub CorsetDesignSettingsHTML()

        sBorderImage = "images/grdGold.png"

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Garment Type:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & "Blouse" & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Style:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' Starts the second divider and header, which separate the style rows from the numeric
        ' settings.
        sBorderImage = "images/grdGold.png"

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' Seam and ease rows come first in the Settings section, ahead of every style-specific
        ' row.
        SeamsAndEaseHTML(2)

        ' Lengths are converted with udtGlobal.dUnits and rounded with Math.Round to RoundUnits
        ' decimal places, which uses round-half-to-even. For example, 3.125 with dUnits 1 and
        ' RoundUnits 2 shows as 3.12.
        Select Case udtStyleText.UStyle

            Case "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Front Neckline Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

        End Select

        ' Only "Corset 3" and "Corset 5" show a back neckline depth. The other numbered corsets
        ' show only the front depth.
        Select Case udtStyleText.UStyle

            Case "Corset 3", "Corset 5"

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Back Neckline Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

        End Select

        ' Matches only the exact style text "Corset", not the numbered variants, so neckline width
        ' and the neckline depths never appear together.
        Select Case udtStyleText.UStyle

            Case "Corset"

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Neckline Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
        End Select

        ' A spacer row written for every style. It separates the neckline rows from the side-point
        ' rows, even when the neckline blocks above wrote nothing.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' The side arm and side waist points are shared by all six numbered corsets and "Bustier";
        ' plain "Corset" gets neither.
        Select Case udtStyleText.UStyle

            Case "Corset 1",
                 "Corset 2",
                 "Corset 3",
                 "Corset 4",
                 "Corset 5",
                 "Corset 6",
                 "Bustier"

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Side/Arm Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Side/Waist Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

        End Select

        ' Only "Bustier" adds a hip point and a finished length.
        Select Case udtStyleText.UStyle

            Case "Bustier"

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Side/Hip Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The length is FinLength plus the Cb measurement, scaled by dUnits and converted
                ' with CInt. It therefore drops RoundUnits and always shows a whole number,
                ' rounding halves to even. For example, (20 + 5.5) × 1 = 25.5 gives 26, while 24.5
                ' would give 24.
                sBodyText += "<div class=""textData"">" & CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

        End Select

        ' Corsets 1 to 4 show only the front waist depth. "Corset 6" adds the back waist depth.
        ' Corset 5, "Bustier" and "Corset" show no waist depth.
        Select Case udtStyleText.UStyle

            Case "Corset 1",
                 "Corset 2",
                 "Corset 3",
                 "Corset 4"


                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Cf/Waist Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CfWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

            ' This case repeats the front waist row rather than sharing it with the case above, so
            ' changes to that row must be made in both places.
            Case "Corset 6"

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Cf/Waist Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CfWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Cb/Waist Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CbWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

        End Select

    End Sub

End Module
