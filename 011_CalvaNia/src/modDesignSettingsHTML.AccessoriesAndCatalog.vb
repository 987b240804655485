' Builds two static HTML pages, a style summary and a style catalog, by appending markup to the
' shared module-level string sBodyText and writing it to a file under gsSystemPath\Contents\HTML.
' The summary opens a two-column table and writes the title, date and units rows. It then calls
' SeamsAndEaseHTML and AccessoryDesignSettings, which add their rows to that same open table
' before the caller closes it and adds the optional notes, drawings, pictures and footer tables.
' The catalog writes a header row, then a border row through PlaceBorderImage, and passes the
' buffer to LoadStyleCatalog. Every helper writes into the shared sBodyText and sBorderImage, so
' each generator clears the buffer first and calls the helpers only between the table tags it
' opens and closes.
Imports System.IO

Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Builds Summary.htm for the current accessory style from udtStyle, udtStyleText, udtAccess,
    ''' udtSetting and udtGlobal, then writes the whole page in one step at the end.
    ''' </summary>
    Friend Sub AccesoriesDesignSettingsHTML()
        Dim sw As StreamWriter
        ' The blue divider is used by the title row only; it is swapped for the gray image before
        ' the footer, so the module-level value ends as gray once this runs.
        sBorderImage = "images/grdBlue.png"
        ' Clearing the shared buffer is required: without it, text from the last generated page
        ' would be written ahead of this page's doctype.
        sBodyText = ""
        'write head of summary.htm
        sBodyText = sBodyText + "<!doctype html>" + vbCrLf
        sBodyText = sBodyText + "<html>" + vbCrLf
        sBodyText = sBodyText + "<head>" + vbCrLf
        ' The browser title comes from udtStyle.StyleName, while the visible heading below comes
        ' from udtStyleText.UStyle.
        sBodyText = sBodyText + "<title>Style Summary: " & udtStyle.StyleName & "</title>" & vbCrLf
        ' The X-UA-Compatible meta asks Internet Explorer to use its newest rendering mode.
        sBodyText = sBodyText + "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & " >" + vbCrLf
        sBodyText = sBodyText + "<meta http-equiv=" + Chr(34) + "Content-Type" + Chr(34) + " content=" + Chr(34) + "text/html; charset=utf-8" + Chr(34) + ">" + vbCrLf
        ' The stylesheet path is relative, so summary.css must sit in the same folder as
        ' Summary.htm.
        sBodyText = sBodyText + "<link href=summary.css rel=" + Chr(34) + "stylesheet" + Chr(34) + " type=" + Chr(34) + "text/css" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "</head>" + vbCrLf
        sBodyText = sBodyText + "<body>" + vbCrLf
        'begin table and write title
        sBodyText = sBodyText + "<table>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "<div>&nbsp;</div>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textHeader" + Chr(34) + ">Style Summary: " & udtStyleText.UStyle & "</div>" + vbCrLf
        sBodyText = sBodyText + "<div>&nbsp;</div>" + vbCrLf
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + " class=" + Chr(34) + "center" + Chr(34) + " alt=" + Chr(34) & Chr(34) & " /></div>" & vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Date:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' Today has a midnight time part, so CStr gives only the short date, formatted for the
        ' current culture.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & CStr(Today) & "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Units:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf

        sBodyText = sBodyText + "<td>" + vbCrLf
        ' A value of 0 prints Inches and 1 prints Centimeters. Any other value leaves the data
        ' cell empty, but the cell and row are still closed, so the table stays well formed.
        Select Case udtGlobal.iUnits
            Case 0
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">Inches</div>" & vbCrLf
            Case 1
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">Centimeters</div>" & vbCrLf
        End Select
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        ' Seam and ease rows must go in after the units row and before the accessory rows, because
        ' all three add to the same open table. The argument 9 is passed through unchanged.
        Call SeamsAndEaseHTML(9)
        Call AccessoryDesignSettings()
        ' A spacer row goes after the accessory rows, then the first table is closed before any
        ' optional tables begin.
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div>&nbsp;</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "</table>" + vbCrLf
        'did we write a description or notes
        If udtStyle.Description <> "" Or udtStyle.Notes <> "" Then
            sBodyText = sBodyText + "<table>" + vbCrLf
            If udtStyle.Description <> "" Then
                sBodyText = sBodyText + "<tr align=" + Chr(34) + "left" + Chr(34) + ">"
                sBodyText = sBodyText + "<td class=" + Chr(34) + "textNotes" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">"
                sBodyText = sBodyText + "<div>&nbsp;</div>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">&nbsp;&nbsp;&nbsp;&nbsp;Style Description:</div>" + vbCrLf
                sBodyText = sBodyText + "<br />"
                sBodyText = sBodyText + "&nbsp;&nbsp;" + udtStyle.Description + "<br />"
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
            End If
            If udtStyle.Notes <> "" Then
                sBodyText = sBodyText + "<tr align=" + Chr(34) + "left" + Chr(34) + ">"
                sBodyText = sBodyText + "<td class=" + Chr(34) + "textNotes" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">"
                sBodyText = sBodyText + "<div>&nbsp;</div>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">&nbsp;&nbsp;&nbsp;&nbsp;Notes:</div>" + vbCrLf
                sBodyText = sBodyText + "<br />"
                sBodyText = sBodyText + "&nbsp;&nbsp;" + udtStyle.Notes + "<br />"
                ' The Notes row ends with an extra spacer div that the Description row does not
                ' have, which leaves space before the following tables.
                sBodyText = sBodyText + "<div>&nbsp;</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
            End If
            sBodyText = sBodyText + "</table>" + vbCrLf
        End If
        ' Technical drawings are added only when the page is being generated for the catalog,
        ' print or save forms. Any other gsFormFlag value, including an empty one, reaches the
        ' empty Case Else and skips the drawings table.
        Select Case gsFormFlag
            Case "frmCatalog", "frmPrint", "frmSave"
                sBodyText = sBodyText + "<table>" & vbCrLf
                Call LoadTechDrawings()
                sBodyText = sBodyText + "</table>" & vbCrLf
            Case Else
        End Select

        ' The picture table is written if any one of the three view paths is non-empty.
        ' LoadStylePics adds its rows inside the table tags written here.
        If udtStyle.FrontView <> "" Or udtStyle.BackView <> "" Or udtStyle.SideView <> "" Then
            sBodyText = sBodyText + "<table>" & vbCrLf
            Call LoadStylePics()
            sBodyText = sBodyText + "</table>" & vbCrLf
        End If
        'populate footer and close table
        sBorderImage = "images/grdGray.png"
        ' The footer divider reads the gray image assigned just above, because it uses the shared
        ' sBorderImage rather than a literal path.
        sBodyText = sBodyText + "<table>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + " class=" + Chr(34) + "center" + Chr(34) + " alt=" + Chr(34) & Chr(34) & " /></div>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textFooter" + Chr(34) + ">Copyright: 1995-Present Contoso Ltd.</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "</table>" + vbCrLf

        'end html doc
        sBodyText = sBodyText + "</body>" + vbCrLf
        sBodyText = sBodyText + "</html>" + vbCrLf
        ' Passing False overwrites any existing Summary.htm or creates it. The Contents\HTML
        ' folder must already exist, or the constructor throws. The default StreamWriter encoding
        ' is UTF-8 without a byte-order mark, which matches the charset declared in the head.
        sw = New System.IO.StreamWriter(gsSystemPath & "\Contents\HTML\Summary.htm", False)
        'write all of the code created for the summary.htm file
        Using sw
            ' WriteLine adds one trailing newline after the page. The Using block disposes the
            ' writer, which flushes and closes the file even if the write throws.
            sw.WriteLine(sBodyText)
        End Using
    End Sub
    ''' <summary>
    ''' Adds accessory rows to a two-column table that the caller must already have opened. Each
    ''' dimension row appears only when its flag is True. Its value is the stored measurement times
    ''' udtGlobal.dUnits, rounded to udtGlobal.RoundUnits decimals with Math.Round's default
    ''' round-half-to-even. For example, Length 10 with dUnits 2.54 and RoundUnits 1 shows 25.4, and
    ''' a product of 2.25 shows 2.2.
    ''' </summary>
    Friend Sub AccessoryDesignSettings()
        ' This spacer row has a single cell, which separates the accessory block from the seam and
        ' ease rows added before it.
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>"
        sBodyText = sBodyText + "&nbsp;"
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Style:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + udtStyleText.UStyle + "</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        ' The dimension flags are checked independently, so any mix of rows can appear, and the
        ' rows always come in the order written here.
        If udtAccess.bLength = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Length:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' CStr uses the current culture, so the decimal separator can be a comma on some
            ' systems.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.Length * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        If udtAccess.bWidth = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.Width * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        If udtAccess.bDepth = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Depth:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.Depth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        If udtAccess.bHeight = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Height:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.Height * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        If udtAccess.bDiameter = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Diameter:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.Diameter * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        If udtAccess.bCircum = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Circumference:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.Circum * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        If udtAccess.bOpenHeight = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Opening Height:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.OpenHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        If udtAccess.bOpenWidth = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Opening Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.OpenWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        ' The pocket block appears only when Pocket1 is above zero, and zero or negative skips it.
        ' Its sizes go through CInt instead of Math.Round with RoundUnits, so they show as whole
        ' numbers with half-to-even rounding. For example, 6 times 2.54 gives 15.24, shown as 15,
        ' and 2.5 shows as 2.
        If udtStyle.Pocket1 > 0 Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>"
            sBodyText = sBodyText + "&nbsp;"
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Pocket Style:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + udtStyleText.Pocket1 + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Pocket Height:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' CInt throws OverflowException if the converted product falls outside the Integer
            ' range.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(CInt(udtSetting.PktHeight1 * udtGlobal.dUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Pocket Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(CInt(udtSetting.PktWidth1 * udtGlobal.dUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        ' The flap block follows the same pattern as the pocket block, but is controlled by
        ' Pocket5 and reads the PktHeight5 and PktWidth5 settings. It also shows whole numbers
        ' only.
        If udtStyle.Pocket5 > 0 Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>"
            sBodyText = sBodyText + "&nbsp;"
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Flap Style:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + udtStyleText.Pocket5 + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Flap Height:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(CInt(udtSetting.PktHeight5 * udtGlobal.dUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Flap Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(CInt(udtSetting.PktWidth5 * udtGlobal.dUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
    End Sub
    ''' <summary>
    ''' Adds a green divider row and a picture row for an image file. If the file does not exist,
    ''' nothing is added. The same path string is used both for the existence check and as the img
    ''' src.
    ''' </summary>
    Private Sub PlaceImageBelow(ByVal sImageName As String)
        Dim ImgPnt As Bitmap
        Dim iRatio As Double = 1
        If File.Exists(sImageName) = True Then
            ' The bitmap is loaded only to read its pixel width and height for the size
            ' attributes.
            ImgPnt = New Bitmap(sImageName)
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td colspan=" + Chr(34) + "3" + Chr(34) + ">" + vbCrLf
            sBodyText = sBodyText + "<div><img src=" + Chr(34) + "images/grdGreen.png" + Chr(34) + " class=" + Chr(34) + "center" + Chr(34) + " alt=" + Chr(34) & Chr(34) & " /></div>" & vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" & vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            ' Wide images are scaled down to about 500 pixels wide while keeping their
            ' proportions. ((w - 500) / 500) + 1 equals w / 500, so a 1200 by 900 image gets a
            ' ratio of 2.4 and is shown at 500 by 375. Images 500 pixels wide or less keep a ratio
            ' of 1 and their own size.
            If ImgPnt.Width > 500 Then
                iRatio = ((ImgPnt.Width - 500) / 500) + 1
            End If
            sBodyText = sBodyText + "<td align=" + Chr(34) + "center" + Chr(34) + ">" + vbCrLf
            ' Dividing by a Double gives a Double, and CInt rounds it to the nearest whole pixel.
            ' For example, 333 / 1.2 is 277.5, which becomes 278.
            sBodyText = sBodyText + "<div><img src=" + Chr(34) + sImageName + Chr(34) + " class=" + Chr(34) + "center" + Chr(34) + " alt=" + Chr(34) & Chr(34) & " width=" + Chr(34) & CStr(CInt(ImgPnt.Width / iRatio)) & Chr(34) & " height=" + Chr(34) & CStr(CInt(ImgPnt.Height / iRatio)) & Chr(34) + " /></div>" & vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            ' Disposing releases the file handle the Bitmap holds on the image.
            ImgPnt.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Builds catalog.htm. The header cell and border row span four columns, which suggests
    ''' four-column catalog rows.
    ''' </summary>
    Friend Sub GenerateCatalogHTML()
        Dim sw As StreamWriter
        ' The shared buffer is cleared so that no text from an earlier summary or catalog run ends
        ' up in this file.
        sBodyText = ""
        'write head of catalog.htm
        sBorderImage = "images/grdBlueLg.png"
        sBodyText = sBodyText + "<!doctype html>" + vbCrLf
        sBodyText = sBodyText + "<html>" + vbCrLf
        sBodyText = sBodyText + "<head>" + vbCrLf
        sBodyText = sBodyText + "<title>Style Catalog</title>" & vbCrLf
        sBodyText = sBodyText + "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & " >" + vbCrLf
        sBodyText = sBodyText + "<meta http-equiv=" + Chr(34) + "Content-Type" + Chr(34) + " content=" + Chr(34) + "text/html; charset=utf-8" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "<link href=catalog.css rel=" + Chr(34) + "stylesheet" + Chr(34) + " type=" + Chr(34) + "text/css" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "</head>" + vbCrLf
        sBodyText = sBodyText + "<body>" + vbCrLf
        'begin table and write title
        sBodyText = sBodyText + "<table>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td class=" + Chr(34) + "textHeader" + Chr(34) + " colspan=" + Chr(34) + "4" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textHeader" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">" + "Style Catalog" + "</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        ' The border row gets its image as a literal path, so the sBorderImage value assigned
        ' above is not read here.
        Call PlaceBorderImage("images/grdBlueLg.png")
        ' The closing tags below are added to sBodyText after this call, so the catalog body
        ' reaches the file only through what LoadStyleCatalog leaves in sBodyText.
        Call LoadStyleCatalog(sBodyText)
        'close table
        sBodyText = sBodyText + "</table>"
        'end html doc
        sBodyText = sBodyText + "</body>"
        ' These closing tags have no line breaks, unlike the summary page. The browser renders
        ' them the same way.
        sBodyText = sBodyText + "</html>"
        ' Overwrites or creates catalog.htm in the same folder as Summary.htm, so catalog.css must
        ' also sit there.
        sw = New System.IO.StreamWriter(gsSystemPath & "\Contents\HTML\catalog.htm", False)
        'write all of the code created for the Catalog.htm file
        Using sw
            sw.WriteLine(sBodyText)
        End Using
    End Sub

    ''' <summary>
    ''' Adds one full-width row that holds the given image. Its colspan of 4 matches the catalog
    ''' header, so the row spans the catalog table.
    ''' </summary>
    Private Sub PlaceBorderImage(ByVal sImageName As String)
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td colspan=" + Chr(34) + "4" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sImageName + Chr(34) + " class=" + Chr(34) + "center" + Chr(34) + " alt=" + Chr(34) & Chr(34) & " /></div>" & vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
    End Sub
End Module
