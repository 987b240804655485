' Appends the "Pockets" section of the design-settings HTML report to the module-level string
' sBodyText, as two-column table rows of label and value. It first adds a gold divider image and a
' heading, then one block of rows for each of eight numbered slots. Slots 1–4 are labelled as
' pockets and slots 5–8 as flaps, and each block is added only when its code in udtStyle is
' positive. Last comes one optional integrated-pocket block, whose rows depend on the pocket's
' style name. Display text comes from udtStyleText, raw measurements from udtSetting, and unit
' scaling and rounding from udtGlobal, so all three must be filled before the call.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Only appends to sBodyText and never clears it, so calling it twice duplicates the whole
    ''' section. The caller owns the string and decides where in the report the section falls.
    ''' Because only tr rows are written, the output makes sense only inside a table with two
    ''' columns. When every slot code is zero or less and LPocket is zero or less, only the divider
    ''' and heading rows are added.
    ''' </summary>
    Friend Sub PocketDesignSettingsHTML()
        'pockets
        sBorderImage = "images/grdGold.png"
        ' The divider row spans both columns with colspan 2, so it sits across the label and value
        ' cells of the rows below.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        ' sBorderImage is a shared module-level field, so the path set above stays in place for
        ' any later code that reads it.
        sBodyText += "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt="""" />" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        ' The heading row also spans both columns and is written even when no pocket or flap
        ' follows it.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        sBodyText += "<div class=""textTabs"" colspan=""2"">Pockets</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        'pocket 1
        If udtStyle.Pocket1 > 0 Then
            ' The numeric style code decides whether slot 1 appears at all. When it does, three
            ' rows follow: the style text, the height and the width.
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket 1:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' The style text is inserted as it stands, with no HTML encoding, so any markup
            ' characters in it reach the page unchanged.
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket1 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' The stored height is multiplied by the unit factor and then rounded to RoundUnits
            ' decimal places. For example, PktHeight1 = 6, dUnits = 2.54 and RoundUnits = 2 show
            ' 15.24. Math.Round with no mode argument rounds midpoints to even, so with dUnits = 1
            ' a value of 6.125 shows as 6.12. The number is turned into text by the & operator,
            ' which follows the current culture's decimal separator.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' The width is scaled and rounded exactly as the height above, using the same factor
            ' and number of places, so both values on a slot always share one unit.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'pocket 2
        If udtStyle.Pocket2 > 0 Then
            ' Slot 2 repeats the slot 1 pattern with the fields ending in 2. It is tested on its
            ' own, so it can appear even when slot 1 is absent.
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket 2:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket2 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' The height of slot 2 comes from PktHeight2 and goes through the same dUnits scaling
            ' and RoundUnits rounding.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'pocket 3
        If udtStyle.Pocket3 > 0 Then
            ' Slot 3 uses the same three-row pattern with Pocket3, PktHeight3 and PktWidth3.
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket 3:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket3 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'pocket 4
        If udtStyle.Pocket4 > 0 Then
            ' Slot 4 is the last slot labelled as a pocket. From slot 5 on, only the label text
            ' changes.
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket 4:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket4 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'pocket 5 is a flap
        If udtStyle.Pocket5 > 0 Then
            ' Slots 5–8 read the same kind of Pocket and PktHeight/PktWidth fields as slots 1–4
            ' but are labelled "Flap", so changing a label does not touch which data is read.
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap 5:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket5 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' The flap height uses PktHeight5, scaled and rounded like every pocket dimension.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'pocket 6 is a flap
        If udtStyle.Pocket6 > 0 Then
            ' Slot 6 is a flap, gated by its own Pocket6 code.
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap 6:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket6 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' The height of flap 6 is taken from PktHeight6.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'pocket 7 is a flap
        If udtStyle.Pocket7 > 0 Then
            ' Slot 7 is a flap, following the same pattern with the fields ending in 7.
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap 7:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket7 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' The height of flap 7 is taken from PktHeight7.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'pocket 8 is a flap
        If udtStyle.Pocket8 > 0 Then
            ' Slot 8 is the last numbered slot. No loop is used, so adding a slot means writing
            ' another block like this one.
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap 8:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket8 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' The width of flap 8 closes the numbered slots. After it, only the integrated pocket
            ' can add rows.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'handle the internal pockets here
        If udtStyle.LPocket > 0 Then
            ' The integrated pocket is gated by the numeric LPocket code in udtStyle, but the rows
            ' that follow are chosen by the style name in udtStyleText.LPocket. Both must agree
            ' for the right measurements to show.
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Integrated" & " " & "Pocket Style:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.LPocket & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            ' Select Case compares the style name exactly, using the module's string comparison
            ' setting. A name that matches none of the cases, such as a spelling variant, adds
            ' only the style row above and no measurements.
            Select Case udtStyleText.LPocket
                Case "Welt", "Slash"
                    'welt or slash open and depth
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket Height:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    ' LPocketHeight is read only in this case. No other integrated style shows a
                    ' height.
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket Opening:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    ' PktOpen is the one opening measurement shared by the Welt/Slash, Zip Pouch
                    ' and Trouser-group cases.
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket" & " Bag Depth:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    ' In this case PktDepth is labelled as the bag depth. In the Trouser group,
                    ' the same field is labelled "Pocket Depth" instead.
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                Case "Zip Pouch"
                    'zip pouch open and depth
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket Opening:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket" & " Bag Depth:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine

                    sBodyText += "<td>" & vbNewLine
                    ' The bag depth again comes from PktDepth, scaled and rounded the same way as
                    ' in the Welt/Slash case.
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                Case "Inseam"
                    'open in seam depth
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket" & " Bag Depth:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                Case "Trouser", "Scoop", "Jeans", "Western"
                    'scoop and trouser open and depth
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket Opening:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    ' Here PktDepth is shown under "Pocket Depth", so that its separate bag depth
                    ' below can come from another field.
                    sBodyText += "<div class=""textLabel"">" & "Pocket Depth:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket" & " Bag Depth:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    ' BagDepth is read only in this case. For example, with BagDepth = 10, dUnits
                    ' = 1 and RoundUnits = 0, the value shows as 10.
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
            End Select
        End If
    End Sub

End Module
