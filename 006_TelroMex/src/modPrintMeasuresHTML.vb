' Builds printable HTML pages for a body-measurement chart, for a blank version of that chart to
' fill in by hand, and for a client record, then writes each page to the file path the caller
' gives. Each public entry point clears the shared sBodyText buffer, appends the head and tables
' in a fixed order, hands the buffer to PrintCompanyInfo for the footer, and then saves it with a
' StreamWriter. The private helpers add to the same module-level buffer rather than returning
' strings, so they only make sense while one of those entry points is running. Data comes from
' shared records such as udtMeas, udtGlobal, udtOptionalChart, udtClient and udtCompany, which
' must be loaded before the call.
Imports System.IO


''' <summary>
''' All procedures share the Private fields below. Two page builds running at the same time would
''' interleave their output in sBodyText, so each build must finish before the next one starts.
''' </summary>
Module modPrintMeasuresHTML
    ''' <summary>
    ''' Accumulates the whole HTML document. The three Friend page builders reset it to an empty
    ''' string. The private helpers only append to it, and the finished text goes to disk once the
    ''' page is closed.
    ''' </summary>
    Private sBodyText As String = ""
    Private sHTMLName As String = ""
    ''' <summary>
    ''' Relative image path for the divider picture of the row being emitted. It is reassigned just
    ''' before each divider, so its current value matters only for the next img tag written.
    ''' </summary>
    Private sBorderImage As String = ""
    ''' <summary>
    ''' Caption shown under a body photo. LoadMeasPics sets it and passes it to PlaceImageBelow.
    ''' </summary>
    Private sImageTitle As String = ""
    ''' <summary>
    ''' Full path of the image being placed. PrintCompanyInfo also overwrites it with the logo path,
    ''' so it holds no lasting value between calls.
    ''' </summary>
    Private sImageName As String = ""

    ''' <summary>
    ''' Renders the current measurement chart in udtMeas as a table. Rows are the header, program,
    ''' optional date, units, optional seated flag, core measurements, then the body-type-specific
    ''' rows. After that come the optional-data rows, notes, photos and the company footer. Every
    ''' length is scaled by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits places. The file is
    ''' written only when sHTMLName is non-empty, so an empty name builds the page in memory and
    ''' discards it.
    ''' </summary>
    Friend Sub PrintMeasurementsHTML(ByVal sHTMLName As String)
        ' Always True. The seated-figure comparison below therefore reduces to "SeatedFigure is
        ' True".
        Dim bPlaceImages As Boolean = True
        ' The stylesheet name is relative, so a browser resolves it against the folder of the
        ' saved HTML file. The stylesheet must sit next to that file for the classes used below to
        ' take effect.
        Dim sStyleSheet As String = "clients.css"

        ' Start from an empty buffer so that text from an earlier page build is not carried into
        ' this page.
        sBodyText = ""
        'build the web page
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        ' The chart name is inserted verbatim into both the window title and the visible header.
        sBodyText &= "<title>Body Measurements: " & udtMeas.ChartName & "</title>" & vbCrLf
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"">" & vbCrLf
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        ' The style classes referenced throughout (textHeader, textMeasLabel, textMeasData,
        ' center) come from this linked sheet.
        sBodyText &= "<link href= " & sStyleSheet & " rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf

        sBodyText &= "<body>" & vbCrLf

        ' Blue divider under the page header. The image paths are relative in the same way as the
        ' stylesheet.
        sBorderImage = "images/grdBlueLg.png"

        ' Opens the main measurement table. It is closed later, either by
        ' PrintOptionalMeasurements or by the Else branch after the optional-data check, so
        ' exactly one closing tag is written on either path.
        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        ' Spanning three columns lets the header and divider stretch across the label and data
        ' columns below.
        sBodyText &= "<td  colspan=""3"">" & vbCrLf
        sBodyText &= "<div class=""textHeader"">Body Measurements: " & udtMeas.ChartName & "</div>" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center"" alt=""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Program:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The program row always shows a fixed program name, independent of any record data.
        sBodyText &= "<div class=""textMeasData"">Cameo v7</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' The date row is omitted when DateEntered is an empty string, so charts without a saved
        ' date show no blank date line.
        If udtMeas.DateEntered <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Date Saved:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & udtMeas.DateEntered & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Units:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Only unit codes 0 and 1 produce text. Any other value of iUnits leaves the data cell
        ' empty while still printing the "Units:" label.
        Select Case udtGlobal.iUnits
            Case 0      'Inches
                sBodyText &= "<div class=""textMeasData"">Inches</div>" & vbCrLf
            Case 1      'Centimeters
                sBodyText &= "<div class=""textMeasData"">Centimeters</div>" & vbCrLf
        End Select

        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' Because bPlaceImages is True, the "Seated Figure: Yes" row appears only for seated
        ' charts. Nothing is printed for non-seated ones.
        If udtMeas.SeatedFigure = bPlaceImages Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Seated Figure:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">Yes</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' A green divider separates the chart information rows from the measurement rows.
        sBorderImage = "images/grdGreenLg.png"

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center"" alt=""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Chest Circumference:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Each stored measurement is multiplied by dUnits and then rounded with Math.Round to
        ' RoundUnits decimals, which uses banker's rounding by default. For example, with dUnits 1
        ' and RoundUnits 1, a stored 10.25 prints as 10.2, not 10.3. Math.Round throws if
        ' RoundUnits is negative or beyond the supported digit count. The number is turned into
        ' text with the current culture, so the decimal separator follows the machine's settings.
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.ChestCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Center Back Length:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The same scale-then-round rule applies to every numeric measurement row. Changing dUnits
        ' or RoundUnits affects all rows together.
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.Cb * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Back Shoulder Width:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Back Shoulder Slope:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BSlope * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Neck Circumference:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.NeckCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Natural Waist:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Hip Circumference:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.HipCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Crotch Length:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.CrotchLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Shoulder to Wrist:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.ShWrist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Bicep Circumference:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.Bicep * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Height:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Height goes through the same scaling as the circumference and length values.
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.Height * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' The Age row appears only when BodyType is 2. Age is printed as stored, without the
        ' dUnits scaling or rounding applied to lengths.
        If udtGlobal.BodyType = 2 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Age:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & udtMeas.Age & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The bust-related block of eight rows appears only when BodyType is 0. Any other body
        ' type skips all of them.
        If udtGlobal.BodyType = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bust Depth:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bust Point:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bra Cup Size:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' Cup size is printed as stored text, with no unit scaling.
            sBodyText &= "<div class=""textMeasData"">" & udtMeas.BraCupSize & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bra Bust Circumference:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BraBustCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bra Bust Point:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BraBustPt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bust Mound:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BustMound * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bust Curve:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BustCurve * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bust Radius:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BustRadius * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

        End If

        'optional data
        LoadOptionalMeasurementChart()
        ' LoadOptionalMeasurementChart runs first so that udtOptionalChart holds the optional
        ' values before they are tested or printed. VB's And evaluates both sides, so
        ' CheckForOptionalMeasurementRecord is called even when OptionalDataFlag is False.
        ' Switching to AndAlso would change that call pattern.
        If udtGlobal.OptionalDataFlag = True And CheckForOptionalMeasurementRecord() = True Then
            ' PrintOptionalMeasurements adds its rows to the still-open main table and writes the
            ' closing table tag itself.
            PrintOptionalMeasurements()
        Else
            ' Without optional data, the main table is closed here instead, so the notes and photo
            ' tables that follow are not nested inside it.
            sBodyText &= "</table>" & vbCrLf
        End If

        'notes
        If udtMeas.Notes <> "" Then
            ' Notes get their own two-column table after the main one. The text is inserted as-is
            ' and only when non-empty.
            sBodyText &= "<table>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div  class=""textMeasLabel"">Notes:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & udtMeas.Notes & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>" & vbCrLf
        End If
        'body photos
        If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then
            ' LoadMeasPics writes rows only, so this code opens and closes the table around them.
            ' The same three-photo condition is checked again inside LoadMeasPics.
            sBodyText &= "<table>" & vbCrLf
            ' Photo rows are appended to sBodyText by LoadMeasPics and PlaceImageBelow, not
            ' returned.
            LoadMeasPics()
            sBodyText &= "</table>" & vbCrLf
        End If

        ' The module buffer is passed ByRef, so the footer tables PrintCompanyInfo appends to its
        ' parameter end up in sBodyText itself.
        PrintCompanyInfo(sBodyText)

        sBodyText &= "</body>" & vbCrLf
        sBodyText &= "</html>" & vbCrLf

        ' An empty file name skips the save. The page text is still left in sBodyText until the
        ' next build resets it.
        If sHTMLName <> "" Then

            ' Passing False for append makes the StreamWriter overwrite any existing file of that
            ' name. Its default encoding is UTF-8, matching the charset declared in the page head.
            Using outfile As New StreamWriter(sHTMLName, False)
                Dim sText As String = sBodyText
                ' WriteLine adds one line terminator after the closing html tag. The Using block
                ' disposes the writer, which flushes and closes the file.
                outfile.WriteLine(sText)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Appends the optional-measurement rows to the already open main table and then closes it. The
    ''' caller must have opened the table and loaded udtOptionalChart first. A field equal to zero
    ''' is treated as "not measured" and its row is left out, so a genuine zero value is never
    ''' shown.
    ''' </summary>
    Private Sub PrintOptionalMeasurements()

        ' The optional section reuses the blue divider, set here because sBorderImage was left
        ' green by the caller.
        sBorderImage = "images/grdBlueLg.png"

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textHeader"" colspan=""3"">" & vbCrLf
        sBodyText &= "<div>Optional Data</div>" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center"" alt=""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' Each standard optional field is printed only when it is non-zero. An optional chart with
        ' all zeros produces just the "Optional Data" heading.
        If udtOptionalChart.ShortLength <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Center Back/Top Length:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' Same scaling and rounding as the main rows. For example, with dUnits 1 and
            ' RoundUnits 0, a stored 24.5 prints as 24, because Math.Round rounds the midpoint to
            ' even.
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.ShortLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.KneeLength <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Center Back/Knee Length:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.KneeLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.FloorLength <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Center Back/Floor Length:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.FloorLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.InseamLength <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Pant Inseam Length:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.InseamLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.KneeDepth <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Knee Depth:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.SideseamFloor <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Sideseam to Floor:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.SideseamFloor * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.UnderBust <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Underbust Circum:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.UnderBust * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The row labelled "Low Waist Circum" shows the HighHipCir field. The label text and the
        ' field come from different names, so keep them paired when editing.
        If udtOptionalChart.HighHipCir <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Low Waist Circum:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.HighHipCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.ElbowLength <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Underarm to Elbow:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.ElbowLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.WristLength <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Underarm to Wrist:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.WristLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The ten user-defined measurements take their labels from MeasText1 to MeasText10. Their
        ' visibility depends on the numeric value, not on the label, so a value with an empty
        ' label still prints with just a colon as its label.
        If udtOptionalChart.Meas1 <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">" & udtOptionalChart.MeasText1 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.Meas1 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.Meas2 <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">" & udtOptionalChart.MeasText2 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.Meas2 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.Meas3 <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">" & udtOptionalChart.MeasText3 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.Meas3 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.Meas4 <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">" & udtOptionalChart.MeasText4 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.Meas4 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.Meas5 <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">" & udtOptionalChart.MeasText5 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.Meas5 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.Meas6 <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">" & udtOptionalChart.MeasText6 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.Meas6 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.Meas7 <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">" & udtOptionalChart.MeasText7 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.Meas7 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.Meas8 <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">" & udtOptionalChart.MeasText8 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.Meas8 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.Meas9 <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">" & udtOptionalChart.MeasText9 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.Meas9 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.Meas10 <> 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">" & udtOptionalChart.MeasText10 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtOptionalChart.Meas10 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' Closing the main table here is why PrintMeasurementsHTML skips its own closing tag on
        ' this path.
        sBodyText &= "</table>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Builds the same layout as PrintMeasurementsHTML but with underscore placeholders in place of
    ''' values, so the page can be printed and filled in by hand. It reads udtGlobal for body type
    ''' and optional flag and checks udtMeas only for whether a date row appears. It does not load
    ''' the company record, so udtCompany must already hold the footer data. Like the filled chart,
    ''' it saves only when sHTMLName is non-empty.
    ''' </summary>
    Friend Sub PrintBlankMeasurementChartHTML(ByVal sHTMLName As String)
        sBodyText = ""
        'build the web page
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        ' The title and header carry no chart name, since the blank form belongs to no particular
        ' record.
        sBodyText &= "<title>Body Measurements</title>" & vbCrLf
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"">" & vbCrLf
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        ' The same relative stylesheet as the filled chart, written inline instead of through a
        ' variable.
        sBodyText &= "<link href=clients.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf
        sBodyText &= "<body>" & vbCrLf
        sBorderImage = "images/grdBlueLg.png"

        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td  class=""textHeader"" colspan=""3"">" & vbCrLf
        sBodyText &= "<div>Body Measurements</div>" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center"" alt=""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Program:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The fixed placeholder stands in for every value on this form, including the program and
        ' units rows.
        sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' Whether the date placeholder appears still depends on the currently loaded udtMeas
        ' record, so the blank form's layout can vary with whichever chart was last loaded.
        If udtMeas.DateEntered <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Date Saved:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Units:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' Unlike the filled chart, the seated-figure row is always printed so it can be filled in
        ' either way.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Seated Figure:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBorderImage = "images/grdGreenLg.png"

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center"" alt=""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Chest Circumference:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Center Back Length:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Back Shoulder Width:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Back Shoulder Slope:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Neck Circumference:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Natural Waist:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Hip Circumference:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Crotch Length:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Shoulder to Wrist:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Bicep Circumference:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Height:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' The Age placeholder follows the same BodyType 2 rule as the filled chart.
        If udtGlobal.BodyType = 2 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Age:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The bust placeholder block follows the same BodyType 0 rule, so the two forms list the
        ' same rows for a given body type.
        If udtGlobal.BodyType = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bust Depth:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bust Point:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bra Cup Size:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bra Bust Circumference:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bra Bust Point:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bust Mound:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bust Curve:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bust Radius:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">_________</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

        End If

        ' Only the global flag is checked here. No optional record is loaded or required, so the
        ' labels come from whatever udtOptionalChart currently holds.
        If udtGlobal.OptionalDataFlag = True Then
            PrintBlankOptionalMeasurements()
        End If

        ' PrintBlankOptionalMeasurements leaves the table open, so the main table is closed here
        ' on both paths.
        sBodyText &= "</table>" & vbCrLf

        sBorderImage = "images/grdGrayLg.png"
        ' Appends the company footer into sBodyText through the ByRef parameter. It picks its own
        ' divider image, replacing the value set just before.
        PrintCompanyInfo(sBodyText)

        sBodyText &= "</body>" & vbCrLf
        sBodyText &= "</html>" & vbCrLf

        ' As with the filled chart, an empty name skips writing the file.
        If sHTMLName <> "" Then
            Using outfile As New StreamWriter(sHTMLName, False)
                Dim sText As String = sBodyText
                outfile.WriteLine(sText)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Appends placeholder rows for the optional section to the open table without closing it,
    ''' since PrintBlankMeasurementChartHTML closes it afterwards. The ten standard optional rows
    ''' are always written. Each custom row depends only on whether its DMeasText label is
    ''' non-empty.
    ''' </summary>
    Private Sub PrintBlankOptionalMeasurements()

        ' Blue divider for the optional heading, matching the filled version.
        sBorderImage = "images/grdBlueLg.png"

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textHeader"" colspan=""3"">" & vbCrLf
        sBodyText &= "<div>Optional Data</div>" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center"" alt=""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' The standard optional rows have no value to test on a blank form, so every one of them
        ' is printed.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' These rows use the textLabel and textData classes rather than the textMeasLabel and
        ' textMeasData classes used in the rest of the measurement pages, so they take their
        ' styling from different rules in the stylesheet.
        sBodyText &= "<div class=""textLabel"">Center Back/Top Length:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Center Back/Knee Length:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Center Back/Floor Length:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Pant Inseam Length:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Knee Depth:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Sideseam to Floor:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Underbust Circum:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Low Waist Circum:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Underarm to Elbow:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Underarm to Wrist:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' Custom rows are driven by the DMeasText labels, not the MeasText labels used on the
        ' filled chart. A custom measurement with no DMeasText label is left off the blank form.
        If udtOptionalChart.DMeasText1 <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">" & udtOptionalChart.DMeasText1 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.DMeasText2 <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">" & udtOptionalChart.DMeasText2 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.DMeasText3 <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">" & udtOptionalChart.DMeasText3 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.DMeasText4 <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">" & udtOptionalChart.DMeasText4 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.DMeasText5 <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">" & udtOptionalChart.DMeasText5 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.DMeasText6 <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">" & udtOptionalChart.DMeasText6 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.DMeasText7 <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">" & udtOptionalChart.DMeasText7 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.DMeasText8 <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">" & udtOptionalChart.DMeasText8 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.DMeasText9 <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">" & udtOptionalChart.DMeasText9 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtOptionalChart.DMeasText10 <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">" & udtOptionalChart.DMeasText10 & ": </div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">_________</div>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Adds a heading row and up to three photo rows (front, side, back) to the table the caller
    ''' has opened. Each photo path is built by prefixing the value in sSlash to the stored file
    ''' name. A photo is placed only if File.Exists finds it, so missing files are skipped silently.
    ''' Any exception is reported without a dialog, and rows appended before the failure stay in the
    ''' page.
    ''' </summary>
    Private Sub LoadMeasPics()
        Dim sPhotoPath As String = ""
        ' Starts as a one-character string and is passed to GetReportsFilePath. Its value after
        ' that call is used as the prefix for every photo path below.
        Dim sSlash As String = "'"

        Try
            ' Called with the "Chart" category. sPhotoPath receives the second argument but is not
            ' used afterwards in this routine.
            GetReportsFilePath("Chart", sPhotoPath, sSlash)
            ' Repeats the caller's check so that the heading row is never written without at least
            ' one photo name.
            If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then
                sBorderImage = "images/grdBlueLg.png"
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textHeader"">Body Photos</div>" & vbCrLf
                sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center"" alt=""""" & " /></div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                If udtMeas.Photo1 <> "" Then
                    ' The image path is plain concatenation of the prefix and the stored name, so
                    ' any separator between folder and file name must already be in one of them.
                    sImageName = sSlash & udtMeas.Photo1
                    sImageTitle = "Front View"
                    ' A photo whose file is missing adds no row, and the heading still appears
                    ' even if all three are missing.
                    If File.Exists(sImageName) = True Then
                        ' Front, side and back are placed in that order, each in its own row
                        ' centered under the last.
                        PlaceImageBelow(sImageName, sImageTitle)
                    End If
                End If
                If udtMeas.Photo2 <> "" Then
                    sImageName = sSlash & udtMeas.Photo2
                    sImageTitle = "Side View"
                    If File.Exists(sImageName) = True Then
                        PlaceImageBelow(sImageName, sImageTitle)
                    End If
                End If
                If udtMeas.Photo3 <> "" Then
                    sImageName = sSlash & udtMeas.Photo3
                    sImageTitle = "Back View"
                    If File.Exists(sImageName) = True Then
                        PlaceImageBelow(sImageName, sImageTitle)
                    End If
                End If
            End If

        Catch ex As Exception
            ' The reported name comes from reflection, so it stays correct if the method is
            ' renamed.
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' The error is handled without a dialog and the page build continues with whatever was
            ' appended before the exception.
            GeneralErrorNoDialog(ThisMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Renders the current client record in udtClient as a label/value table, followed by an
    ''' optional photo table and the company footer. Unlike the measurement pages, it loads the
    ''' company record itself and always writes the file. An empty sHTMLName makes the StreamWriter
    ''' constructor throw an ArgumentException.
    ''' </summary>
    Friend Sub PrintClientHTML(ByVal sHTMLName As String)
        Dim sPhotoName As String = ""
        Dim sPhotoTitle As String = ""
        Dim sPhotoPathName As String = ""
        Dim sPhotoPath As String = ""

        ' Loads udtCompany before the page is built, since PrintCompanyInfo reads it at the end.
        LoadCompanyInfo()
        sBodyText = ""
        'build the web page
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf

        sBodyText &= "<head>" & vbCrLf
        ' The title joins last and first name with an underscore, while the visible header below
        ' shows first then last name with a space.
        sBodyText &= "<title>Client Record: " & udtClient.LastName & "_" & udtClient.FirstName & "</title>" & vbCrLf
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        sBodyText &= "<link href=clients.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf

        sBodyText &= "<body>" & vbCrLf
        sBorderImage = "images/grdBlueLg.png"

        sBodyText &= "<table>"
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        ' Client names are inserted verbatim into the header.
        sBodyText &= "<div class=""textHeader"">Client Record: " & udtClient.FirstName & " " & udtClient.LastName & "</div>" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center"" alt=""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textClientLabel"">Date:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The date row is always printed, even when DateEntered is empty, unlike the other client
        ' fields.
        sBodyText &= "<div class=""textClientData"">" & udtClient.DateEntered & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' Each contact field below gets a row only when it is non-empty, so a sparse record yields
        ' a short table.
        If udtClient.CompanyName <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Company:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtClient.CompanyName & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtClient.Title <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Title:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtClient.Title & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtClient.Address1 <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Address:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtClient.Address1 & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The second address line also carries the label "Address:", so both lines appear under
        ' the same label.
        If udtClient.Address2 <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Address:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtClient.Address2 & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtClient.City <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">City:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtClient.City & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtClient.State <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">State:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtClient.State & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtClient.Zip <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Zip/Postal Code:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtClient.Zip & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtClient.Country <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Country:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtClient.Country & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtClient.Telephone <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Telephone:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtClient.Telephone & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtClient.Fax <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Fax:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtClient.Fax & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtClient.Email <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Email:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtClient.Email & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtClient.URL <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Website:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtClient.URL & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtClient.Notes <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Notes:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtClient.Notes & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textClientLabel"">Active:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' GetYesNo turns the ChartActive value into the text shown. This row is always present and
        ' closes the first client table.
        sBodyText &= "<div class=""textClientData"">" & GetYesNo(udtClient.ChartActive) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>"

        sBorderImage = "images/grdGreenLg.png"

        ' A separate table is always opened and closed for the photo section, even when there is
        ' no photo, which leaves an empty table in the output.
        sBodyText &= "<table>" & vbCrLf
        ' The divider and photo appear only when a photo file name is stored.
        If udtClient.Photo <> "" Then
            ' Called with the "Client" category. sPhotoPathName receives the third argument, which
            ' becomes the prefix for the photo path.
            GetReportsFilePath("Client", sPhotoPath, sPhotoPathName)
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td  class=""textHeader""" & " colspan=""3"">" & vbCrLf
            sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center"" alt=""""" & " /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            ' As in LoadMeasPics, the path is plain concatenation of the returned prefix and the
            ' stored file name.
            sPhotoName = sPhotoPathName & udtClient.Photo
            ' &nbsp; keeps the first and last name together on one line under the photo.
            sPhotoTitle = udtClient.FirstName & "&nbsp;" & udtClient.LastName
            ' A missing photo file leaves only the green divider row in the photo table.
            If File.Exists(sPhotoName) = True Then
                PlaceImageBelow(sPhotoName, sPhotoTitle)
            End If
        End If

        sBodyText &= "</table>" & vbCrLf
        PrintCompanyInfo(sBodyText)

        sBodyText &= "</body>"
        sBodyText &= "</html>"

        ' Saved unconditionally, overwriting any existing file. Closing tags here are appended
        ' without line breaks, and WriteLine adds the final newline.
        Using outfile As New StreamWriter(sHTMLName, False)
            Dim sText As String = sBodyText
            outfile.WriteLine(sText)
        End Using

    End Sub

    ''' <summary>
    ''' Appends the company footer: a gray divider table, then one row with the company's contact
    ''' lines and, when a logo file exists, a scaled logo cell. The buffer parameter is ByRef and
    ''' shadows the module field, so callers pass sBodyText and the additions land there. It also
    ''' overwrites the module fields sBorderImage and sImageName.
    ''' </summary>
    Friend Sub PrintCompanyInfo(ByRef sBodyText As String)
        ' Doubles so that the scale factors below can be fractional. They start at 1, which means
        ' "no scaling".
        Dim iX As Double = 1
        Dim iY As Double = 1
        Dim sFooterClass As String = ""

        ' Landscape mode picks a wider divider image and a separate footer class, so orientation
        ' is decided by the global flag at the moment the footer is built.
        If gbLandscapeMode Then
            sBorderImage = "images/grdGrayXLg.png"
            sFooterClass = "class=""textStyleFooterLandscape"""
        Else
            sBorderImage = "images/grdGrayLg.png"
            sFooterClass = "class=""textStyleFooter"""
        End If

        ' The divider sits in its own table spanning four columns, ahead of the contact table.
        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td " & "colspan=""4"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>"
        sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center"" alt=""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>" & vbCrLf

        'now account info
        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        ' The footer class string carries its own class attribute text and is inserted straight
        ' into the cell tag.
        sBodyText &= "<td " & sFooterClass & ">" & vbCrLf

        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        ' The company name line is always written, even when the name is empty.
        sBodyText &= "<div>" & udtCompany.Name & "</div>" & vbCrLf
        If udtCompany.Address1 <> "" Then
            ' Gated on Address1 only, so Address2 is appended after a non-breaking space whether
            ' or not it is empty.
            sBodyText &= "<div>" & udtCompany.Address1 & "&nbsp;" & udtCompany.Address2 & "</div>" & vbCrLf
        End If
        If udtCompany.City <> "" Then
            ' Printed when City is set. State and ZipCode follow on the same line, separated by
            ' non-breaking spaces.
            sBodyText &= "<div>" & udtCompany.City & "&nbsp;" & udtCompany.State & "&nbsp;" & udtCompany.ZipCode & "</div>" & vbCrLf
        End If
        If udtCompany.Phone <> "" Then
            ' Printed when Phone is set, with Fax appended on the same line.
            sBodyText &= "<div>" & udtCompany.Phone & "&nbsp;" & udtCompany.Fax & "</div>" & vbCrLf
        End If
        ' Email and website are always written as one line with a slash between them, even if both
        ' are empty.
        sBodyText &= "<div>" & udtCompany.Email & "&nbsp;" & "/" & "&nbsp;" & udtCompany.Website & "</div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf

        ' The logo cell is added only when a logo name is set and the file exists under the system
        ' path's Styles\Reports folder. Otherwise the footer row has just the contact cell.
        If udtCompany.Logo <> "" Then
            ' The logo path is absolute, built from gsSystemPath, unlike the relative divider
            ' images, and it goes into the img tag as that full file path.
            sImageName = gsSystemPath & "\Styles\Reports\" & udtCompany.Logo
            If File.Exists(sImageName) Then
                ' The bitmap is opened only to read its pixel size. Disposing it through Using
                ' releases the file handle once the cell is written.
                Using bPicture As New Bitmap(sImageName)
                iY = 1
                iX = 1

                ' The height and width are scaled separately to 75 pixels, since (h - 75) / 75 + 1
                ' equals h / 75. A 300 by 150 logo gets iX = 4 and iY = 2 and is drawn at 75 by
                ' 75. A 60 by 40 logo keeps factors of 1 and its own size.
                If bPicture.Height > 75 Then
                    iY = (bPicture.Height - 75) / 75 + 1
                End If

                If bPicture.Width > 75 Then
                    iX = (bPicture.Width - 75) / 75 + 1
                End If

                sBodyText &= "<td " & sFooterClass & "colspan=""3""" & " align=""center"">" & vbCrLf
                ' The written width and height are the pixel sizes divided by the factors and
                ' converted with CInt, which rounds halves to even.
                sBodyText &= "<div>" & "<img src=" & """" & sImageName & """" & "alt=""vendor.example"" " & "width=" & """" & CInt(bPicture.Width / iX) & """" & " height=" & """" & CInt(bPicture.Height / iY) & """" & " /></div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                End Using
            End If
        End If
        ' The row and table close here whether or not the logo cell was added.
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Appends one table row holding an image and its caption to sBodyText. The image is scaled so
    ''' that its width is at most 700 pixels. Callers must already have opened a table. The image
    ''' path is written into the src attribute as given, so the page points at that file on disk.
    ''' </summary>
    Private Sub PlaceImageBelow(ByVal sImageName As String, ByVal sImageTitle As String)
        Dim iY As Double = 1
        ' Checked again even though callers test existence first, so a file removed in between
        ' produces no row and no exception.
        If File.Exists(sImageName) Then
            Using bPicture As New Bitmap(sImageName)
            ' The factor (w - 700) / 700 + 1 equals w / 700, so wide images end up 700 pixels wide
            ' with height scaled by the same factor. A 1400 by 1050 photo becomes 700 by 525, and
            ' a 1000 by 600 one becomes 700 by 420. Images 700 wide or less keep their native
            ' size.
            If bPicture.Width > 700 Then
                iY = (bPicture.Width - 700) / 700 + 1
            End If

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td align=""center"">" & vbCrLf
            ' Using one factor for both dimensions keeps the aspect ratio. CInt rounds each result
            ' to a whole pixel count.
            sBodyText &= "<div>" & "<img src=" & """" & sImageName & """" & "class=""center""alt=""""" & " width=" & """" & CInt(bPicture.Width / iY) & """ height=""" & CInt(bPicture.Height / iY) & """ /></div>" & vbCrLf
            ' The caption is inserted as-is, so markup such as the non-breaking space in a
            ' client's name is rendered by the browser.
            sBodyText &= "<div class=""textImage"">" & sImageTitle & "</div>"
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            End Using
        End If
    End Sub

End Module
