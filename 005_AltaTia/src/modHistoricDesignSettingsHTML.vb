' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modHistoricDesignSettingsHTML

    Private iFinLength As Integer = 0

    ''' <summary>
    ''' Appends the Style section, then the neckline, sleeve and Settings sections, to sBodyText;
    ''' the report's row order is the order of these appends. Every row is a tr with two cells or
    ''' one cell spanning two, so the caller must have sBodyText inside an open two-column table.
    ''' Collection, style, both closures and hem sweep are written for every style, even when their
    ''' text is empty.
    ''' </summary>
    Friend Sub HistoricPMB01DesignSettingsHTML(ByRef sBodyText As String)

        ' this section displays the design settings

        ' draw a divider line.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' The divider fills one cell spanning both columns, so it lines up with the two-cell rows
        ' that follow.
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & gsGreenDividerSM & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write collection name (Centuries)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Collection:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.CollectionName & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write style name (Drawers, Kirtle, Corset, Stays, etc.)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write closure information (Open, Centre Front Buttons, Buttons and Loops, etc.)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Center Front Seams:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UClosure & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write closure information for the center back
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Center Back Seams:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BClosure & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write hemline treatment
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Hem Sweep:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.HemlineSweep & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' call a routine to add the neckline settings
        Call HistoricNeckSettingsHTML(sBodyText)

        ' call routine to add the sleeve/arm settings
        Call HistoricSleeveSettingsHTML(sBodyText)

        ' call the routine to display the actual joint settings. Seam allowances, ease, etc.
        Call HistoricDesignSettingsHTML(sBodyText)

        ' neck shape adjustment
        If udtSumDetails.NeckShape = True Then
            ' Neck and arm shape adjustments come after the whole Settings section and only when
            ' their flags are True. They are called without sBodyText.
            Call GetNeckShapeHTML()
        End If

        ' arm shape adjustment
        If udtSumDetails.ArmShape = True Then
            Call GetArmShapeHTML()
        End If

    End Sub

    ''' <summary>
    ''' Builds the same rows in the same order as HistoricPMB01DesignSettingsHTML. A change made to
    ''' one layout is not carried over to the other.
    ''' </summary>
    Friend Sub HistoricPMB02DesignSettingsHTML(ByRef sBodyText As String)

        ' this section displays the design settings

        ' draw a divider line.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & gsGreenDividerSM & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write collection name (Centuries)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Collection:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.CollectionName & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write style name (Drawers, Kirtle, Corset, Stays, etc.)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write closure information (Open, Centre Front Buttons, Buttons and Loops, etc.)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Center Front Seams:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UClosure & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write closure information for the center back
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Center Back Seams:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BClosure & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write hemline treatment
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Hem Sweep:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.HemlineSweep & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' call a routine to add the neckline settings
        Call HistoricNeckSettingsHTML(sBodyText)

        ' call routine to add the sleeve/arm settings
        Call HistoricSleeveSettingsHTML(sBodyText)

        ' call the routine to display the actual joint settings. Seam allowances, ease, etc.
        Call HistoricDesignSettingsHTML(sBodyText)

        ' neck shape adjustment
        If udtSumDetails.NeckShape = True Then
            Call GetNeckShapeHTML()
        End If

        ' arm shape adjustment
        If udtSumDetails.ArmShape = True Then
            Call GetArmShapeHTML()
        End If

    End Sub

    ''' <summary>
    ''' The layout depends on the style name. The six corset names hand off to
    ''' CorsetDesignSettingsHTML and leave at once. The listed chemise, partlet and combination
    ''' styles get closure rows, and only the chemise styles and the shift get a hem sweep. Names
    ''' are compared as literals, so a new style takes the Case Else path until it is added to each
    ''' list that should include it.
    ''' </summary>
    Friend Sub HistoricPMB03DesignSettingsHTML(ByRef sBodyText As String)

        ' this section displays the design settings

        ' set up a control to find the correct style
        Select Case udtStyleText.UStyle

            ' these items are corsets for purposes of this section
            Case "16th Early Corset 1", "16th Early Corset 2", "16th Late Corset", "17th Corset 1", "17th Corset 2", "18th Corset"
                ' call the routine that displays the corset settings
                Call CorsetDesignSettingsHTML()
                ' Exit Sub leaves before anything else here runs, so for these six corset names
                ' this routine appends nothing to sBodyText: no divider, Style header, neckline,
                ' sleeve, Settings, neck shape or arm shape rows. Adding or removing a name here
                ' moves that style in or out of all of those sections at once.
                Exit Sub

            ' The non-corset branch writes the same divider, Style header, collection and style
            ' rows as the other layouts before the closure check.
            Case Else
                ' draw a divider line.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & gsGreenDividerSM & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
                sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' write collection name (Centuries)
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Collection:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.CollectionName & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' write style name (Drawers, Kirtle, Corset, Stays, etc.)
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Style:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' This is the same UStyle string every Select Case in this module matches on, so
                ' the name shown is the one that decided which rows appear.
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' for certain styles, there is closure information
                Select Case udtStyleText.UStyle
                    ' Only these styles get the two closure rows in this layout. Every other
                    ' non-corset style goes straight from the Style row to the neckline and sleeve
                    ' rows. PMB01 and PMB02 write the closure rows for every style.
                    Case "Classic Chemise", "Dolman Chemise", "Yoked Chemise", "Raglan Chemise", "Shift",
                         "Chemisette", "Partlet", "Sleeveless Partlet", "Gathered Partlet", "Combination"

                        ' write the closure information for the center front
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Center Front Seams:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UClosure & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        ' write closure information for the center back
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Center Back Seams:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BClosure & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                End Select

        End Select

        ' hemline treatment - upper bodice
        Select Case udtStyleText.UStyle
            ' The hem sweep list is a subset of the closure list above. The partlets, the
            ' chemisette and the combination show closures but no hem sweep. Corset names never
            ' reach this Select because of the earlier Exit Sub.
            Case "Classic Chemise", "Dolman Chemise", "Yoked Chemise", "Raglan Chemise", "Shift"

                ' write hemline treatment
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Hem Sweep:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.HemlineSweep & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            Case Else
        End Select

        ' call a routine to add the neckline settings
        Call HistoricNeckSettingsHTML(sBodyText)

        ' call routine to add the sleeve/arm settings
        Call HistoricSleeveSettingsHTML(sBodyText)

        ' write any additional settings for the lower skirt portion of the style
        Select Case udtStyleText.UStyle
            ' Renaissance Stay is in the no-neckline and no-sleeve lists and is not in the closure
            ' list above. Its Corset Tabs row, and the Lacing Adjustment row when set, therefore
            ' sit directly under the Style row and ahead of the Settings section.
            Case "Renaissance Stay"

                ' add the Cb tab information
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Corset Tabs:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.CorsetTabs & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' add the oversized stay adjustment
                If udtStyle.LacingAdj = True Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Lacing Adjustment:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    ' The value is the literal text Yes. When LacingAdj is False the row is left
                    ' out rather than showing No.
                    sBodyText = sBodyText & "<div class=""textData"">Yes</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

            ' Every other style adds nothing between the sleeve rows and the Settings section.
            Case Else
        End Select

        ' call the routine to display the actual joint settings. Seam allowances, ease, etc.
        Call HistoricDesignSettingsHTML(sBodyText)

        ' neck shape adjustment
        If udtSumDetails.NeckShape = True Then
            Call GetNeckShapeHTML()
        End If

        ' arm shape adjustment
        If udtSumDetails.ArmShape = True Then
            Call GetArmShapeHTML()
        End If

    End Sub

    ''' <summary>
    ''' Accessories show only the collection, the style and their own dimensions: no closures,
    ''' neckline, sleeves, seam allowance or shape adjustments. Each dimension is written when its
    ''' udtAccess flag is True, whatever the style. With every flag False, the Settings header is
    ''' followed by nothing.
    ''' </summary>
    Friend Sub HistoricPMB04DesignSettingsHTML(ByRef sBodyText As String)

        ' draw a divider line.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & gsGreenDividerSM & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write collection name (Centuries)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Collection:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.CollectionName & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write style name (Drawers, Kirtle, Corset, Stays, etc.)
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' A second divider and a Settings header follow directly, so the dimension rows sit under
        ' their own heading, as the settings rows do in HistoricDesignSettingsHTML.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & gsGreenDividerSM & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' length is an accessory item
        If udtAccess.bLength = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' Dimensions are scaled and rounded like the settings. A Length of 12.5 at a factor of
            ' 2.54 with RoundUnits 0 gives 31.75, shown as 32.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Length * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' width is an accessory item
        If udtAccess.bWidth = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Width * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' depth is an accessory item
        If udtAccess.bDepth = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Depth:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Depth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' height is an accessory item
        If udtAccess.bHeight = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Height:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Height * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' circumference is an accessory item
        If udtAccess.bCircum = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Circumference:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Circum * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Writes the neck style, finish and collar style rows for every style not in the exclusion
    ''' list. The rows are written even when the text is empty, leaving a blank data cell.
    ''' </summary>
    Friend Sub HistoricNeckSettingsHTML(ByRef sBodyText As String)

        ' this routine adds the neckline settings if used

        ' set up a check of the style. Some styles do not have a neckline. There is nothing to add if so
        Select Case udtStyleText.UStyle

            ' Styles with neither neckline nor sleeves must appear here and in the first Case of
            ' HistoricSleeveSettingsHTML. A name added to only one list gets one group of rows
            ' without the other. Names are matched as whole literal strings, so a spelling that
            ' differs from udtStyleText.UStyle is treated as a style with a neckline.
            Case "Drawers", "Wheel Farthingale", "Panier", "Pocket Hoop", "Hoop Skirt", "Petticoat Bustle", "Ruffled Bustle",
                 "Ruched Bustle", "Waist Cincher", "Bliaut Corset", "Renaissance Stay", "Pad 1", "Pad 2", "Pad 3", "Pad 4",
                 "Pad 5", "Pad 6", "Roll Pad", "Triangle Stomacher", "Square Stomacher", "Shaped Stomacher", "Tabbed Stomacher",
                 "Arrow Stomacher", "Butterfly Stomacher"

                ' do not write settings for this item
                Exit Sub

        End Select

        ' write neckline style
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Neck Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.FNeckline & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write neckline finish
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Neckline Finish:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.NeckFinish & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write collar style, if any
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Collar Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Collar style is written without a check, so a style without a collar still shows this
        ' label with whatever CollarStyle holds, blank included.
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.CollarStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Writes three sleeve rows unless the style is in one of the two exclusion lists. Like the
    ''' neckline rows, they are written even when the text is empty.
    ''' </summary>
    Friend Sub HistoricSleeveSettingsHTML(ByRef sBodyText As String)

        ' this routine adds the sleeve settings if used

        ' set up a check of the style. Some styles do not have sleeves. There is nothing to add if so
        Select Case udtStyleText.UStyle

            ' Keep this list in step with the one in HistoricNeckSettingsHTML. A style added here
            ' but not there still gets its neckline rows.
            Case "Drawers", "Wheel Farthingale", "Panier", "Pocket Hoop", "Hoop Skirt", "Petticoat Bustle", "Ruffled Bustle",
                 "Ruched Bustle", "Waist Cincher", "Bliaut Corset", "Renaissance Stay", "Pad 1", "Pad 2", "Pad 3", "Pad 4",
                 "Pad 5", "Pad 6", "Roll Pad", "Triangle Stomacher", "Square Stomacher", "Shaped Stomacher", "Tabbed Stomacher",
                 "Arrow Stomacher", "Butterfly Stomacher"

                ' do not write settings for this item
                Exit Sub

            ' These styles have no sleeves but are not in the list above, and none of them is in
            ' the neckline exclusion list. They still get the three neckline rows; only the sleeve
            ' rows are skipped.
            Case "Mantle 1", "Mantle 2", "Kalasiris", "Cloak", "12th Bliaut Corsage", "Sleeveless Partlet", "Gathered Partlet",
                 "Chemisette", "Cyclas", "14th Side Lace Gown", "14th Sideless Gown 1", "14th Sideless Gown 2"

                ' do not write settings for this item
                Exit Sub

            ' Any style not named above falls through to the sleeve rows. A new sleeveless style
            ' must be added to one of the lists, or it gets sleeve rows showing whatever the
            ' sleeve text holds, blank included.
            Case Else
                ' these items must have sleeves. Write those settings

        End Select

        ' write sleeve style
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.SleeveStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write sleeve seam
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Seam:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.SleeveSeam & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' write sleeve hem finish
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Hem Finish:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.SleeveCuff & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Appends the Settings section: a divider, the Settings header and the seam allowance row,
    ''' which is always present. After that comes one row per udtSumDetails flag that is True, in a
    ''' fixed order, then the accessory dimensions for the listed accessory styles. If every flag is
    ''' False, the section holds only the seam allowance.
    ''' </summary>
    Friend Sub HistoricDesignSettingsHTML(ByRef sBodyText As String)

        ' dimension variables
        Dim sSeams As String = ""

        ' this module will actually review the design settings

        ' figure out how this settings are measured (inches or centimeters)
        sSeams = GetSeamsByUnits()

        ' draw a divider line.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & gsGreenDividerSM & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' display the seam allowance information
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Seam Allowance:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' sSeams is written exactly as GetSeamsByUnits returned it, and dUnits is not applied
        ' here, unlike the rows below. This row has no flag check, so every style that reaches
        ' this routine shows a seam allowance.
        sBodyText = sBodyText & "<div class=""textData"">" & sSeams & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' chest ease
        If udtSumDetails.ChestEase = True Then
            ' Each optional row below follows this pattern: the udtSumDetails flag decides whether
            ' the row exists, and udtSetting supplies the value. A value with its flag False shows
            ' nothing, and no empty row is written in its place.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Chest Ease:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' Ease and the other measured settings are scaled by dUnits and rounded to RoundUnits
            ' decimal places. Math.Round rounds halves to the even digit: a ChestEase of 2 at a
            ' factor of 2.54 with RoundUnits 1 shows 5.1, and a result of 1.25 shows as 1.2, not
            ' 1.3. A negative RoundUnits throws.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' waist ease
        If udtSumDetails.WaistEase = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Waist Ease:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' hip ease
        If udtSumDetails.HipEase = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Hip Ease:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' crotch ease
        If udtSumDetails.CrotchEase = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Crotch Ease:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' front neckline depth
        If udtSumDetails.FNeckDepth = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Front Neckline Depth:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' back neckline depth
        If udtSumDetails.BNeckDepth = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Back Neckline Depth:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' neckline width
        If udtSumDetails.NeckWidth = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Neckline Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' collar width
        If udtSumDetails.CollarWidth = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Collar Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' shoulder height adjustment
        If udtSumDetails.ShoulderHeight = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Height:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' shoulder length adjustment
        If udtSumDetails.ShoulderLength = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' shoulder point
        If udtSumDetails.ShoulderPoint = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Point:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' armhole drop adjustment
        If udtSumDetails.Armhole = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Armhole Depth:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' The Armhole Depth row shows ArmDropSetting and is gated by the Armhole flag. The
            ' flag, field and label names differ, so trace this value by the field.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' raise waistline adjustment
        If udtSumDetails.RaiseWaistline = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Raise Waistline:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' button width
        If udtSumDetails.Button = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Button Size:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' Button Size shows ButtonWidth, scaled and rounded as a length like the other
            ' settings.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' front and back bodice gathers
        If udtSumDetails.BodiceGathers = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Bodice Gathers:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BodiceGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' front and back skirt gathers
        If udtSumDetails.SkirtGathers = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Skirt Gathers:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SkirtGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' bodice length
        If udtSumDetails.BodiceLength = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' The length shown is FinLength plus the Cb measurement, scaled by dUnits and passed
            ' through CInt, so it is always a whole number whatever RoundUnits holds. CInt rounds
            ' halves to the even integer: FinLength 10 and Cb 15 at a factor of 2.54 give 63.5,
            ' shown as 64, while 62.5 would show as 62. A result outside the Integer range throws
            ' an OverflowException and no row is written.
            sBodyText = sBodyText & "<div class=""textData"">" & CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Centre Front Length for diagonal closing adjustment
        If udtSumDetails.CfLength = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Center Front Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' Center front length, train length and hemline flare use CInt, not Math.Round, so
            ' they always show whole units and RoundUnits has no effect. For example, 10.6 at a
            ' factor of 2.54 is 26.924, shown as 27.
            sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.CfLength * udtGlobal.dUnits).ToString() & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' skirt length for adjustments
        If udtSumDetails.SkirtLength = True Then

            ' ruffles can cause settings to change. Check for that
            If udtStyle.HemlineTreatment > 0 Then
                ' this style calls for a ruffle on the hem. Adjust accordingly
                iFinLength = CInt(udtSetting.SkirtFinLength + udtSetting.RuffleWidth)
            Else
                ' no ruffles
                iFinLength = CInt(udtSetting.SkirtFinLength)
            End If

            ' determine the different item names
            Select Case udtStyleText.UStyle

                ' Combination and Drawers show PantsFinLength under Pant Length in place of the
                ' skirt row, as a whole number from CInt. The ruffle width never enters this
                ' value, whatever HemlineTreatment holds.
                Case "Combination", "Drawers"
                    ' write the pant length - because of the crotch, the lengths can be different
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pant Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Every other style whose SkirtLength flag is set gets the Skirt Length row built
                ' from iFinLength.
                Case Else
                    ' write the skirt length
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Skirt Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    ' iFinLength was already rounded to a whole number in stored units, so the
                    ' skirt length is rounded twice. With a ruffle, SkirtFinLength 30.4 plus
                    ' RuffleWidth 2.3 gives 32.7, held as 33; at a factor of 2.54 that is 83.82,
                    ' shown as 84. Without a ruffle (HemlineTreatment zero or less) the row shows
                    ' SkirtFinLength alone and no ruffle width is added.
                    sBodyText = sBodyText & "<div class=""textData"">" & CInt(iFinLength * udtGlobal.dUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

            End Select

        End If

        ' skirt train length
        If udtSumDetails.TrainLength = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Train Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' Train length is a whole number like the center front length above. A value beyond
            ' the Integer range after scaling throws an OverflowException.
            sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.TrainLength * udtGlobal.dUnits).ToString() & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' hemline flare
        If udtSumDetails.Flare = True Then
            ' write design variables
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Hemline Flare:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' Hemline flare follows the same whole-unit rule as the two rows above.
            sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString() & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Godet Height
        If udtSumDetails.GodetHeight = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            ' Unlike the other rows, the godet rows put the label and data classes on the table
            ' cells. They also indent the bold label with three non-breaking spaces, so they stand
            ' apart from the plain rows above them.
            sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
            sBodyText = sBodyText & "<div><strong>&nbsp;&nbsp;&nbsp;Godet Height:</strong></div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
            sBodyText = sBodyText & "<div>" & Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Godet Width
        If udtSumDetails.GodetWidth = True Then
            ' Godet width uses the same cell layout as godet height. Changing one without the
            ' other makes the pair render differently.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
            sBodyText = sBodyText & "<div><strong>&nbsp;&nbsp;&nbsp;Godet Width:</strong></div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
            sBodyText = sBodyText & "<div>" & Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Cf to waist depth
        If udtSumDetails.CfWaistDepth = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Cf/Waist Depth:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Cb to waist depth
        If udtSumDetails.CbWaistDepth = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Cb/Waist Depth:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CbWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' front upper dart length
        If udtSumDetails.FUDartLength = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Upper Front Dart Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' front lower dart length
        If udtSumDetails.FLDartLength = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Lower Front Dart Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' back upper dart length
        If udtSumDetails.BUDartLength = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Upper Back Dart Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' back lower dart length
        If udtSumDetails.BLDartLength = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Lower Back Dart Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Darts - Dart Point Vertical Adjustment
        If udtSumDetails.DartPtVert = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Dart Point Vertical:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Darts - Dart Point Horizontal Adjustment
        If udtSumDetails.DartPtHorz = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Dart Point Horizontal:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartPtHorz * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' sleeve hem circumference
        If udtSumDetails.SleeveHemCir = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Hem Circumference:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' sleeve length
        If udtSumDetails.SleeveLength = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' sleeve cuff width
        If udtSumDetails.SleeveCuffWidth = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Cuff Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' sleeve cuff length
        If udtSumDetails.SleeveCuffLength = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Cuff Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' sleeve cap height adjustment
        If udtSumDetails.SleeveCapHeight = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Cap Height Adj:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' sleeve gathers
        If udtSumDetails.SleeveGathers = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Gathers:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SleeveGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' sleeve flare
        If udtSumDetails.SleeveFlare = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Flare:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SleeveFlare * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' sleeve elbow circumference
        If udtSumDetails.SleeveElbowCir = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Elbow Circum.:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' sleeve elbow depth
        If udtSumDetails.SleeveElbowDepth = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Elbow Depth:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' ruffle gathers
        If udtSumDetails.RuffleGathers = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Ruffle Gathers:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' ruffle width
        If udtSumDetails.RuffleWidth = True Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Ruffle Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' find out if there is an accessory
        Select Case udtStyleText.UStyle

            ' Only these accessory styles get their dimension rows after the settings. Other
            ' styles get none, even if their udtAccess flags are set.
            ' HistoricPMB04DesignSettingsHTML writes the same five rows for any style.
            Case "Wheel Farthingale", "Triangle Stomacher", "Square Stomacher", "Shaped Stomacher", "Tabbed Stomacher",
                 "Arrow Stomacher", "Butterfly Stomacher", "Pad 1", "Pad 2", "Pad 3", "Pad 4", "Pad 5", "Pad 6", "Roll Pad"

                ' write length, but if there is geometry, it always is listed first (either may or may not be displayed)
                If udtAccess.bLength = True Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Length * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

                ' width is an accessory item
                If udtAccess.bWidth = True Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Width:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Width * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

                ' depth is an accessory item
                If udtAccess.bDepth = True Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Depth:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Depth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

                ' height is an accessory item
                If udtAccess.bHeight = True Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Height:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Height * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

                ' circumference is an accessory item
                If udtAccess.bCircum = True Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Circumference:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtAccess.Circum * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

        End Select

    End Sub

End Module
