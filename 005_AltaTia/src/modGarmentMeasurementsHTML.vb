''' <summary>
''' Builds a standalone HTML page of finished garment dimensions from global measurement values and
''' writes it to Contents\HTML\Dimensions.htm under gsSystemPath. GarmentMeasurementsHTML writes the
''' document head and an opening table into the module field sBodyText. It then picks one Print sub
''' by giGarmentType and passes that field by reference, so the sub appends two-column label and
''' value rows straight into it, and finally closes the markup and saves the file. Each figure is a
''' global length scaled by udtGlobal.dUnits and rounded, and front and back figures are followed by
''' a total. The pant, skirt and two fitting branches also overwrite the globals gdFrontWaist and
''' gdBackWaist, and that change outlives the call.
''' </summary>
Module modGarmentMeasurementsHTML
    ''' <summary>
    ''' Holds the whole page while it is being built. GarmentMeasurementsHTML clears it at the start
    ''' of each run, so text from an earlier run never carries over. Every Print sub takes a ByRef
    ''' parameter with this same name, which hides the field inside the sub. When
    ''' GarmentMeasurementsHTML passes the field to that parameter, the sub's appends land in this
    ''' field, and the field is then written to disk.
    ''' </summary>
    Dim sBodyText As String = ""
    ''' <summary>
    ''' Relative path of the divider image drawn above and below each section heading, set by each
    ''' Print sub before use. Because the path is relative, the browser resolves it against the
    ''' folder of the saved page. An images folder therefore has to sit beside Dimensions.htm for
    ''' the divider to appear.
    ''' </summary>
    Dim sBorderImage As String = ""
    ''' <summary>
    ''' Stylesheet name placed in the link tag, assigned fresh on every run. It is relative, like
    ''' the image path, so summary.css is looked up next to the written page. The textHeader,
    ''' textLabel and textData classes used by every row are expected to come from that file.
    ''' </summary>
    Dim sCSSFile As String = ""
    ''' <summary>
    ''' Full output path. It is built only after the page text is complete and is then used once, to
    ''' open the writer.
    ''' </summary>
    Dim sHTMLName As String = ""

    ''' <summary>
    ''' Entry point, in three stages: head and opening table, one type-specific block of rows, then
    ''' the closing tags, after which the page is written out. The order matters because the Print
    ''' subs only append tr elements and never open or close the table, so they must run between the
    ''' opening and closing tags built here. All input comes from globals such as udtStyle,
    ''' giGarmentType, gsFormFlag and gsSystemPath, which must already hold the current style before
    ''' this is called.
    ''' </summary>
    Friend Sub GarmentMeasurementsHTML()

        ' Assigned before the head is assembled because the link tag a few lines down reads it.
        sCSSFile = "summary.css"

        ' Clearing the field here stops a second run in the same session from appending a new page
        ' after the previous one.
        sBodyText = ""
        sBodyText += "<!doctype html>" & vbCrLf
        sBodyText += "<html>" & vbCrLf
        sBodyText += "<head>" & vbCrLf
        ' The style name is joined into the title unchanged, so the window or tab caption shows
        ' which style these dimensions belong to.
        sBodyText += "<title>Finished Garment Dimensions: " & udtStyle.StyleName & "</title>" & vbCrLf
        ' This meta tag asks Internet Explorer engines to use their newest document mode instead
        ' of a compatibility mode. No line break follows it, so the next meta tag shares its line
        ' in the output, which browsers treat the same as a separate line.
        sBodyText += "<meta http-equiv=" & vbDoubleQuote & "X-UA-Compatible" & vbDoubleQuote & " content=" & vbDoubleQuote & "IE=edge,chrome=1" & vbDoubleQuote & " >"
        ' Declares UTF-8, which matches the file encoding: the StreamWriter constructor used below
        ' writes UTF-8 when no encoding is given.
        sBodyText += "<meta http-equiv=" & vbDoubleQuote & "Content-Type" & vbDoubleQuote & " content=" & vbDoubleQuote & "text/html; charset=utf-8" & vbDoubleQuote & ">" & vbCrLf

        ' The stylesheet path is resolved relative to Dimensions.htm, so copying the page
        ' elsewhere without summary.css leaves the rows unstyled but still readable.
        sBodyText += "<link href=" & vbDoubleQuote & sCSSFile & vbDoubleQuote & " rel=" & vbDoubleQuote & "stylesheet" & vbDoubleQuote & " type=" & vbDoubleQuote & "text/css" & vbDoubleQuote & ">" & vbCrLf

        '******************************  BEGIN Header Section ***********************************
        sBodyText += "</head>" & vbCrLf
        sBodyText += "<body>" & vbCrLf
        ' This single table holds every row the Print subs add; they rely on it being open and on
        ' the closing tag appended after the dispatch.
        sBodyText += "<table>" & vbCrLf

        '******************************  BEGIN Page  1 ********************************************
        If gsFormFlag <> "frmCatalog" Then
            ' Reached only when gsFormFlag is not "frmCatalog". From the catalog form no rows are
            ' added, but the empty table and the page are still written. Garment types 1, 5, 6, 8,
            ' 12, 13 and 14 have their own builders. Any other value, including 0 and codes not
            ' listed, falls through to PrintGarmentMeasurementsHTML, the general top and body
            ' layout. Example: giGarmentType = 7 matches no case and gets the general layout, hem
            ' extensions and all.
            Select Case giGarmentType
                Case 1 '"Fitting Top", "Fitting Pants", "Fitting Skirt", "Fitting Dresses", "Lounge", "Lounge Basic", "Lounge Robe", "Yoga Outfit", "Undershirt", "Round Neck Leotard", "Props"
                    ' The style list in the comment above is not checked here. The fitting builder
                    ' chooses its rows from udtStyleText.UStyle, and for a name it does not match
                    ' it writes only its heading and one spacer row.
                    PrintFitGarmentMeasurementsHTML(sBodyText)

                Case 5 '"Jumpsuits"
                    ' Jumpsuits get the general upper-body groups followed by crotch, knee, hem
                    ' and inseam rows, all from one builder.
                    PrintJumpsuitGarmentMeasurementsHTML(sBodyText)

                Case 6  '"Pants"
                    ' The pants builder copies the waist-length globals into gdFrontWaist and
                    ' gdBackWaist before printing them, and that change remains after it returns.
                    PrintPantGarmentMeasurementsHTML(sBodyText)

                Case 8 '"Skirts"
                    ' The skirt builder shares the waist copy with the pants builder and the
                    ' closure-based hem adjustment with the general layout.
                    PrintSkirtGarmentMeasurementsHTML(sBodyText)

                Case 12 '"Swimwear"
                    ' The swimwear builder chooses rows from two text fields, then may add panties
                    ' rows based on a numeric style code.
                    PrintSwimwearGarmentMeasurementsHTML(sBodyText)

                Case 13, 14
                    ' Types 13 and 14 share one builder. It receives the same page text by
                    ' reference as every other branch, so its rows land in the same table.
                    InfantPrintGarmentMeasurementsHTML(sBodyText)

                Case Else
                    ' Default for every garment type not listed above.
                    PrintGarmentMeasurementsHTML(sBodyText)
            End Select
        End If
        ' These three tags are appended whatever branch ran, including the catalog case where no
        ' rows were added. Every saved page therefore ends its table, body and document.
        sBodyText += "</table>" & vbCrLf
        sBodyText += "</body>" & vbCrLf
        sBodyText += "</html>" & vbCrLf

        ' The file name is fixed, so each run replaces the page from the previous run. If the
        ' Contents\HTML folder is missing, the StreamWriter constructor throws
        ' DirectoryNotFoundException and the exception propagates to the caller.
        sHTMLName = gsSystemPath & "\Contents\HTML\Dimensions.htm"

        ' The second argument False means overwrite rather than append. The Using block disposes
        ' the writer, and so flushes and closes the file, even if WriteLine throws.
        Using sVarOutput As New System.IO.StreamWriter(sHTMLName, False)
            ' The whole page goes out in one call. WriteLine adds one more line break after the
            ' final closing tag.
            sVarOutput.WriteLine(sBodyText)
        End Using

    End Sub
    ''' <summary>
    ''' General layout used for every garment type without its own builder. In order it writes:
    ''' heading; neck; shoulder; armhole; an optional sleeve group; chest; waist and hip unless the
    ''' style name excludes them; hem widths reduced by closure extensions; finished length; and an
    ''' optional hemline treatment pair. Apart from calling GetExtensions it only reads globals, and
    ''' everything it produces is appended to the sBodyText passed in.
    ''' </summary>
    Friend Sub PrintGarmentMeasurementsHTML(ByRef sBodyText As String)

        ' Each builder sets this path itself rather than relying on a module-level default, so any
        ' builder can change its divider without affecting the others.
        sBorderImage = "images/grdGreen.png"
        sBodyText += "<tr>" & vbCrLf
        ' colspan 2 lets the heading cell stretch over both the label column and the value column
        ' used by every row below.
        sBodyText += "<td colspan=" & vbDoubleQuote & "2" & vbDoubleQuote & ">" & vbCrLf
        ' The same divider image is written before and after the heading text, framing the title
        ' between two rules.
        sBodyText += "<div><img src=" & vbDoubleQuote & sBorderImage & vbDoubleQuote & "class=" & vbDoubleQuote & "center" & vbDoubleQuote & "alt=" & vbDoubleQuote & vbDoubleQuote & vbDoubleQuote & " /></div>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textHeader" & vbDoubleQuote & " colspan=" & vbDoubleQuote & "2" & vbDoubleQuote & ">Finished Garment Dimensions </div>" & vbCrLf
        sBodyText += "<div><img src=" & vbDoubleQuote & sBorderImage & vbDoubleQuote & "class=" & vbDoubleQuote & "center" & vbDoubleQuote & "alt=" & vbDoubleQuote & vbDoubleQuote & vbDoubleQuote & " /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        ' Spacer row. The non-breaking space stops the otherwise empty cell from collapsing, which
        ' leaves a blank line between groups. The same five-line pattern separates groups in every
        ' builder.
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Front Neck Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Neck Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Every value is scaled by udtGlobal.dUnits. Neck values are then doubled and rounded to
        ' one decimal. Example: gdFNeckLength = 7.3 with dUnits = 1 gives Round(14.6, 1) = 14.6.
        ' Math.Round uses banker's rounding by default, so an exact midpoint such as 14.25 shows
        ' as 14.2, not 14.3. CStr formats with the current culture, so on a system with a comma
        ' decimal separator the cell reads 14,6.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back Neck Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Neck Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Same scaling, doubling and one-decimal rounding as the front row, taken from
        ' gdBNeckLength.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Total Neck Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Neck Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total adds the two figures that were already rounded instead of rounding the raw
        ' sum, so it matches the two rows the reader sees. Example: raw halves 5.02 and 5.02
        ' double to 10.04 each and show 10.0. The total shows 20.0, whereas rounding 20.08 would
        ' have given 20.1.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1) + Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '=================UPPER BODY

        'Front/Back Shoulder Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Shoulder Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Shoulder length is scaled and rounded but not doubled, unlike the neck, chest, waist,
        ' hip and hem rows. Only the front shoulder global is read, and there is no separate back
        ' or total row.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFShLth * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Front Armhole Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Armhole Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Armhole lengths are shown once, not doubled, rounded to one decimal. Example:
        ' gdFArmLength = 9.46 with dUnits = 1 shows 9.5.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFArmLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back Armhole Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Armhole Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Same treatment as the front armhole, read from gdBArmLength.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBArmLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Total Armhole Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Armhole Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total sums the two rounded armhole figures, matching the rows above rather than the
        ' unrounded sum.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFArmLength * udtGlobal.dUnits), 1) + Math.Round((gdBArmLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Sleeve Length (and Sleeve Overarm Length for Set-in Sleeves)
        If udtStyle.SleeveStyle > 0 Then
            '"K SL Darts/Bell", "K SL - No Darts", "1PC No Darts", "K SL Os Arm Darts/Bell", "Cap", "Extended Cap", , "Magyar", "1PC Bell", "Plain"
            Select Case udtStyle.ArmholeType
                ' The whole sleeve group, including bicep width and its trailing spacer, is
                ' written only when udtStyle.SleeveStyle is above zero; zero or a negative value
                ' jumps straight to the chest rows. Armhole types 1 and 2 get front, back and
                ' total cap rows, and type 3 gets one cap row. Any other armhole type gets no cap
                ' rows, but the overarm and bicep rows below can still appear.
                Case 1, 2  'Set-in sleeve
                    'Front Capsleeve (Cap) Length
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Sleeve Cap Length:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' Cap lengths are scaled and rounded to one decimal without doubling.
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf

                    'Back Capsleeve (Cap) Length
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Sleeve Cap Length:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf

                    'Total Capsleeve (Cap) Length
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Sleeve Cap Length:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' The total adds the two rounded cap figures, so it equals the sum of the two
                    ' rows above as displayed.
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCapLength * udtGlobal.dUnits), 1) + Math.Round((gdBCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf
                ' Armhole type 3 shows a single cap figure taken from gdFCapLength. gdBCapLength
                ' is not read in this branch.
                Case 3
                    'Capsleeve (Cap) Length
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Sleeve Cap Length:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf
            End Select

            '********************START Sleeve Overarm measurements
            Select Case udtStyle.SleeveStyle
                ' The overarm row appears only for these sixteen sleeve style codes. Any other
                ' positive sleeve code still gets the cap and bicep rows but no overarm row.
                ' Example: SleeveStyle = 4 skips it, while 5 shows it.
                Case 2, 3, 5, 6, 8, 11, 13, 17, 22, 30, 31, 32, 33, 40, 41, 45
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Sleeve Overarm Length:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' The overarm length is scaled and rounded to one decimal and is not doubled.
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(gdSleeveOverarmLength * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf
            End Select

            'Bicep Width (Across)
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Across Bicep Width:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' Bicep width is printed for every positive sleeve style, whatever the armhole type,
            ' as a single value that is not doubled.
            sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(gdBicepWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>"
            sBodyText += "&nbsp;"
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'Front Chest
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Chest Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Chest values are doubled and scaled before rounding. Example: gdFrontChest = 11.2 with
        ' dUnits = 1 gives 22.4. Multiplying by 2 before dUnits, as here, gives the same result as
        ' the order used in the total row.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontChest * 2 * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back Chest
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Chest Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Back chest uses the same doubling and rounding, read from gdBackChest.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackChest * 2 * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Total Chest 
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Chest Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total adds the two rounded chest figures, keeping it consistent with the displayed
        ' front and back rows.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontChest * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackChest * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        ' The text style name decides whether the waist and hip groups appear. The 24 names in the
        ' first case have an empty branch, so those styles go directly from chest to the hem rows.
        ' Every other name falls to Case Else and gets the spacer, waist and hip rows. Example:
        ' "Blazer" shows no waist or hip, while "Sheath" would show both.
        Select Case udtStyleText.UStyle
            Case "Panel", "Blazer", "Cape", "Poncho", "Layered Cape", "Crossover Wrap", "Deco Cape", "Box", "Hoodie", _
                 "Hooded Wrap", "Pleated Capelet", "Petal Capelet", "Capelet", "Jeans", "Bolero", "Bolero Vest", "Classic Vest", "Pinafore Vest", _
                 "Oversized", "Oversized Shirt", "Casual Shirt", "Casual", "Caftan", "Shrug"
            Case Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Front Waist
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Waist Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Waist values are read from gdFrontWaist and gdBackWaist exactly as they stand.
                ' This builder does not copy the waist-length globals into them the way the pant
                ' and skirt builders do.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Back waist
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Waist Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Total Waist
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Waist Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total of the two rounded waist figures, shown as the third row of the group.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontWaist * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Front Hip
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Hip Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Hip widths are doubled, scaled and rounded to one decimal like the waist.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Back Hip
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Hip Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Total Hip
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Hip Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total adds the two rounded hip figures.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontHip * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
        End Select

        ' The extension amounts and hem widths start at zero. The hem widths are computed once
        ' here and reused for three rows, so front, back and total all agree.
        Dim ExtF As Double = 0
        Dim ExtB As Double = 0
        Dim dFHemW As Double = 0
        Dim dBHemW As Double = 0
        ' This call must come before the two closure selects below, which read ExtF and ExtB. If
        ' the call leaves them at zero, the reduced and unreduced hem formulas give the same
        ' result.
        GetExtensions(ExtF, ExtB)

        ' Front hem: for closure codes 1, 2, 7 and 8 the front extension is subtracted from the
        ' raw hemline before scaling and doubling; any other code uses the raw hemline. Example:
        ' gdFHemline = 12, ExtF = 1.5 and dUnits = 1 give (12 - 1.5) * 2 = 21.0 under code 2, but
        ' 24.0 under code 3.
        Select Case udtStyle.UClosure 'closure style
            Case 1, 2, 7, 8 ' closures: "Snaps", "Loops and Buttons", "N/A",  "Frog Closures"
                dFHemW = Math.Round((gdFHemline - ExtF) * udtGlobal.dUnits * 2, 1)
            Case Else 'all other closures
                dFHemW = Math.Round(gdFHemline * udtGlobal.dUnits * 2, 1)
        End Select

        ' The back hem is decided by a separate field, udtStyle.BClosure, and only codes 3 and 4
        ' subtract ExtB. Because front and back are chosen independently, one side can be reduced
        ' while the other is not. Example: gdBHemline = 12, ExtB = 1 and code 4 give 22.0.
        Select Case udtStyle.BClosure 'closure style
            Case 3, 4 '"Bottom"
                dBHemW = Math.Round((gdBHemline - ExtB) * udtGlobal.dUnits * 2, 1)
            Case Else 'all other closures
                dBHemW = Math.Round(gdBHemline * udtGlobal.dUnits * 2, 1)
        End Select

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Front Hem
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Hem Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Prints the stored, already-rounded front hem width with no further arithmetic.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(dFHemW) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back Hem
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Hem Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(dBHemW) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Total Hem
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Hem Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total sums the two rounded hem widths, so any extension taken off either side is
        ' reflected. Example: front 21.0 and back 24.0 give 45.0.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(dFHemW + dBHemW) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        '=================LOWER BODY

        'Finished Cb/Hem Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Finished Cb/Hem Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Finished length is FinLength plus udtMeas.Cb, scaled and converted with CInt, so it
        ' shows a whole number. CInt rounds a half to the nearest even number: 24.5 shows 24 and
        ' 25.5 shows 26. A result outside the Integer range makes CInt throw OverflowException.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits)) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' The treatment pair appears only when HemlineTreatment is positive and not 6. Codes 0 and
        ' 6, and negative values, add nothing. Example: code 3 adds both rows, while code 6 adds
        ' neither.
        If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then
            'Hemline Width
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Hemline Treatment Width:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' The treatment width is udtSetting.RuffleWidth, scaled and rounded to one decimal and
            ' not doubled.
            sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            'Total Hemline Length
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Finished Length:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' Adds the whole-number finished length to the one-decimal treatment width. Example:
            ' FinLength + Cb = 24.4 and RuffleWidth = 2.5 with dUnits = 1 give 24 + 2.5 = 26.5.
            ' The same two expressions as the rows above are recomputed here, so the total agrees
            ' with them.
            sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) + Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

        End If

    End Sub
    ''' <summary>
    ''' Rows for fitting garments, chosen by udtStyleText.UStyle. Fitting Top runs from neck to hem,
    ''' Fitting Pants and Fitting Skirt start at the waist, and Fitting Leotard covers neck, sleeve,
    ''' chest and leg openings. Any other style name leaves only the heading and one spacer row. The
    ''' pants and skirt cases overwrite the globals gdFrontWaist and gdBackWaist, so anything that
    ''' reads them afterwards sees the waist-length values.
    ''' </summary>
    Friend Sub PrintFitGarmentMeasurementsHTML(ByRef sBodyText As String)

        ' The same divider image as the other builders, set locally before the heading is written.
        sBorderImage = "images/grdGreen.png"
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=" & vbDoubleQuote & "2" & vbDoubleQuote & ">" & vbCrLf
        sBodyText += "<div><img src=" & vbDoubleQuote & sBorderImage & vbDoubleQuote & "class=" & vbDoubleQuote & "center" & vbDoubleQuote & "alt=" & vbDoubleQuote & vbDoubleQuote & vbDoubleQuote & " /></div>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textHeader" & vbDoubleQuote & " colspan=" & vbDoubleQuote & "2" & vbDoubleQuote & ">Finished Garment Dimensions </div>" & vbCrLf
        sBodyText += "<div><img src=" & vbDoubleQuote & sBorderImage & vbDoubleQuote & "class=" & vbDoubleQuote & "center" & vbDoubleQuote & "alt=" & vbDoubleQuote & vbDoubleQuote & vbDoubleQuote & " /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'front Neck Length
        'Back Neck Length
        'Total Neck Length

        Select Case udtStyleText.UStyle
            ' Follows the general layout's neck, shoulder, armhole and chest groups with three
            ' differences. Waist and hip rows are always printed. Cap and bicep rows are printed
            ' without checking SleeveStyle. There is no overarm row and no closure adjustment of
            ' the hem.
            Case "Fitting Top"
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Neck Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Neck values are doubled after scaling and rounded to one decimal, exactly as in
                ' the general layout.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Neck Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Neck Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total adds the two rounded neck figures.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1) + Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Shoulder Length
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Shoulder Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Shoulder length is shown once from the front global, rounded to one decimal.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFShLth * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Front Armhole Length
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Armhole Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Front armhole, scaled and rounded, not doubled.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFArmLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Back Armhole Length
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Armhole Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBArmLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Total Armhole Length
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Armhole Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total of the two rounded armhole figures.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFArmLength * udtGlobal.dUnits), 1) + Math.Round((gdBArmLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Front Sleeve Cap Length
                'Back Sleeve Cap Length
                'Total Sleeve Cap Length
                '"K SL Darts/Bell", "K SL - No Darts", "1PC No Darts", "K SL Os Arm Darts/Bell", "Cap", "Extended Cap", , "Magyar", "1PC Bell", "Plain"
                Select Case udtStyle.ArmholeType
                    ' Armhole types 1 and 2 give front, back and total cap rows; type 3 gives one
                    ' row from gdFCapLength; other types give none. Unlike the general layout
                    ' there is no SleeveStyle test around this group, so cap rows can appear for a
                    ' sleeveless style.
                    Case 1, 2  'Set-in sleeve
                        'Front Capsleeve (Cap) Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Sleeve Cap Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Back Capsleeve (Cap) Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Sleeve Cap Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Total Capsleeve (Cap) Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Sleeve Cap Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The total adds the two rounded cap figures.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCapLength * udtGlobal.dUnits), 1) + Math.Round((gdBCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf
                    Case 3
                        'Capsleeve (Cap) Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Sleeve Cap Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf
                End Select

                'Bicep Width (Across)
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Across Bicep Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Bicep width is always printed in this case, even when no cap rows were written
                ' above.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(gdBicepWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Front Chest
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Chest Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Chest values are scaled, doubled and rounded. Example: gdFrontChest = 10.05 with
                ' dUnits = 1 gives Round(20.1, 1) = 20.1.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontChest * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Back Chest
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Chest Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackChest * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Total Chest 
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Chest Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total of the two rounded chest figures.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontChest * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackChest * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Front Waist
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Waist Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Reads gdFrontWaist as it currently stands. This case does not copy the
                ' waist-length globals into it first, unlike the Fitting Pants and Fitting Skirt
                ' cases below.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Back waist
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Waist Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Total Waist
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Waist Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total of the two rounded waist figures.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontWaist * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Front Hip
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Hip Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Hip widths are doubled, scaled and rounded like the waist.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Back Hip
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Hip Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Total Hip
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Hip Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total of the two rounded hip figures.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontHip * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Hem
                'Hemline Width - Front
                'Hemline Width - Back
                'Hemline Width - Total
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Hem Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Hem widths here are the raw hemline doubled and scaled, with no closure
                ' extension taken off. The general layout subtracts extensions for some closures,
                ' so the same style data can show different hem figures in the two layouts.
                ' Example: gdFHemline = 12 with dUnits = 1 shows 24.0 here whatever the closure.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFHemline * 2 * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Hem Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBHemline * 2 * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Hem Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total adds the two rounded hem figures.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFHemline * udtGlobal.dUnits * 2), 1) + Math.Round((gdBHemline * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

            ' The pants fitting starts at the waist. It writes no neck, shoulder, sleeve or chest
            ' rows, and no spacer row before the waist group beyond the one after the heading.
            Case "Fitting Pants"

                ' Overwrites the shared waist globals with the waist-length globals before
                ' printing. The assignment is not undone, so later readers of gdFrontWaist or
                ' gdBackWaist, including other builders in the same session, see these values.
                gdFrontWaist = gdFWaistLength
                gdBackWaist = gdBWaistLength

                'Front Waist
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Waist Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' After the copy above, this row shows gdFWaistLength doubled, scaled and rounded.
                ' Example: gdFWaistLength = 8.1 with dUnits = 1 gives 16.2.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Back waist
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Waist Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Total Waist
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Waist Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total of the two rounded waist figures.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontWaist * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Front Hip
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Hip Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Hip rows follow the same doubling and one-decimal rounding as the waist.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Back Hip
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Hip Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Total Hip
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Hip Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontHip * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Front Crotch Length
                'Back Crotch Length
                'Total Crotch Length
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Crotch Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Crotch lengths are scaled and rounded to one decimal without doubling.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCrotchLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Crotch Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBCrotchLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Crotch Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total adds the two rounded crotch figures.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCrotchLength * udtGlobal.dUnits), 1) + Math.Round((gdBCrotchLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Front Knee Width
                'Back Knee Width
                'Total Knee Width
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Knee Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Knee widths round to two decimals instead of one and are not doubled. Example:
                ' gdFKneeWidth = 9.125 with dUnits = 1 shows 9.12 under banker's rounding.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFKneeWidth * udtGlobal.dUnits), 2)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Knee Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBKneeWidth * udtGlobal.dUnits), 2)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Knee Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total adds the two values rounded to two decimals, so it can carry two
                ' decimal places, unlike most totals.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFKneeWidth * udtGlobal.dUnits), 2) + Math.Round((gdBKneeWidth * udtGlobal.dUnits), 2)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Hem
                'Hemline Width - Front
                'Hemline Width - Back
                'Hemline Width - Total
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Hem Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' In the pants fitting, hem widths are scaled and rounded but not doubled, while
                ' the Fitting Top and Fitting Skirt hems multiply by 2. Example: gdFHemline = 9.4
                ' with dUnits = 1 shows 9.4 here but 18.8 in the skirt case.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFHemline * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Hem Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBHemline * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Hem Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total of the two rounded, undoubled hem figures.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFHemline * udtGlobal.dUnits), 1) + Math.Round((gdBHemline * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf


            ' Same waist copy as Fitting Pants, then only the waist, hip and hem groups. No
            ' crotch, knee or length rows are written.
            Case "Fitting Skirt"
                ' This assignment persists after return, as in the pants case, so the two fitting
                ' cases leave the globals in the same state.
                gdFrontWaist = gdFWaistLength
                gdBackWaist = gdBWaistLength

                'Front Waist
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Waist Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Doubled, scaled and rounded waist width, now based on gdFWaistLength.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Back waist
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Waist Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Total Waist
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Waist Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontWaist * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Front Hip
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Hip Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Hip width uses the same doubling and rounding as the waist.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Back Hip
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Hip Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Total Hip
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Hip Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontHip * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>"
                sBodyText += "&nbsp;"
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Hem
                'Hemline Width - Front
                'Hemline Width - Back
                'Hemline Width - Total
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Hem Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Skirt fitting hems are doubled, unlike the pants fitting hems, and no closure
                ' extension is subtracted. Example: gdFHemline = 13 with dUnits = 1 shows 26.0.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFHemline * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Hem Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBHemline * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Hem Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total adds the two rounded, doubled hem figures.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFHemline * udtGlobal.dUnits * 2), 1) + Math.Round((gdBHemline * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

            ' The leotard fitting writes no spacer rows between groups and has no waist, hip or
            ' hem rows. It runs from neck through chest and ends with the leg openings.
            Case "Fitting Leotard"

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Neck Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Neck values are doubled, scaled and rounded to one decimal, as in the other
                ' layouts.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Neck Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Neck Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total adds the two rounded neck figures.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1) + Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Shoulder Length
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Shoulder Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Shoulder length from the front global, not doubled.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFShLth * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Front Armhole Length
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Armhole Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Front armhole, shown once and rounded.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFArmLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Back Armhole Length
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Armhole Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBArmLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Total Armhole Length
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Armhole Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total of the two rounded armhole figures.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFArmLength * udtGlobal.dUnits), 1) + Math.Round((gdBArmLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Front Sleeve Cap Length
                'Back Sleeve Cap Length
                'Total Sleeve Cap Length
                '"K SL Darts/Bell", "K SL - No Darts", "1PC No Darts", "K SL Os Arm Darts/Bell", "Cap", "Extended Cap", , "Magyar", "1PC Bell", "Plain"
                Select Case udtStyle.ArmholeType
                    ' Cap rows follow the armhole type without any SleeveStyle test: types 1 and 2
                    ' give three rows, type 3 gives one, and others give none.
                    Case 1, 2  'Set-in sleeve
                        'Front Capsleeve (Cap) Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Sleeve Cap Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Back Capsleeve (Cap) Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Sleeve Cap Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Total Capsleeve (Cap) Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Sleeve Cap Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The total adds the two rounded cap figures.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCapLength * udtGlobal.dUnits), 1) + Math.Round((gdBCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf
                    Case 3
                        'Capsleeve (Cap) Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Sleeve Cap Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf
                End Select

                'Bicep Width (Across)
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Across Bicep Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Bicep width is always written here, as in the Fitting Top case.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(gdBicepWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Front Chest
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Chest Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Chest is doubled, scaled and rounded to one decimal.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontChest * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Back Chest
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Chest Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackChest * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                'Total Chest 
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Chest Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The total of the two rounded chest figures.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontChest * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackChest * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Leg Opening:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Leg openings are doubled after scaling. Example: gdFLegLength = 10.2 with dUnits
                ' = 1 gives 20.4.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFLegLength * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Leg Opening:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' Back leg opening, doubled and rounded the same way.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBLegLength * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Leg Opening:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' This total rounds the doubled raw sum instead of adding two rounded rows, so it
                ' can differ by 0.1 from what the two rows above add up to. Example: raw legs of
                ' 5.02 and 5.02 give rows of 10.0 each (Round(10.04, 1)), but the total is
                ' Round(20.08, 1) = 20.1.
                sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(((gdFLegLength + gdBLegLength) * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

        End Select

    End Sub
    ''' <summary>
    ''' Pant layout: waist, hip, crotch, knee and hem groups, then finished inseam and an optional
    ''' hemline treatment pair. Like the Fitting Pants case, it first copies the waist-length
    ''' globals into gdFrontWaist and gdBackWaist, and the change persists after return.
    ''' </summary>
    Friend Sub PrintPantGarmentMeasurementsHTML(ByRef sBodyText As String)

        ' Sets the same divider image as the other builders before writing the heading.
        sBorderImage = "images/grdGreen.png"
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=" & vbDoubleQuote & "2" & vbDoubleQuote & ">" & vbCrLf
        sBodyText += "<div><img src=" & vbDoubleQuote & sBorderImage & vbDoubleQuote & "class=" & vbDoubleQuote & "center" & vbDoubleQuote & "alt=" & vbDoubleQuote & vbDoubleQuote & vbDoubleQuote & " /></div>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textHeader" & vbDoubleQuote & " colspan=" & vbDoubleQuote & "2" & vbDoubleQuote & ">Finished Garment Dimensions </div>" & vbCrLf
        sBodyText += "<div><img src=" & vbDoubleQuote & sBorderImage & vbDoubleQuote & "class=" & vbDoubleQuote & "center" & vbDoubleQuote & "alt=" & vbDoubleQuote & vbDoubleQuote & vbDoubleQuote & " /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' This assignment must come before the waist rows, which read gdFrontWaist and
        ' gdBackWaist. The overwritten values stay in the globals for any later reader.
        gdFrontWaist = gdFWaistLength
        gdBackWaist = gdBWaistLength

        'Front Waist
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Waist Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Waist width is doubled, scaled and rounded. Example: gdFWaistLength = 7.55 with dUnits =
        ' 1 gives Round(15.1, 1) = 15.1.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back waist
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Waist Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Total Waist
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Waist Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total adds the two rounded waist figures.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontWaist * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Front Hip
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Hip Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Hip width is doubled, scaled and rounded to one decimal.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back Hip
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Hip Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Total Hip
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Hip Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total of the two rounded hip figures.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontHip * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Front Crotch Length
        'Back Crotch Length
        'Total Crotch Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Crotch Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Crotch lengths are scaled and rounded but not doubled.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCrotchLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Crotch Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBCrotchLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Crotch Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total adds the two rounded crotch figures.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCrotchLength * udtGlobal.dUnits), 1) + Math.Round((gdBCrotchLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Front Knee Width
        'Back Knee Width
        'Total Knee Width
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Knee Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Knee widths round to two decimals and are not doubled. Example: gdFKneeWidth = 9.375
        ' with dUnits = 1 shows 9.38 under banker's rounding, because the digit before the
        ' midpoint, 7, is odd.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFKneeWidth * udtGlobal.dUnits), 2)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Knee Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBKneeWidth * udtGlobal.dUnits), 2)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Knee Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Adds the two knee values rounded to two decimals, so the total keeps two decimal places.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFKneeWidth * udtGlobal.dUnits), 2) + Math.Round((gdBKneeWidth * udtGlobal.dUnits), 2)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Hem
        'Hemline Width - Front
        'Hemline Width - Back
        'Hemline Width - Total
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Hem Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Pant hem widths are scaled and rounded but neither doubled nor reduced by closure
        ' extensions.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFHemline * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Hem Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBHemline * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Hem Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total of the two rounded hem figures, followed directly by a spacer row.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFHemline * udtGlobal.dUnits), 1) + Math.Round((gdBHemline * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Finished Inseam Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Finished Inseam Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Inseam comes from udtSetting.PantsFinLength, scaled and converted with CInt, so it shows
        ' a whole number. Example: 30.5 shows 30 and 31.5 shows 32, because CInt rounds a half to
        ' even.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(CInt(udtSetting.PantsFinLength * udtGlobal.dUnits)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' The treatment pair needs PantsHemline above zero and not 1, 3 or 5. The inner Case 1, 3,
        ' 5 has an empty branch, so those codes add nothing. Example: code 2 or 4 adds both rows,
        ' while code 0 or 3 adds none.
        If udtStyle.PantsHemline > 0 Then
            Select Case udtStyle.PantsHemline
                Case 1, 3, 5
                Case Else
                    'Hemline Width
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Hemline Treatment Width:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' The treatment width is RuffleWidth, scaled and rounded to one decimal.
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf

                    'Total Hemline Length
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Finished Inseam Length:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' The whole-number inseam plus the one-decimal treatment width. Example:
                    ' PantsFinLength = 30.4 and RuffleWidth = 1.5 with dUnits = 1 give 30 + 1.5 =
                    ' 31.5.
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) + Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf

            End Select
        End If

    End Sub
    ''' <summary>
    ''' Skirt layout: waist, hip, closure-adjusted hem widths and a finished waist-to-hem length,
    ''' with an optional treatment pair. It shares the waist copy with the pant builders and the hem
    ''' extension rule with the general layout.
    ''' </summary>
    Friend Sub PrintSkirtGarmentMeasurementsHTML(ByRef sBodyText As String)

        ' Sets the same divider image as the other builders.
        sBorderImage = "images/grdGreen.png"
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=" & vbDoubleQuote & "2" & vbDoubleQuote & ">" & vbCrLf
        sBodyText += "<div><img src=" & vbDoubleQuote & sBorderImage & vbDoubleQuote & "class=" & vbDoubleQuote & "center" & vbDoubleQuote & "alt=" & vbDoubleQuote & vbDoubleQuote & vbDoubleQuote & " /></div>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textHeader" & vbDoubleQuote & " colspan=" & vbDoubleQuote & "2" & vbDoubleQuote & ">Finished Garment Dimensions </div>" & vbCrLf
        sBodyText += "<div><img src=" & vbDoubleQuote & sBorderImage & vbDoubleQuote & "class=" & vbDoubleQuote & "center" & vbDoubleQuote & "alt=" & vbDoubleQuote & vbDoubleQuote & vbDoubleQuote & " /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' Must come before the waist rows below. The globals keep these waist-length values after
        ' the sub returns.
        gdFrontWaist = gdFWaistLength
        gdBackWaist = gdBWaistLength

        'Front Waist
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Waist Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Waist width is doubled, scaled and rounded to one decimal.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back waist
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Waist Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Total Waist
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Waist Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total of the two rounded waist figures.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontWaist * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Front Hip
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Hip Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Hip width is doubled, scaled and rounded.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back Hip
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Hip Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Total Hip
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Hip Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total of the two rounded hip figures.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontHip * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf


        ' Hem widths are computed once into locals and reused by the front, back and total rows,
        ' so all three agree.
        Dim ExtF As Double = 0
        Dim ExtB As Double = 0
        Dim dFHemW As Double = 0
        Dim dBHemW As Double = 0
        ' Must run before the closure selects, which subtract ExtF and ExtB for qualifying codes.
        ' If the values come back as zero, both branches of each select give the same width.
        GetExtensions(ExtF, ExtB)

        ' Front closure codes 1, 2, 7 and 8 take ExtF off the hemline before scaling and doubling.
        ' Example: gdFHemline = 14, ExtF = 2 and dUnits = 1 give 24.0 for those codes and 28.0 for
        ' any other code.
        Select Case udtStyle.UClosure 'closure style
            Case 1, 2, 7, 8 ' closures: "Snaps", "Loops and Buttons", "N/A",  "Frog Closures"
                dFHemW = Math.Round((gdFHemline - ExtF) * udtGlobal.dUnits * 2, 1)
            Case Else 'all other closures
                dFHemW = Math.Round(gdFHemline * udtGlobal.dUnits * 2, 1)
        End Select

        ' The back hem follows its own field, udtStyle.BClosure: only codes 3 and 4 subtract ExtB,
        ' independently of the front decision.
        Select Case udtStyle.BClosure 'closure style
            Case 3, 4 '"Bottom"
                dBHemW = Math.Round((gdBHemline - ExtB) * udtGlobal.dUnits * 2, 1)
            Case Else 'all other closures
                dBHemW = Math.Round(gdBHemline * udtGlobal.dUnits * 2, 1)
        End Select

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Front Hem
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Hem Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Prints the stored front width, already rounded when it was computed.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(dFHemW) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back Hem
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Hem Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(dBHemW) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Total Hem
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Hem Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total sums the two stored widths, so any extension reduction on either side carries
        ' into it.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(dFHemW + dBHemW) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Finished Cb/Hem Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Finished Waist/Hem Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Unlike the general layout, the skirt length is FinLength alone, without udtMeas.Cb
        ' added. CInt gives a whole number using half-to-even rounding, so 22.5 shows 22.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(CInt(udtSetting.FinLength * udtGlobal.dUnits)) & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' Same rule as the general layout: a positive HemlineTreatment other than 6 adds the width
        ' and total rows.
        If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then
            'Hemline Width
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Hemline Treatment Width:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' The treatment width is RuffleWidth, scaled and rounded to one decimal.
            sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            'Total Hemline Length
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Finished Length:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' The whole-number skirt length plus the one-decimal treatment width. Example:
            ' FinLength = 22.6 and RuffleWidth = 3 with dUnits = 1 give 23 + 3 = 26.
            sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(CInt(udtSetting.FinLength * udtGlobal.dUnits) + Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

        End If

    End Sub
    ''' <summary>
    ''' Swimwear rows are chosen in two stages. The text UStyle (Maillot, Bikini or Tankini) and
    ''' then BodiceStyle pick the top rows. Afterwards, independently of that match, numeric
    ''' udtStyle.UStyle 2 or 3 with LStyle 1 to 6 adds panties waistline and leg-opening rows. A
    ''' style or bodice name matching no case adds no top rows. Here armhole lengths are doubled and
    ''' most totals come from the doubled raw sum, unlike the other builders.
    ''' </summary>
    Friend Sub PrintSwimwearGarmentMeasurementsHTML(ByRef sBodyText As String)

        ' Sets the same divider image as the other builders.
        sBorderImage = "images/grdGreen.png"
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=" & vbDoubleQuote & "2" & vbDoubleQuote & ">" & vbCrLf
        sBodyText += "<div><img src=" & vbDoubleQuote & sBorderImage & vbDoubleQuote & "class=" & vbDoubleQuote & "center" & vbDoubleQuote & "alt=" & vbDoubleQuote & vbDoubleQuote & vbDoubleQuote & " /></div>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textHeader" & vbDoubleQuote & " colspan=" & vbDoubleQuote & "2" & vbDoubleQuote & ">Finished Garment Dimensions </div>" & vbCrLf
        sBodyText += "<div><img src=" & vbDoubleQuote & sBorderImage & vbDoubleQuote & "class=" & vbDoubleQuote & "center" & vbDoubleQuote & "alt=" & vbDoubleQuote & vbDoubleQuote & vbDoubleQuote & " /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'front Neck Length
        'Back Neck Length
        'Total Neck Length

        Select Case udtStyleText.UStyle
            ' Maillot tops branch on BodiceStyle. Tank and Flounced share one row set; Bandeau and
            ' Halter each have their own; any other bodice adds nothing.
            Case "Maillot"

                Select Case udtStyleText.BodiceStyle
                    ' Tank and Flounced both get neckline, armhole and leg-opening groups with no
                    ' spacer rows between them.
                    Case "Tank", "Flounced"
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' Neckline lengths are doubled, scaled and rounded, as the neck rows are
                        ' elsewhere.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The neckline total adds the two rounded figures, unlike the armhole and
                        ' leg totals below, which round the doubled raw sum.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1) + Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Front Armhole Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Armhole Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' Swimwear armholes are doubled, unlike every other builder. Example:
                        ' gdFArmLength = 8.2 with dUnits = 1 shows 16.4 here but 8.2 in the
                        ' general layout.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFArmLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Back Armhole Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Armhole Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBArmLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Total Armhole Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Armhole Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' Rounds the doubled raw sum, so the total can differ by 0.1 from adding
                        ' the two rows above. Example: raw 4.02 and 4.02 give rows of 8.0 each but
                        ' a total of Round(16.08, 1) = 16.1.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(((gdFArmLength + gdBArmLength) * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Front Leg Opening
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Leg Opening:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' Leg openings are doubled after scaling and rounded to one decimal.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFLegLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Back Leg Opening
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Leg Opening:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBLegLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Total Leg Opening
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Leg Opening:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The leg total again rounds the doubled raw sum instead of adding the two
                        ' displayed rows.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(((gdFLegLength + gdBLegLength) * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf
                    ' Bandeau has neckline and leg-opening rows only, with no armhole rows.
                    Case "Bandeau"
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The total adds the two rounded neckline figures.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1) + Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Front Leg Opening
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Leg Opening:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFLegLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Leg Opening:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBLegLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Leg Opening:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The total leg opening, from the doubled raw sum.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(((gdFLegLength + gdBLegLength) * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf
                    ' Halter shows only the front neckline, then a strap row in place of the back
                    ' neckline and armhole rows, then leg openings.
                    Case "Halter"
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Strap Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' Strap length adds back neck and front armhole, scales the sum, adds 20
                        ' scaled by the same factor, then doubles and rounds. Example:
                        ' gdBNeckLength = 5, gdFArmLength = 8 and dUnits = 1 give (13 + 20) * 2 =
                        ' 66.0. Because the 20 is multiplied by dUnits too, it scales along with
                        ' the measured lengths.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((((gdBNeckLength + gdFArmLength) * udtGlobal.dUnits + (20 * udtGlobal.dUnits)) * 2), 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Front Leg Opening
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Leg Opening:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' Leg openings for the halter are computed as in the other Maillot cases.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFLegLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Leg Opening:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBLegLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Leg Opening:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The total leg opening, from the doubled raw sum.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(((gdFLegLength + gdBLegLength) * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf
                End Select

            ' Bikini tops handle only the Tank and Halter bodices. Any other bodice, such as
            ' Bandeau, adds no top rows, though the panties rows below can still follow.
            Case "Bikini"
                Select Case udtStyleText.BodiceStyle
                    ' Tank gives neckline, armhole and top waistline groups. Leg openings are not
                    ' written here; they come from the panties section after the outer select.
                    Case "Tank"
                        'Top fits in 1s (Front and Back)
                        'Neckline/Armhole - Front Lower (Body only) (grdTankNeckLower)

                        'Front/Back Upper Neckline Length
                        'Total Neckline Length - Upper Neckline
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The neckline is doubled, scaled and rounded.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The total adds the two rounded neckline figures.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1) + Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Front Armhole Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Armhole Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The armhole is doubled, as elsewhere in this builder.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFArmLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Back Armhole Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Armhole Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBArmLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Armhole Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The armhole total from the doubled raw sum.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(((gdFArmLength + gdBArmLength) * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Front Waist
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Waistline:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The top waistline reads gdUFWaistLength and gdUBWaistLength. These are
                        ' separate from gdFWaistLength and gdBWaistLength, which the panties rows
                        ' use further down, so top and panties waistlines can differ.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdUFWaistLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Back Waist
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Waistline:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdUBWaistLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Total Waist
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Waistline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The waistline total rounds the doubled raw sum of the two top waistline
                        ' values.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(((gdUFWaistLength + gdUBWaistLength) * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                    ' Halter gives the front neckline, the strap and the top waistline. There are
                    ' no back neckline or armhole rows.
                    Case "Halter"

                        'Front Neckline Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The front neckline is doubled, scaled and rounded.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Strap length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Strap Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' Same strap formula as the Maillot halter: back neck plus front armhole,
                        ' plus 20, all scaled, then doubled and rounded to one decimal.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((((gdBNeckLength + gdFArmLength) * udtGlobal.dUnits + (20 * udtGlobal.dUnits)) * 2), 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf


                        'Front Waist
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Waistline:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The top front waistline comes from gdUFWaistLength, doubled.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdUFWaistLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Back Waist
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Waistline:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdUBWaistLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Total Waist
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Waistline:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The total from the doubled raw sum of the two top waistline values.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(((gdUFWaistLength + gdUBWaistLength) * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf
                End Select

            ' Tankini tops handle Tank, Bandeau and Halter bodices. The rows match the bikini
            ' ones, but the waistline labels say Top to tell them apart from the panties waistline
            ' rows added later.
            Case "Tankini"
                Select Case udtStyleText.BodiceStyle
                    ' Tank gives neckline, armhole and top waistline groups, with no leg rows of
                    ' its own.
                    Case "Tank"
                        'Top fits in 1s (Front and Back)
                        'Neckline/Armhole - Front Lower (Body only) (grdTankNeckLower)

                        'Front/Back Upper Neckline Length
                        'Total Neckline Length - Upper Neckline
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The neckline is doubled, scaled and rounded.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The total adds the two rounded neckline figures.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1) + Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Front Armhole Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Armhole Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The armhole is doubled, as throughout this builder.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFArmLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Back Armhole Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Armhole Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBArmLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Total Armhole Length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Armhole Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The armhole total from the doubled raw sum.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(((gdFArmLength + gdBArmLength) * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Front Waist
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Top Front Waistline:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The top waistline reads the gdUF and gdUB waist globals, not the panties
                        ' waist globals.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdUFWaistLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Back Waist
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Top Back Waistline:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdUBWaistLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Total Waist
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Top Waistline:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The total from the doubled raw sum of the top waistline values.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(((gdUFWaistLength + gdUBWaistLength) * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                    ' Bandeau gives neckline and top waistline groups only, with no armhole rows.
                    Case "Bandeau"
                        'Top fits in 1s (Front and Back)
                        'Neckline/Armhole - Front Lower (Body only) (grdTankNeckLower)

                        'Front/Back Upper Neckline Length
                        'Total Neckline Length - Upper Neckline
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The neckline is doubled, scaled and rounded.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The total adds the two rounded neckline figures.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1) + Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Front Waist
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Top Front Waistline:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The top front waistline is doubled, scaled and rounded.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdUFWaistLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Back Waist
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Top Back Waistline:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdUBWaistLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Total Waist
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Top Waistline:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The total from the doubled raw sum.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(((gdUFWaistLength + gdUBWaistLength) * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                    ' Halter gives the front neckline, the strap and the top waistline, as in the
                    ' bikini halter.
                    Case "Halter"
                        'Top fits in 1s (Front and Back)
                        'Neckline/Armhole - Front Lower (Body only) (grdTankNeckLower)

                        'Front/Back Upper Neckline Length
                        'Total Neckline Length - Upper Neckline
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Neckline Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The front neckline is doubled and rounded.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Strap length
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Strap Length:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' Strap length uses the same formula as the other halter cases. Example:
                        ' gdBNeckLength = 4.5, gdFArmLength = 7.5 and dUnits = 1 give (12 + 20) *
                        ' 2 = 64.0.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((((gdBNeckLength + gdFArmLength) * udtGlobal.dUnits + (20 * udtGlobal.dUnits)) * 2), 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Front Waist
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Top Front Waistline:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The top front waistline comes from gdUFWaistLength.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdUFWaistLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Back Waist
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Top Back Waistline:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdUBWaistLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf

                        'Total Waist
                        sBodyText += "<tr>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Top Waistline:</div>" & vbCrLf
                        sBodyText += "</td>" & vbCrLf
                        sBodyText += "<td>" & vbCrLf
                        ' The total from the doubled raw sum of the top waistline values.
                        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(((gdUFWaistLength + gdUBWaistLength) * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                        sBodyText += "</tr>" & vbCrLf
                End Select

        End Select

        'Add Panties preset Waistline for Bikini & Tankini
        '"Bikini", "Tankini" styles, Panties fits in 2s
        If udtStyle.UStyle = 2 Or udtStyle.UStyle = 3 Then
            ' Reached only when numeric udtStyle.UStyle is 2 or 3. This test is separate from the
            ' text match above, so the panties rows follow whatever top rows were written, or
            ' stand alone if none were. LStyle codes 1 to 6 add the rows; any other code adds
            ' nothing. Example: LStyle = 7 leaves the page with top rows only.
            Select Case udtStyle.LStyle
                Case 1, 2, 3, 4, 5, 6 '"Bikini", "Boxer", "High Waisted", "Boy Shorts", "Gathered Drawstring", "Fitted Drawstring"
                    'Front Panties Waist Length
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Panties Front Waistline:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' The panties waistline reads gdFWaistLength, doubled, scaled and rounded.
                    ' This builder does not copy it into gdFrontWaist.
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFWaistLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf

                    'Back Panties Waist Length
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Panties Back Waistline:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' The back panties waistline from gdBWaistLength, treated the same way.
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBWaistLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf

                    'Total Panties Waist Length
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Panties Waistline:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' The total rounds the doubled raw sum, so it can differ by 0.1 from adding
                    ' the two rows above.
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(((gdFWaistLength + gdBWaistLength) * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf

                    'Front Leg Opening
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Leg Opening:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' Leg openings are doubled after scaling. For bikini and tankini tops these
                    ' are the only leg rows on the page.
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFLegLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf

                    'Back Leg Opening
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Leg Opening:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' Back leg opening, doubled and rounded the same way.
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBLegLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf

                    'Total Leg Opening
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Leg Opening:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' The total leg opening from the doubled raw sum of both legs.
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(((gdFLegLength + gdBLegLength) * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf


            End Select
        End If

    End Sub
    ''' <summary>
    ''' Jumpsuit layout. It writes the general layout's neck, shoulder, armhole, sleeve and chest
    ''' groups, then waist and hip with no style-name exclusions, then the pant groups for crotch,
    ''' knee, hem and inseam, with the same treatment rule as the pants builder. It reads
    ''' gdFrontWaist and gdBackWaist as they stand, without the waist-length copy done by the pant
    ''' and skirt builders, and subtracts no closure extensions from the hem.
    ''' </summary>
    Friend Sub PrintJumpsuitGarmentMeasurementsHTML(ByRef sBodyText As String)

        ' Sets the same divider image as the other builders.
        sBorderImage = "images/grdGreen.png"
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=" & vbDoubleQuote & "2" & vbDoubleQuote & ">" & vbCrLf
        sBodyText += "<div><img src=" & vbDoubleQuote & sBorderImage & vbDoubleQuote & "class=" & vbDoubleQuote & "center" & vbDoubleQuote & "alt=" & vbDoubleQuote & vbDoubleQuote & vbDoubleQuote & " /></div>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textHeader" & vbDoubleQuote & " colspan=" & vbDoubleQuote & "2" & vbDoubleQuote & ">Finished Garment Dimensions </div>" & vbCrLf
        sBodyText += "<div><img src=" & vbDoubleQuote & sBorderImage & vbDoubleQuote & "class=" & vbDoubleQuote & "center" & vbDoubleQuote & "alt=" & vbDoubleQuote & vbDoubleQuote & vbDoubleQuote & " /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf


        'Front Neck Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Neck Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The neck is doubled, scaled and rounded to one decimal, as in the general layout.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back Neck Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Neck Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Total Neck Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Neck Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total adds the two rounded neck figures.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFNeckLength * udtGlobal.dUnits) * 2, 1) + Math.Round((gdBNeckLength * udtGlobal.dUnits) * 2, 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Shoulder Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Shoulder Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Shoulder length from the front global, shown once.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFShLth * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Front Armhole Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Armhole Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Armhole lengths are not doubled here, in contrast to the swimwear builder.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFArmLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back Armhole Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Armhole Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBArmLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Total Armhole Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Armhole Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total of the two rounded armhole figures.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFArmLength * udtGlobal.dUnits), 1) + Math.Round((gdBArmLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Sleeve Length (and Sleeve Overarm Length for Set-in Sleeves)
        If udtStyle.SleeveStyle > 0 Then
            '"K SL Darts/Bell", "K SL - No Darts", "1PC No Darts", "K SL Os Arm Darts/Bell", "Cap", "Extended Cap", , "Magyar", "1PC Bell", "Plain"
            Select Case udtStyle.ArmholeType
                ' As in the general layout, the sleeve group is written only when SleeveStyle is
                ' above zero. Armhole types 1 and 2 give three cap rows, type 3 gives one, and
                ' other types give none.
                Case 1, 2  'Set-in sleeve
                    'Front Capsleeve (Cap) Length
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Sleeve Cap Length:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf

                    'Back Capsleeve (Cap) Length
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Sleeve Cap Length:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf

                    'Total Capsleeve (Cap) Length
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Sleeve Cap Length:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' The total adds the two rounded cap figures.
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCapLength * udtGlobal.dUnits), 1) + Math.Round((gdBCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf
                ' Type 3 shows a single cap value from gdFCapLength.
                Case 3
                    'Capsleeve (Cap) Length
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Sleeve Cap Length:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCapLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf
            End Select

            '********************START Sleeve Overarm measurements
            Select Case udtStyle.SleeveStyle
                ' The same sixteen sleeve style codes as the general layout enable the overarm
                ' row.
                Case 2, 3, 5, 6, 8, 11, 13, 17, 22, 30, 31, 32, 33, 40, 41, 45
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Sleeve Overarm Length:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' The overarm length is scaled and rounded, not doubled.
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(gdSleeveOverarmLength * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf
            End Select

            'Bicep Width (Across)

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Across Bicep Width:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' Bicep width is written for every positive sleeve style as a single value.
            sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(gdBicepWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf

            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>"
            sBodyText += "&nbsp;"
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        'Front Chest
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Chest Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Chest is doubled, scaled and rounded. Example: gdFrontChest = 12.5 with dUnits = 1 gives
        ' 25.0.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontChest * 2 * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back Chest
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Chest Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackChest * 2 * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Total Chest 
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Chest Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total adds the two rounded chest figures.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontChest * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackChest * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Front Waist
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Waist Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The waist reads gdFrontWaist directly, so it shows whatever that global holds at this
        ' point. The pant and skirt builders overwrite it with waist-length values when they run.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back waist
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Waist Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Total Waist
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Waist Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total of the two rounded waist figures.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontWaist * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackWaist * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Front Hip
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Hip Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Hip width is doubled, scaled and rounded.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Back Hip
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Hip Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBackHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Total Hip
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Hip Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total of the two rounded hip figures.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFrontHip * udtGlobal.dUnits * 2), 1) + Math.Round((gdBackHip * udtGlobal.dUnits * 2), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Front Crotch Length
        'Back Crotch Length
        'Total Crotch Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Crotch Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Crotch length is scaled and rounded, not doubled.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCrotchLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Crotch Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBCrotchLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Crotch Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total adds the two rounded crotch figures.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFCrotchLength * udtGlobal.dUnits), 1) + Math.Round((gdBCrotchLength * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Front Knee Width
        'Back Knee Width
        'Total Knee Width
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Knee Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Knee width rounds to two decimals and is not doubled, as in the pants builder.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFKneeWidth * udtGlobal.dUnits), 2)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Knee Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBKneeWidth * udtGlobal.dUnits), 2)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Knee Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total of two values rounded to two decimals, so it keeps two decimal places.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFKneeWidth * udtGlobal.dUnits), 2) + Math.Round((gdBKneeWidth * udtGlobal.dUnits), 2)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Hem
        'Hemline Width - Front
        'Hemline Width - Back
        'Hemline Width - Total
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Front Hem Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Hem width is scaled and rounded, but neither doubled nor reduced by closure extensions,
        ' matching the pants builder rather than the general layout.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFHemline * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Back Hem Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdBHemline * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Hem Width:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' The total of the two rounded hem figures.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round((gdFHemline * udtGlobal.dUnits), 1) + Math.Round((gdBHemline * udtGlobal.dUnits), 1)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        'Finished Inseam Length
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Finished Inseam Length:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        ' Inseam uses CInt on the scaled PantsFinLength, giving a whole number with half-to-even
        ' rounding.
        sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(CInt(udtSetting.PantsFinLength * udtGlobal.dUnits)) & "</div>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' The treatment pair needs PantsHemline above zero and not 1, 3 or 5. Example: code 4 adds
        ' both rows, while code 5 adds none.
        If udtStyle.PantsHemline > 0 Then
            Select Case udtStyle.PantsHemline
                Case 1, 3, 5
                Case Else
                    'Hemline Width
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Hemline Treatment Width:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' The treatment width is RuffleWidth, scaled and rounded to one decimal.
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf

                    'Total Hemline Length
                    sBodyText += "<tr>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    sBodyText += "<div class=" & vbDoubleQuote & "textLabel" & vbDoubleQuote & ">Total Finished Inseam Length:</div>" & vbCrLf
                    sBodyText += "</td>" & vbCrLf
                    sBodyText += "<td>" & vbCrLf
                    ' The whole-number inseam plus the treatment width. Example: PantsFinLength =
                    ' 28.5 and RuffleWidth = 2 with dUnits = 1 give 28 + 2 = 30.
                    sBodyText += "<div class=" & vbDoubleQuote & "textData" & vbDoubleQuote & ">" & CStr(CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) + Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                    sBodyText += "</tr>" & vbCrLf

            End Select
        End If

    End Sub

End Module
