' Builds part of an HTML settings report by appending table rows to the shared string sBodyText,
' so each row lands after whatever was appended before the call. AccessoryDesignSettings writes a
' spacer row and a style row, then one label/value row for each accessory measurement whose flag
' in udtAccess is True, then optional pocket and flap sections chosen by values in udtStyle. Each
' measurement is multiplied by udtGlobal.dUnits before it is shown, so udtGlobal, udtAccess,
' udtStyle, udtStyleText and udtSetting must be filled in before either method runs.
' PlaceImageBelow adds a full-width divider row and then a row holding a picture file, shrinking
' wide pictures to a fixed width.
Partial Module modDesignSettingsHTML
    ''' <summary>
    ''' Every row has the same shape: a textLabel cell and a textData cell, which the report's
    ''' styles presumably format. Values are concatenated as they are, with no HTML encoding.
    ''' </summary>
    Friend Sub AccessoryDesignSettings()

        'Add header and a break between things
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf


        ' The style row is written unconditionally, even when udtStyleText.UStyle is empty, so the
        ' section never starts with a measurement.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Style:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.UStyle & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf


        ' Each measurement row depends only on its own flag, so any mix of the eight can appear.
        ' The order is fixed: Length, Width, Depth, Height, Diameter, Circumference, Opening
        ' Height, Opening Width.
        If udtAccess.bLength = True Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Length:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' The stored value is scaled by dUnits and rounded to RoundUnits decimal places, so
            ' Length 10 with dUnits 2.54 and RoundUnits 1 shows 25.4. Math.Round uses banker's
            ' rounding by default and throws if RoundUnits is below 0 or above 15.
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtAccess.Length * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

        End If
        If udtAccess.bWidth = True Then

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Width:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtAccess.Width * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

        End If
        If udtAccess.bDepth = True Then

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Depth:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtAccess.Depth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

        End If
        If udtAccess.bHeight = True Then

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Height:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtAccess.Height * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

        End If

        If udtAccess.bDiameter = True Then

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Diameter:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtAccess.Diameter * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

        End If

        If udtAccess.bCircum = True Then

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Circumference:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtAccess.Circum * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

        End If

        ' The opening rows follow the same rules as the outer dimensions: the flag decides, and
        ' dUnits and RoundUnits control the scaling and rounding.
        If udtAccess.bOpenHeight = True Then

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Opening Height:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtAccess.OpenHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

        End If

        If udtAccess.bOpenWidth = True Then

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Opening Width:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtAccess.OpenWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

        End If


        '************************** Styles Section ***********************************
        'Show Pockets if the style has a pocket
        If udtStyle.Pocket1 > 0 Then

            'Add header and a break between things
            sBodyText += "<tr>" & vbCrLf
            ' The whole pocket block, spacer included, is skipped when Pocket1 is zero or
            ' negative. The name comes from udtStyleText while the sizes come from udtSetting, so
            ' those two must describe the same pocket.
            sBodyText += "<td>"
            sBodyText += "&nbsp;"
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Style:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.Pocket1 & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Height:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' Unlike the accessory measurements, pocket and flap sizes go through CInt and always
            ' show as whole numbers, whatever RoundUnits is. CInt also rounds halves to even, so
            ' 2.5 shows 2 and 3.5 shows 4.
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & CInt(udtSetting.PktHeight1 * udtGlobal.dUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Width:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & CInt(udtSetting.PktWidth1 * udtGlobal.dUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

        End If


        'Show Flaps if the style has a flap
        If udtStyle.Pocket5 > 0 Then

            'Add header and a break between things
            sBodyText += "<tr>" & vbCrLf
            ' Flaps use the fifth pocket slot (Pocket5, PktHeight5, PktWidth5) and appear only
            ' when Pocket5 is above zero, independently of the pocket section above.
            sBodyText += "<td>"
            sBodyText += "&nbsp;"
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flap Style:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.Pocket5 & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flap Height:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & CInt(udtSetting.PktHeight5 * udtGlobal.dUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flap Width:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & CInt(udtSetting.PktWidth5 * udtGlobal.dUnits) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

        End If

    End Sub
    ''' <summary>
    ''' Writes nothing at all when the file does not exist. Otherwise the Bitmap is opened only to
    ''' read its pixel size and is disposed at End Using, which releases the file again.
    ''' </summary>
    Private Sub PlaceImageBelow(ByVal sImageName As String)
        ' 1.0 leaves images that are 500 pixels wide or narrower at their natural size.
        Dim dScale As Double = 1.0 'default image size
        If System.IO.File.Exists(sImageName) Then


            'resize
            Using bolImage = New Bitmap(sImageName)


            ' The divider row spans three columns and uses a fixed image path, while the picture
            ' row below it has a single centred cell.
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td colspan=" + Chr(34) + "3" + Chr(34) + ">" & vbCrLf
            sBodyText += "<div><img src=""" & "images/grdGreen.png" & Chr(34) & "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & """ />" & "</div>" & vbCrLf

            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf


            sBodyText += "<tr>" & vbCrLf

            'Size the image if it is too big
            If bolImage.Width > 500 Then dScale = (bolImage.Width - 500) / 500 + 1

            sBodyText += "<td align=" & Chr(34) & "center" & Chr(34) & ">" & vbCrLf

            ' For widths above 500 the scale works out to width / 500, so the shown width is
            ' always 500 and the height keeps the aspect ratio. For example, a 1200 by 800 image
            ' gives dScale 2.4, which becomes width 500 and height 333 after CInt. Height alone is
            ' never limited, so a narrow, tall image stays full height. The src is sImageName
            ' exactly as it was checked on disk.
            sBodyText += "<div><img src=""" & sImageName & Chr(34) & "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & " width=""" & CInt(bolImage.Width / dScale) & Chr(34) & " height=""" & CInt(bolImage.Height / dScale) & Chr(34) & " />" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            End Using
        End If
    End Sub
End Module
