''' <summary>
''' Writes the finished garment dimensions page, Contents\HTML\Dimensions.htm, for the current
''' style. Each Print sub appends one header block and then two-column label/value rows to a single
''' table, choosing rows by garment type and style text. Every value is scaled by udtGlobal.dUnits
''' before rounding.
''' </summary>
Module modGarmentMeasurementsHTML
    ''' <summary>
    ''' Module-level page buffer. It is reset at the start of GarmentMeasurementsHTML and still
    ''' holds the last page after that call returns.
    ''' </summary>
    Dim sBodyText As String = ""
    ''' <summary>
    ''' Set by each Print sub just before it writes its header images.
    ''' </summary>
    Dim sBorderImage As String = ""
    ''' <summary>
    ''' Name of the stylesheet that the link tag in the page head points to. GarmentMeasurementsHTML
    ''' assigns it before it builds the head on every call, so the empty initial value never reaches
    ''' a page written by that sub. Changing the name here has no effect, because the assignment at
    ''' the start of the sub replaces it.
    ''' </summary>
    Dim sCSSFile As String = ""


    ''' <summary>
    ''' Full path of the page. It is set just before writing and keeps the last path afterwards.
    ''' </summary>
    Dim sHTMLName As String = ""

    ''' <summary>
    ''' Builds the whole page in sBodyText and then writes it to disk. It reads udtStyle,
    ''' udtStyleText, udtGlobal, giGarmentType and the gd measurement values as they stand at call
    ''' time; nothing is computed here except the rows' display figures.
    ''' </summary>
    Friend Sub GarmentMeasurementsHTML()
        ' This assignment has to come before the link tag is built a few lines below, because that
        ' line reads the field. If it were moved after that line, the first page in a session
        ' would carry an empty href, and each later page would carry whatever value the previous
        ' call left behind.
        sCSSFile = "summary.css"
        ' The field keeps the whole previous page after each call. Without this reset, a second
        ' call would append a second document after the first one.
        sBodyText = ""
        'Append the opening tags to the HTML file.
        sBodyText = sBodyText + "<!doctype html>" + vbCrLf
        ' The html element stays open while the head, the table and every row from the layout subs
        ' are appended. It is closed only after the garment Select, just before the buffer is
        ' written to disk. Anything appended between here and that point ends up inside the
        ' document.
        sBodyText = sBodyText + "<html>" + vbCrLf
        ' The head holds, in this order, the title, the compatibility meta tag, the charset meta
        ' tag and the stylesheet link. None of the layout subs write into the head, because it is
        ' closed before the Select runs.
        sBodyText = sBodyText + "<head>" + vbCrLf
        ' StyleName goes into the page title as it is.
        sBodyText = sBodyText + "<title>Finished Garment Dimensions: " + udtStyle.StyleName + "</title>" + vbCrLf
        ' The X-UA-Compatible value asks an Internet Explorer based renderer to use its newest
        ' document mode instead of a compatibility mode. This append adds no line break, so the
        ' charset meta tag below lands on the same line of the file; a browser reads the two tags
        ' the same way either way.
        sBodyText = sBodyText + "<meta http-equiv=" + Chr(34) + "X-UA-Compatible" + Chr(34) + " content=" + Chr(34) + "IE=edge,chrome=1" + Chr(34) + " >"
        ' The declared charset matches the UTF-8 encoding used when the file is written below.
        sBodyText = sBodyText + "<meta http-equiv=" + Chr(34) + "Content-Type" + Chr(34) + " content=" + Chr(34) + "text/html; charset=utf-8" + Chr(34) + ">" + vbCrLf
        ' The stylesheet is linked by a bare file name, so the browser resolves it against the
        ' folder of the written page. summary.css has to sit beside Dimensions.htm in
        ' Contents\HTML.
        sBodyText = sBodyText + "<link href=" + Chr(34) + sCSSFile + Chr(34) + " rel=" + Chr(34) + "stylesheet" + Chr(34) + " type=" + Chr(34) + "text/css" + Chr(34) + ">" + vbCrLf
        ' The head is closed before the garment Select runs, so everything the layout subs append
        ' lands in the body and not among the meta tags.
        sBodyText = sBodyText + "</head>" + vbCrLf
        ' The body holds nothing but the single table opened next and, at the end, its closing
        ' tag. All headings, spacers and measurement rows are table rows inside it.
        sBodyText = sBodyText + "<body>" + vbCrLf
        ' One table holds every section. The Print subs add rows only, never table tags, and the
        ' table is closed after the Select.
        sBodyText = sBodyText + "<table>" + vbCrLf

        ' When the catalog form is the caller, no garment rows are added: the file still gets
        ' rewritten, but with only the head and an empty table.
        If gsFormFlag <> "frmCatalog" Then
            'Pass the mode to the template subs to decide which measurements to display
            Select Case giGarmentType
                ' Each Case compares giGarmentType as a number and hands the buffer to one layout
                ' sub. The buffer is passed by reference, so every row goes straight into the
                ' module field. A code that no Case names, such as 0 or 2, adds nothing and leaves
                ' only the empty table.
                Case 1 'Fits and Foundation
                    ' Each Print sub writes its own header block first, so the header appears only
                    ' when a garment type matches.
                    PrintFitGarmentMeasurementsHTML(sBodyText)

                ' Activewear depends on more switches than the other layouts.
                ' udtStyle.SleeveStyle, ArmholeType, WaistFit and HemlineTreatment, together with
                ' the upper style text, decide which groups of rows are written and in what order.
                Case 11  'Activewear
                    PrintActivewearGarmentMeasurementsHTML(sBodyText)

                ' Besides writing rows, the pants sub copies gdFWaistLength and gdBWaistLength
                ' into gdFrontWaist and gdBackWaist. Those copies are still in place when a later
                ' page for another garment type reads the shared waist fields, for example the
                ' activewear or foundation waist rows.
                Case 6   'Pants
                    PrintPantGarmentMeasurementsHTML(sBodyText)

                ' Skirts make the same waist copy as pants before writing anything. After the
                ' waist rows they choose their hip, hem and length rows from the lower style text,
                ' udtStyleText.LStyle.
                Case 8 'Skirts
                    PrintSkirtGarmentMeasurementsHTML(sBodyText)

                ' This is the only garment type that can call two layout subs for one page: one of
                ' the two style-dependent subs chosen by the inner Select, and then the panties
                ' sub. Each one brings its own header band.
                Case 10  'Foundations
                    ' Only these exact style texts get the foundation row layout. Any other
                    ' foundation style text takes the Case Else branch.
                    Select Case udtStyleText.UStyle
                        ' The style text must match one of these strings exactly. Select Case
                        ' compares strings under the project's Option Compare setting, which is
                        ' case-sensitive unless it is set to Text, so a text with different
                        ' capitals or with extra spaces goes to Case Else.
                        Case "Paneled Corset",
                            "Waist Cincher",
                            "Body Shaper",
                            "Teddy",
                            "Corset Stay 1",
                            "16th Early Corset 1",
                            "16th Late Corset",
                            "17th Corset 1",
                            "17th Corset 2",
                            "18th Corset",
                            "Longline Bra"
                            ' Chest, waist and, for some of these styles, hip rows, followed by
                            ' panty rows when udtStyle.LStyle is above zero.
                            PrintFoundationGarmentMeasurementsHTML(sBodyText)
                        ' An empty style text also lands here. A foundation with no upper style
                        ' text therefore still calls FoundationSpecSheetHTML rather than getting
                        ' no rows at all.
                        Case Else
                            ' Foundation styles not in the list above get their rows from
                            ' FoundationSpecSheetHTML, without the header block that the other
                            ' layouts add.
                            FoundationSpecSheetHTML(sBodyText)
                    End Select
                    ' This runs after either foundation branch. It adds rows only when
                    ' udtStyle.PantyStyle is above zero, and it brings its own header block, so a
                    ' foundation page can carry two "Finished Garment Dimensions" headings.
                    PrintPantiesGarmentMeasurementsHTML(sBodyText)

                ' Swimwear builds its page from several independent choices. The bodice text
                ' selects the neckline and armhole rows, the upper style selects the top rows,
                ' PantyStyle selects the panty rows, the leg openings are written every time, and
                ' the lower style selects the skirt rows.
                Case 12 'Swimwear
                    PrintSwimwearGarmentMeasurementsHTML(sBodyText)

                ' Sleeves and bodice pages end up with an empty table: both cases are deliberately
                ' empty.
                Case 7  'Sleeves
                ' The Select has no Case Else, so any garment code not listed here also reaches
                ' the closing tags with no rows, exactly as 7 and 9 do.
                Case 9  'Bodice
            End Select
        End If

        'Append the closing tags to the HTML
        sBodyText = sBodyText + "</table>" + vbCrLf
        ' These closing tags are appended on every path, including the catalog case and the
        ' garment codes that add no rows, so the file written below is a complete document in each
        ' of those cases.
        sBodyText = sBodyText + "</body>" + vbCrLf
        sBodyText = sBodyText + "</html>" + vbCrLf

        ' Building the path needs gsSystemPath without a trailing backslash. StreamWriter with
        ' append False replaces any existing Dimensions.htm and writes UTF-8 without a byte-order
        ' mark, which matches the charset meta tag. The Using block closes and flushes the file
        ' even if WriteLine throws. The folder must already exist, or DirectoryNotFoundException
        ' is raised. WriteLine adds one more line break after the closing html tag.
        sHTMLName = gsSystemPath & "\Contents\HTML\Dimensions.htm"

        'Create a new text file.
        Using outFile As New IO.StreamWriter(sHTMLName, False)
            'Write the HTML to the text file.
            outFile.WriteLine(sBodyText)
        End Using
    End Sub


    ''' <summary>
    ''' The parameter has the same name as the module-level sBodyText and hides it inside this sub,
    ''' so every append here goes to the parameter. It must stay ByRef. The caller passes the module
    ''' field, and ByRef is the only route by which these rows reach the page; with ByVal they would
    ''' be dropped without any error.
    ''' </summary>
    Friend Sub PrintFitGarmentMeasurementsHTML(ByRef sBodyText As String)
        ' This path is resolved relative to the written page, so the image has to be in an images
        ' folder next to Dimensions.htm.
        sBorderImage = "images/grdGreen.png"

        'Print the table header
        sBodyText = sBodyText + "<tr>" + vbCrLf
        ' colspan 2 lets the header cell cover both the label and the value column of the rows
        ' below.
        sBodyText = sBodyText + "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" + vbCrLf
        ' First copy of the border image, placed above the heading. sBorderImage is shared by
        ' every layout sub, and each one assigns it just before its own header. A value left by an
        ' earlier sub in the same page is therefore never used here.
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
        ' The heading text is identical in every layout sub. Only the rows after the spacer tell
        ' the layouts apart, so a reader of the page cannot see from the heading which layout
        ' produced it.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textHeader" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">Finished Garment Dimensions" + " </div>" + vbCrLf
        ' A second copy of the same image closes the header band beneath the heading. Both copies
        ' read sBorderImage, so changing the path in the assignment above changes both lines at
        ' once.
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
        ' The header cell and its row end here, before the spacer row and the first measurement
        ' row start.
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        ' Spacer row between the header band and the first group of measurements. The same three
        ' appends, row start, non-breaking-space cell and row end, recur between groups further
        ' down.
        sBodyText = sBodyText + "<tr>" + vbCrLf
        ' A spacer row between groups. The non-breaking space keeps the empty cell from collapsing
        ' to zero height.
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf

        'Select the data to be printed by the garment type and the specsheet style
        Select Case udtStyleText.UStyle
            ' Only the four style texts in this Select add rows after the header. Any other text,
            ' including an empty one, leaves the page with just the header band and the spacer
            ' written above, and the sub returns without further output.
            Case "Fitting Bra"
                ' The fitting bra shows the spec sheet rows below this sub's own header.
                FoundationSpecSheetHTML(sBodyText)

            ' Neck, shoulder, armhole, sleeve cap, bicep, chest, waist, hip and hem, in that
            ' order. The Fitting Leotard case repeats the upper part of this sequence, so a change
            ' to one is not carried into the other.
            Case "Fitting Top"
                ' Each measurement row is a label cell styled by the textLabel class followed by a
                ' value cell styled by textData. The stylesheet linked in the head formats both,
                ' so renaming a class here needs a matching change there.
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Neck Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Math.Round with a digit count uses round-half-to-even, so a scaled 6.25 shows
                ' 6.2 rather than 6.3. The Double is turned into text by "&" using the current
                ' culture. That means whole results print with no decimal (6.0 appears as 6), and
                ' some cultures use a comma as the separator.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Neck Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Same doubling as the front row. With gdBNeckLength 3.2 and dUnits 1 the cell
                ' shows 6.4.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Neck Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' "+" binds tighter than "&", so the two rounded values are added as numbers
                ' before the result is joined to the markup. The total is therefore the sum of the
                ' rounded front and back figures, and it always agrees with the two rows above.
                ' For example, 5.04 and 5.04 each round to 5, giving a total of 10, while rounding
                ' their sum, 10.08, would show 10.1.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) + Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                ' Spacer row that closes the neck group before the shoulder row.
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' A single shoulder row, read from gdFShLth. This layout has no back shoulder row
                ' and no total shoulder row.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Shoulder Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Shoulder length is shown as stored, without the doubling used for neck and width
                ' rows.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFShLth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The armhole group follows the neck group's pattern of front, back and total
                ' rows, but none of its three figures is doubled, so each row shows the stored
                ' length times dUnits.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Armhole Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Armhole lengths are not doubled; front and back are each shown as one length.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Armhole Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Armhole Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The total adds the two rounded rows. Front and back of 8.26 each at dUnits 1
                ' show 8.3 and 8.3, and the total shows 16.6, whereas rounding their sum, 16.52,
                ' would have given 16.5.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) + Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                ' ArmholeType 1 or 2 gives front, back and total cap rows, and 3 gives a single
                ' cap row. Any other value gives no cap rows, but the bicep row below is still
                ' written.
                Select Case udtStyle.ArmholeType
                    ' Set-in codes 1 and 2 share this branch, so they produce identical cap rows;
                    ' nothing in this layout tells the two codes apart.
                    Case 1, 2   'Set In
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Sleeve Cap Length:</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        ' Cap lengths are scaled and rounded to one decimal without doubling, like
                        ' the armhole rows. A stored 6.04 at dUnits 1 shows 6.
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Sleeve Cap Length:</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Sleeve Cap Length:</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        ' The total cap length adds the two rounded cap figures, so it matches the
                        ' sum of the front and back rows shown just above.
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) + Math.Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf

                    ' The one-piece armhole gets a single cap row, with a label that names neither
                    ' front nor back.
                    Case 3 'One-Piece
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Sleeve Cap Length:</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        ' The one-piece cap row shows gdFCapLength only; gdBCapLength is not
                        ' displayed for this type.
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf
                End Select
                ' The bicep row follows the cap block whatever ArmholeType holds.
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Across Bicep Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Bicep width is undoubled and has no front, back or total rows. A stored 13.26 at
                ' dUnits 1 shows 13.3.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBicepWidth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Chest Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Chest widths are doubled like the neck: a stored 9.5 with dUnits 1 shows 19.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontChest * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Chest Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Back chest doubles gdBackChest in the same way that the front row doubles
                ' gdFrontChest.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Chest Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The total adds the two rounded rows. With gdFrontChest 9.52 and gdBackChest 8.26
                ' at dUnits 1, the rows show 19 and 16.5 and the total shows 35.5.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontChest * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Waist Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' This case does not assign gdFrontWaist, so the figure is whatever the shared
                ' field holds. The pants, skirt and Fitting Pants paths in this module copy
                ' gdFWaistLength into it, so a Fitting Top page built after one of them shows that
                ' copied value unless other code assigns the field in between.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Waist Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Waist Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Hip Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Hip widths are doubled like chest and waist. A stored front hip of 10.25 at
                ' dUnits 1 shows 20.5.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Hip Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Hip Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The total hip adds the two rounded, doubled hip figures, so it matches the front
                ' and back rows above.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Hem Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Doubled here, while the hem rows in the pants layouts use the stored value
                ' undoubled. The factor order differs from the total row, but the product is the
                ' same.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFHemline * 2 * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Hem Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The back hem is doubled too, matching the front hem row above it in this layout.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBHemline * 2 * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Hem Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The total hem adds the two rounded, doubled hems. Front and back hems of 10.03
                ' at dUnits 1 show 20.1 each and 40.2 in total.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFHemline * udtGlobal.dUnits * 2, 1) + Math.Round(gdBHemline * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf

            ' Waist, hip, crotch, knee and hem rows, the same as PrintPantGarmentMeasurementsHTML
            ' without the inseam and hemline treatment rows.
            Case "Fitting Pants"
                ' gdFrontWaist and gdBackWaist are not declared in this sub, so these assignments
                ' are not local. The waist lengths stay in them after the sub returns, and any
                ' later code that reads gdFrontWaist or gdBackWaist sees these values.
                gdFrontWaist = gdFWaistLength
                ' Both copies must come before the waist rows below, because those rows read
                ' gdFrontWaist and gdBackWaist and not the waist length fields themselves. Moved
                ' after the rows, they would show the previous contents of the shared fields.
                gdBackWaist = gdBWaistLength
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Waist Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' With gdFWaistLength 7.1 and dUnits 1, the copy above makes gdFrontWaist 7.1, and
                ' this cell shows 14.2.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Waist Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Waist Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Hip Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The fitting pants show doubled hip widths, the same figures that the Fitting Top
                ' hip rows give for the same stored values.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Hip Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Hip Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Crotch Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Crotch lengths are undoubled and rounded to one decimal.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFCrotchLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Crotch Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBCrotchLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Crotch Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The total crotch adds the two rounded rows. Lengths of 11.46 and 14.52 at dUnits
                ' 1 show 11.5 and 14.5, and the total prints as 26 with no decimal.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFCrotchLength * udtGlobal.dUnits, 1) + Math.Round(gdBCrotchLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Knee Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Knee widths round to two decimals, one more than every other row. A scaled 7.125
                ' rounds half to even and shows 7.12.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFKneeWidth * udtGlobal.dUnits, 2) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Knee Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The back knee uses the same two-decimal rounding as the front knee row.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Knee Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The total knee adds the two rounded two-decimal figures. Widths of 7.249 and
                ' 6.752 at dUnits 1 show 7.25 and 6.75, and the total prints as 14.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFKneeWidth * udtGlobal.dUnits, 2) + Math.Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Hem Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Not doubled: front and back hem are each shown as the stored width.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Hem Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The back hem is undoubled, like the front hem row.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Hem Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The total hem adds the two undoubled, rounded hem figures. It is therefore about
                ' half of what the Fitting Top layout shows for the same stored hems, because that
                ' layout doubles each half first.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) + Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf

            ' Repeats the Fitting Top neck, shoulder, armhole, cap, bicep and chest rows, then
            ' ends with leg openings instead of waist, hip and hem.
            Case "Fitting Leotard"
                ' The leotard layout writes the same neck, shoulder, armhole, cap and bicep rows
                ' as Fitting Top, with the same formulas, so both pages show the same figures for
                ' those rows.
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Neck Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Neck Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Neck Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) + Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Shoulder Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' A single shoulder row, read from gdFShLth and undoubled, as in Fitting Top.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFShLth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Armhole Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The armhole rows in this case are undoubled, as in Fitting Top.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Armhole Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Armhole Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) + Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                ' The cap rows follow the same ArmholeType rules as Fitting Top. Codes 1 and 2
                ' give three rows, code 3 gives one row, and any other value gives none.
                Select Case udtStyle.ArmholeType
                    Case 1, 2 'Set In
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Sleeve Cap Length:</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Sleeve Cap Length:</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Sleeve Cap Length:</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        ' The total cap adds the two rounded cap figures.
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) + Math.Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf

                    Case 3 'One-Piece
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Sleeve Cap Length:</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        ' Only the front cap length is shown for the one-piece type.
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf
                End Select
                ' The bicep row is written whatever ArmholeType holds, after the cap rows when
                ' there are any.
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Across Bicep Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBicepWidth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Chest Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The front chest is doubled; a stored 9.52 at dUnits 1 shows 19.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontChest * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Chest Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The back chest is doubled. The total row below works from the unrounded halves
                ' rather than from these displayed figures.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Chest Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Unlike the other totals, this one rounds the sum instead of adding two rounded
                ' values. It can therefore differ by 0.1 from the front figure plus the back
                ' figure shown above. With halves that scale to 9.04 and 9.04, the rows show 9 and
                ' 9 and the total shows 18.2.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round((gdFrontChest + gdBackChest) * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The leg opening rows follow the chest group directly. This layout has no waist,
                ' hip or hem rows.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Leg Opening:</div>" + vbCrLf + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Leg openings are shown as stored lengths, not doubled.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFLegLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                ' In the leg opening rows of this case, the value cell is closed with a td end tag
                ' before the row ends.
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Leg Opening:</div>" + vbCrLf + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The back leg opening is undoubled and rounded to one decimal.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBLegLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Leg Opening:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The sum is taken before scaling and rounding. With front 12.06 and back 12.06
                ' (dUnits 1), the rows show 12.1 and 12.1 but the total shows 24.1.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round((gdFLegLength + gdBLegLength) * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                ' The leg total ends the leotard case and the sub; nothing is appended after the
                ' Select.
                sBodyText = sBodyText + "</tr>" + vbCrLf
        End Select
    End Sub


    ''' <summary>
    ''' Pants layout: waist, hip, crotch, knee, hem, inseam length, and optionally the hemline
    ''' treatment rows.
    ''' </summary>
    Friend Sub PrintPantGarmentMeasurementsHTML(ByRef sBodyText As String)
        ' The same border image as in every other layout. Because the path is relative, the image
        ' must sit in an images folder next to the written page.
        sBorderImage = "images/grdGreen.png"

        'Print the table header
        sBodyText = sBodyText + "<tr>" + vbCrLf
        ' The header cell spans both columns, built exactly as in the fitting layout.
        sBodyText = sBodyText + "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textHeader" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">Finished Garment Dimensions" + " </div>" + vbCrLf
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        ' Spacer row between the header and the waist group.
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf

        'Print the data
        gdFrontWaist = gdFWaistLength
        ' Together with the assignment on the line above, this copies the waist lengths into
        ' gdFrontWaist and gdBackWaist before any row is built. The rows below read the copies,
        ' not the originals. Because the change is not local, it persists after this sub returns.
        gdBackWaist = gdBWaistLength
        ' The rows below are written in a fixed order for every pants style. Only the hemline
        ' treatment rows at the end depend on a style field.
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Waist Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' With gdFWaistLength 7.1 and dUnits 1, gdFrontWaist now holds 7.1 and this cell shows
        ' 14.2.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Waist Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The back waist uses the copy made from gdBWaistLength just above.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Waist Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' Total of the two rounded waist figures, as in the other total rows.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Hip Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' Hip widths are doubled like the waist. The hip fields are read directly, with no copy
        ' step.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Hip Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Hip Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The total hip adds the two rounded hip figures.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Crotch Length:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' Crotch lengths are undoubled.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFCrotchLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Crotch Length:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBCrotchLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Crotch Length:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The total crotch adds the rounded front and back crotch lengths.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFCrotchLength * udtGlobal.dUnits, 1) + Math.Round(gdBCrotchLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Knee Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' Knee widths use two decimals; a scaled 6.756 shows 6.76.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFKneeWidth * udtGlobal.dUnits, 2) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Knee Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Knee Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The total knee adds the two two-decimal figures.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFKneeWidth * udtGlobal.dUnits, 2) + Math.Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Hem Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' Pants hem widths are undoubled, unlike the Fitting Top hem rows.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Hem Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Hem Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The total hem adds the two rounded, undoubled hems.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) + Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The finished inseam comes from udtSetting.PantsFinLength, not from the measurement
        ' fields used by the rows above.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Finished Inseam Length:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' CInt(Math.Round(x)) gives a whole number, and Math.Round without digits also rounds
        ' halves to even, so 30.5 shows 30 and 31.5 shows 32. Inseam length is the only
        ' whole-number row in this layout.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & CInt(Math.Round(udtSetting.PantsFinLength * udtGlobal.dUnits)) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf

        ' Zero means no treatment, and then no treatment rows are written.
        If udtStyle.HemlineTreatment > 0 Then
            ' The outer If has already excluded zero and negative codes, so this Select sees only
            ' positive treatment codes.
            Select Case udtStyle.HemlineTreatment
                ' Treatment codes 1, 5 and 6 add no width rows. Every other code above zero adds
                ' the treatment width and a total inseam that includes it.
                Case 1, 5, 6
                ' Every positive code except 1, 5 and 6 reaches this branch, including codes that
                ' this module does not otherwise mention.
                Case Else
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Hemline Treatment Width:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The treatment width is udtSetting.RuffleWidth, scaled and rounded to one
                    ' decimal.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The total row repeats the inseam from PantsFinLength and adds the treatment
                    ' width shown just above it.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Finished Inseam Length:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' A whole-number length plus a one-decimal width gives a Double. "+" is
                    ' evaluated before "&", so a finished length of 30.6 (shown as 31) with a
                    ' ruffle of 2.25 (shown as 2.2) prints as 33.2.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & CInt(Math.Round(udtSetting.PantsFinLength * udtGlobal.dUnits)) + Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                    ' This row ends the pants layout; nothing follows the treatment block.
                    sBodyText = sBodyText + "</tr>" + vbCrLf
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Skirt layout: waist rows (except for One Seam), then hem or hip-and-hem rows by skirt style,
    ''' then finished length and optional treatment rows. A skirt style text matching neither list
    ''' ends after the waist rows.
    ''' </summary>
    Friend Sub PrintSkirtGarmentMeasurementsHTML(ByRef sBodyText As String)
        ' The same border image path as in the other layouts, resolved against the folder of the
        ' page.
        sBorderImage = "images/grdGreen.png"

        'Print the table header
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textHeader" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">Finished Garment Dimensions" + " </div>" + vbCrLf
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf

        'Print the data
        gdFrontWaist = gdFWaistLength
        ' Same copy as in the pants layouts: the waist rows below read gdFrontWaist and
        ' gdBackWaist, which now hold the waist lengths. The change persists beyond this call.
        gdBackWaist = gdBWaistLength

        ' A One Seam skirt shows no waist rows. It still gets the hip and hem rows in the Classic
        ' group below.
        If udtStyleText.LStyle <> "One Seam" Then
            ' Waist rows show doubled halves read from gdFrontWaist and gdBackWaist, which the two
            ' assignments above have just set. With gdFWaistLength 6.8 and dUnits 1, the front row
            ' shows 13.6.
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Waist Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Waist Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Waist Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' The total waist adds the two rounded, doubled halves.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If

        ' The same lower style text tested above picks the rest of the layout. Select Case stops
        ' at the first matching label, so each text gets exactly one group.
        Select Case udtStyleText.LStyle
            ' Flared and Slash Waist list hem widths but no hip rows.
            Case "Flared", "Slash Waist"
                ' Spacer between the waist rows and the hem group.
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Hem Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Flared and Slash Waist hems are undoubled, while the Classic group below shows
                ' doubled hip widths under the same hem labels.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Hem Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Hem Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The total hem adds the two undoubled, rounded hems.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) + Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The finished length comes from udtSetting.FinLength, not from any measurement
                ' field.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Finished Waist/Hem Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Finished length is a whole number, rounded half to even, like the pants inseam.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & CInt(Math.Round(udtSetting.FinLength * udtGlobal.dUnits)) & "</div>" + vbCrLf
                ' This value cell is closed with a td end tag before the row ends.
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                'Special Case for Flounce Hemline
                If udtStyle.HemlineTreatment > 0 Then
                    ' Any treatment code above zero adds these rows for skirts, including 1, 5 and
                    ' 6, which the pants layout skips.
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    ' The treatment width row reads udtSetting.RuffleWidth, scaled and rounded to
                    ' one decimal.
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Hemline Treatment Width:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Finished Length:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The total adds the whole-number length and the rounded width. FinLength 24.5
                    ' and RuffleWidth 2.5 at dUnits 1 give 24, because 24.5 rounds half to even,
                    ' plus 2.5, so the cell shows 26.5.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & CInt(Math.Round(udtSetting.FinLength * udtGlobal.dUnits)) + Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                End If

            ' One Seam reaches this group without the waist rows above, so its first rows are the
            ' hip widths.
            Case "Classic", "Stretch Yoke", "Side Panel", "One Seam", "Cabana"
                ' Spacer between the waist rows and the hip group. For One Seam it directly
                ' follows the header spacer, so two spacer rows appear in a row.
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Hip Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Hip widths are doubled. gdFrontHip is read directly, because the hip fields get
                ' no copy step.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Hip Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Hip Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The total hip adds the two rounded, doubled hip widths.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Hem Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The hem rows reuse the hip widths, so they always equal the hip rows above.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                ' The front hem row ends here, with the same figure as Front Hip Width.
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Hem Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The back hem repeats the back hip figure.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Hem Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The total hem is therefore equal to Total Hip Width.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Finished Waist/Hem Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The same whole-number finished length as in the Flared group.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & CInt(Math.Round(udtSetting.FinLength * udtGlobal.dUnits)) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                'Special Case for Flounce Hemline
                If udtStyle.HemlineTreatment > 0 Then
                    ' Any positive treatment code adds these rows in this group too.
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Hemline Treatment Width:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The treatment width, rounded to one decimal.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Finished Length:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The whole-number length plus the treatment width, added before the result is
                    ' joined to the markup, exactly as in the Flared group.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & CInt(Math.Round(udtSetting.FinLength * udtGlobal.dUnits)) + Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Swimwear layout: neckline and armhole rows by bodice style, top rows by upper style, panty
    ''' rows for Bikini and Tankini, and leg openings in every case. Skirt rows are added when
    ''' udtStyle.LStyle is above zero.
    ''' </summary>
    Friend Sub PrintSwimwearGarmentMeasurementsHTML(ByRef sBodyText As String)
        ' The same shared border image as in the other layouts.
        sBorderImage = "images/grdGreen.png"

        'Print the table header
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textHeader" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">Finished Garment Dimensions" + " </div>" + vbCrLf
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf

        ' Two-sided bodices show doubled neckline values. Bodice styles in neither list get no
        ' neckline rows.
        Select Case udtStyleText.BodiceStyle
            ' Select Case takes only the first matching label, so each bodice text gets one
            ' neckline variant; no text appears in both lists.
            Case "Tank", "Halter", "Flounced", "Bandeau", "Spaghetti Strap", "Cut Out", "Plunge"

                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Neckline Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Neckline halves are doubled for these styles; a gdFNeckLength of 3.5 at dUnits 1
                ' shows 7.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Neckline Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Neckline Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The total neckline adds the two rounded, doubled halves.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) + Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
            ' One Shoulder and Ballerina necklines are shown undoubled, unlike the styles in the
            ' case above.
            Case "One Shoulder", "Ballerina"
                ' These two styles get the same three neckline rows as the case above, but with
                ' undoubled figures.
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Neckline Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' With gdFNeckLength 3.5 at dUnits 1 this cell shows 3.5, half of what a Tank
                ' bodice would show.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFNeckLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                ' In this branch each value cell is closed with a td end tag before the row ends.
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Neckline Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBNeckLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Neckline Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The total neckline adds the two undoubled, rounded halves.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFNeckLength * udtGlobal.dUnits, 1) + Math.Round(gdBNeckLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
        End Select
        ' A second, independent Select on the same bodice text. A style can therefore get neckline
        ' rows, armhole rows, both or neither.
        Select Case udtStyleText.BodiceStyle
            ' Halter, Bandeau and Spaghetti Strap get neckline rows above but no armhole rows
            ' here.
            Case "Tank", "Flounced", "One Shoulder", "Ballerina", "Plunge", "Cut Out"
                ' Armhole rows are undoubled and rounded to one decimal, as in the fitting
                ' layouts.
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Armhole Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Armhole Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Armhole Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The total armhole adds the two rounded armhole lengths.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) + Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
        End Select


        ' An upper style other than Maillot, Bikini or Tankini adds nothing between the armhole
        ' rows and the leg openings.
        Select Case udtStyleText.UStyle
            ' Maillot rows use the body waist fields gdFWaistLength and gdBWaistLength, whereas
            ' the Bikini rows below read separate upper waist fields.
            Case "Maillot"
                ' Waistline rows appear only when udtStyle.ULength is above zero.
                If udtStyle.ULength > 0 Then
                    ' These rows are doubled and rounded to udtGlobal.RoundUnits digits rather
                    ' than to one digit.
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Top Front Waistline:</div>" + vbCrLf + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The digit count comes from udtGlobal.RoundUnits instead of the fixed 1 used
                    ' elsewhere. Math.Round accepts only 0 through 15 digits and throws
                    ' ArgumentOutOfRangeException outside that range, which would stop the whole
                    ' page.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFWaistLength * 2 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" + vbCrLf
                    ' The value cell is closed before the row ends, as in every Maillot row.
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Top Back Waistline:</div>" + vbCrLf + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The back waistline uses the same doubling and digit count as the front row.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBWaistLength * 2 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Waistline Length:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The total adds the two rounded halves. With both waist lengths at 7.03,
                    ' dUnits 1 and RoundUnits 1, each row shows 14.1 and the total shows 28.2.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFWaistLength * 2 * udtGlobal.dUnits, udtGlobal.RoundUnits) + Math.Round(gdBWaistLength * 2 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                End If
                ' Cutout rows depend on the bodice text, not on ULength, so they can appear
                ' without the waistline rows.
                If udtStyleText.BodiceStyle = "Cut Out" Then
                    ' The cutout rows reuse the waist length fields undoubled. With RoundUnits 1
                    ' and gdFWaistLength 7.03, the upper cutout shows 7 while Top Front Waistline
                    ' shows 14.1.
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Upper Cutout Length:</div>" + vbCrLf + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The upper cutout reads gdFWaistLength; the lower cutout below reads
                    ' gdBWaistLength.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFWaistLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Lower Cutout Length:</div>" + vbCrLf + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The lower cutout is undoubled and rounded to RoundUnits digits.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBWaistLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                End If

            ' Bikini top rows depend on the bodice style. A bodice style in none of these cases
            ' adds no top rows.
            Case "Bikini"
                ' The Bikini top rows depend on a third Select over the bodice text, separate from
                ' the neckline and armhole Selects above.
                Select Case udtStyleText.BodiceStyle
                    ' These six bodice texts give doubled bikini waistline rows.
                    Case "Tank", "Halter", "Bandeau", "Spaghetti Strap", "One Shoulder", "Ballerina"
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Bikini Front Waistline:</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        ' This row uses gdUFWaistLength, a different field from the gdFWaistLength
                        ' read by the panty rows further down, so the top and panty waistlines can
                        ' show different figures.
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdUFWaistLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Bikini Back Waistline:</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdUBWaistLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Bikini Waistline Length:</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        ' The total bikini waistline adds the two rounded, doubled halves.
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdUFWaistLength * udtGlobal.dUnits * 2, 1) + Math.Round(gdUBWaistLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf

                    ' A text-only row with no value cell.
                    Case "String"
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Use Bias Binding or Purchased Strings"
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf

                    ' Band lengths are not doubled and use the RoundUnits digit count.
                    Case "Gathered Band"
                        ' The gathered band rows read gdBLTopBand and gdBLBottomBand, undoubled.
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Bra Top Band Length:</div>" + vbCrLf + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        ' With RoundUnits 1, dUnits 1 and gdBLTopBand 12.34, the cell shows 12.3.
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBLTopBand * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Bra Bottom Band Length:</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        ' The bottom band uses the same scaling and digit count as the top band.
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBLBottomBand * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf

                    ' The horizontal bra rows are sums of several pattern lengths, added before
                    ' scaling and rounding.
                    Case "Horizontal Bra"
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Top Band:</div>" + vbCrLf + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        ' The front top band adds the front neck, front armhole and back neck
                        ' lengths. With 3, 8 and 3 at dUnits 1, the cell shows 14.
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round((gdFNeckLength + gdFArmLength + gdBNeckLength) * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Bottom Band:</div>" + vbCrLf + vbCrLf + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        ' The bottom band rounds to a fixed three decimals, not to RoundUnits.
                        ' Parts of 4.1234, 4.1234 and 8 at dUnits 1 sum to 16.2468, and the cell
                        ' shows 16.247.
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round((gdFRBottomBand + gdFLBottomBand + gdBRBottomBand) * udtGlobal.dUnits, 3) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf

                    ' Seamless shows two band lengths computed on the spot rather than read
                    ' directly.
                    Case "Seamless"
                        'Top band length
                        gdTopElastic = Math.Round((gdFNeckLength * 2 * udtGlobal.dUnits) + (gdBNeckLength * 2 * udtGlobal.dUnits), 1)
                        ' gdTopElastic, set just above, is not local, so the value stays available
                        ' after this sub returns.
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        ' The top band row displays the value just computed into gdTopElastic.
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Bra Top Band Length:</div>" + vbCrLf + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        ' gdTopElastic was rounded when it was assigned, so it is joined here as
                        ' it stands. Neck halves of 3.5 and 4.25 at dUnits 1 give 7 plus 8.5, and
                        ' the cell shows 15.5.
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & gdTopElastic
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf

                        'Bottom band length
                        gdBottomElastic = Math.Round((gdFWaistLength * udtGlobal.dUnits) + (gdBWaistLength * udtGlobal.dUnits), udtGlobal.RoundUnits)
                        ' gdBottomElastic, set just above, keeps its value after this sub returns,
                        ' as gdTopElastic does.
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Bra Bottom Band Length:</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        ' gdBottomElastic adds the undoubled waist lengths, while the top band
                        ' doubled the neck halves. Waist lengths of 7.5 and 7.25 at dUnits 1 and
                        ' RoundUnits 1 sum to 14.75, which rounds half to even to 14.8.
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & gdBottomElastic
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf
                End Select
            ' Tankini hem widths are taken from the hip values, so they equal the doubled hip
            ' widths.
            Case "Tankini"
                ' Tankini adds hem rows only. Unlike Bikini, it does not look at the bodice text
                ' here.
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Tankini Front Hem Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' A stored front hip of 10.25 at dUnits 1 shows 20.5 here, the same figure a hip
                ' row would show.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Tankini Back Hem Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Tankini Total Hem Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The total tankini hem adds the two rounded, doubled hip figures.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
        End Select
        ' Not valid for all styles...
        If udtStyleText.UStyle = "Bikini" Or udtStyleText.UStyle = "Tankini" Then
            ' Panty style codes 1 through 6 add the panty waistline rows. Zero or any other code
            ' adds none.
            Select Case udtStyle.PantyStyle
                ' The codes are listed one by one, so a code of 7 or more adds no panty rows even
                ' though it is above zero.
                Case 1, 2, 3, 4, 5, 6
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Panties Front Waistline:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The panty waistlines read gdFWaistLength and gdBWaistLength directly, with
                    ' no copy into gdFrontWaist.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFWaistLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Panties Back Waistline:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBWaistLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Panties Waistline:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' This total adds the two rounded rows. The panties layout used for
                    ' foundations rounds the doubled sum instead, so the two totals can differ by
                    ' 0.1 for the same lengths.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFWaistLength * udtGlobal.dUnits * 2, 1) + Math.Round(gdBWaistLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
            End Select
        End If
        ' The leg opening rows are written for every swimwear style, whatever upper or bodice
        ' style is set.
        sBodyText = sBodyText + "<tr>" + vbCrLf
        ' Spacer between the earlier groups and the leg openings.
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Leg Opening:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' Leg openings are undoubled and rounded to one decimal.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFLegLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Leg Opening:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBLegLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Leg Opening:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The total leg opening rounds the sum of the stored lengths. Front 10.25 and back 9.75 at
        ' dUnits 1 show 10.2 and 9.8 after half-to-even rounding, and the total shows 20.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round((gdFLegLength + gdBLegLength) * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        ' The numeric udtStyle.LStyle decides whether any skirt rows appear, while the text
        ' udtStyleText.LStyle decides which ones.
        If udtStyle.LStyle > 0 Then
            ' The text is checked only after the numeric gate above passes. A positive LStyle with
            ' any text other than Gathered gets waist rows.
            Select Case udtStyleText.LStyle
                ' A gathered skirt gets no waist rows. The hem Select below also skips it.
                Case "Gathered"
                ' Case Else covers every other lower style text, including texts that the hem
                ' Select below does not name, so such a skirt gets waist rows but no hem rows.
                Case Else
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Skirt Front Waist Width:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' gdFrontWaist is not assigned in this sub, so the figure is whatever value it
                    ' holds when the page is built.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Skirt Back Waist Width:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The back waist reads gdBackWaist as it stands, like the front row.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Skirt Total Waist Width:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The total skirt waist adds the two rounded, doubled halves.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
            End Select
            ' A second Select on the same text. It runs whether or not the waist rows were
            ' written.
            Select Case udtStyleText.LStyle
                ' Only Classic and Gored add hem rows, and those rows reuse the hip widths.
                Case "Classic", "Gored"
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Skirt Front Hem Width:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The skirt hem rows read gdFrontHip and gdBackHip, doubled, so they equal the
                    ' Tankini hem figures for the same stored hips.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Skirt Back Hem Width:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Skirt Total Hem Width:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The total skirt hem adds the two rounded, doubled hip figures.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Activewear layout: neck, shoulder, armhole, optional sleeve rows, chest, waist, hip, then
    ''' bodysuit or top-length rows by upper style, and leg openings for leotards.
    ''' </summary>
    Friend Sub PrintActivewearGarmentMeasurementsHTML(ByRef sBodyText As String)
        ' The same shared border image as in the other layouts.
        sBorderImage = "images/grdGreen.png"

        'Print the table header
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textHeader" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">Finished Garment Dimensions" + " </div>" + vbCrLf
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        ' The neck rows are written for every activewear style, straight after the header spacer.
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Neck Length:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' Neck halves are doubled; a gdFNeckLength of 3.2 at dUnits 1 shows 6.4.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Neck Length:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Neck Length:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The total neck adds the two rounded, doubled halves.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) + Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Shoulder Length:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' A single shoulder row, undoubled.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFShLth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Armhole Length:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The armhole rows are undoubled and are written for every activewear style.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Armhole Length:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Armhole Length:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The total armhole adds the two rounded lengths.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) + Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf

        ' SleeveStyle zero means no sleeve, and then the cap, overarm and bicep rows are all
        ' skipped.
        If udtStyle.SleeveStyle > 0 Then
            ' Inside the sleeve block, the cap rows follow ArmholeType. Code 1 or 2 gives three
            ' rows, code 3 gives one row, and any other value gives none.
            Select Case udtStyle.ArmholeType
                Case 1, 2 'Set In
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Sleeve Cap Length:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The front cap is undoubled and rounded to one decimal.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Sleeve Cap Length:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Sleeve Cap Length:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The total cap adds the two rounded cap lengths.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) + Math.Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf

                Case 3 'One-Piece
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Sleeve Cap Length:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' One-piece armholes show only gdFCapLength.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf

            End Select
            ' The overarm decision uses SleeveStyle itself, separately from the ArmholeType Select
            ' above, so a sleeve can have cap rows, an overarm row, both or neither.
            Select Case udtStyle.SleeveStyle
                ' Only these sleeve codes get an overarm row.
                Case 2, 3, 5, 6, 8, 11, 13, 22, 29, 32, 33, 34, 35, 37, 39
                    sBodyText = sBodyText + "<tr>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Sleeve Overarm Length:</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "<td>" + vbCrLf
                    ' The overarm length is undoubled and rounded to one decimal, with no front,
                    ' back or total rows. This cell is closed with a td end tag.
                    sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdSleeveOverarmLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                    sBodyText = sBodyText + "</td>" + vbCrLf
                    sBodyText = sBodyText + "</tr>" + vbCrLf
                ' These codes add no overarm row, and any code in neither list behaves the same
                ' way.
                Case 4
                Case 7
                Case 9
                Case 10
                Case 12
                Case 30
                Case 31
                Case 36
                Case 38
            End Select
            ' The bicep row sits inside the SleeveStyle check, so a sleeveless activewear top has
            ' no bicep row, unlike the fitting layouts, which write it every time.
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Across Bicep Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBicepWidth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        ' The chest group is written for every activewear style, whether or not the sleeve block
        ' ran.
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Chest Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' Same doubled chest as the other layouts. The factor order differs from the total row,
        ' but the product is the same.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontChest * 2 * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Chest Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The back chest is doubled the same way; a stored 8.26 at dUnits 1 shows 16.5.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackChest * 2 * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Chest Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The total chest adds the two rounded, doubled halves, so it agrees with the two rows
        ' above.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontChest * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        ' WaistFit 3 drops the waist rows and their spacer, so hip follows chest directly.
        If udtStyle.WaistFit <> 3 Then
            ' Any WaistFit value other than 3, including zero, writes these waist rows.
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Waist Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' gdFrontWaist is read as it stands; this sub does not copy the waist lengths into it
            ' the way the pants and skirt layouts do.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Waist Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' The back waist also reads the shared field gdBackWaist as it stands.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Waist Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' The total waist adds the two rounded, doubled halves.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        ' The hip rows are written for every activewear style and are the last group that all
        ' upper styles share.
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Hip Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Hip Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Hip Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The total hip adds the rounded, doubled halves.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf

        ' Not valid for all styles...Bodysuit
        If udtStyleText.UStyle = "Bodysuit" Then
            ' Bodysuit adds crotch, knee, undoubled hem and optional treatment rows. It also skips
            ' the top-length block below.
            sBodyText = sBodyText + "<tr>" + vbCrLf
            ' Spacer between the hip rows and the bodysuit crotch group.
            sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Crotch Length:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' Crotch lengths are undoubled and rounded to one decimal, as in the pants layout.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFCrotchLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Crotch Length:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBCrotchLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Crotch Length:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFCrotchLength * udtGlobal.dUnits, 1) + Math.Round(gdBCrotchLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Knee Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' Knee widths use two decimals, as in pants.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFKneeWidth * udtGlobal.dUnits, 2) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Knee Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Knee Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' The total knee adds the two two-decimal figures.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFKneeWidth * udtGlobal.dUnits, 2) + Math.Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Hem Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' Bodysuit hems are undoubled, matching the pants layout.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Hem Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Hem Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' The total hem adds the two undoubled, rounded hems.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) + Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            ' As in pants, treatment codes 1, 5 and 6 add no rows here, and the total uses the
            ' pants inseam length.
            If udtStyle.HemlineTreatment > 0 Then
                ' Only positive codes reach this Select, because of the If above.
                Select Case udtStyle.HemlineTreatment
                    Case 1, 5, 6
                    ' Every positive code other than 1, 5 and 6 adds the width and total rows.
                    Case Else
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Hemline Treatment Width:</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        ' The treatment width comes from udtSetting.RuffleWidth, rounded to one
                        ' decimal.
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf
                        sBodyText = sBodyText + "<tr>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Finished Inseam Length:</div>" + vbCrLf
                        sBodyText = sBodyText + "</td>" + vbCrLf
                        sBodyText = sBodyText + "<td>" + vbCrLf
                        ' With PantsFinLength 28.5 and RuffleWidth 1.5 at dUnits 1, the inseam
                        ' rounds half to even to 28, and the cell shows 29.5.
                        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & CInt(Math.Round(udtSetting.PantsFinLength * udtGlobal.dUnits)) + Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                        sBodyText = sBodyText + "</tr>" + vbCrLf
                End Select
            End If
        End If

        ' Not valid for all styles...
        If udtStyleText.UStyle <> "Leotard" And udtStyleText.UStyle <> "Bodysuit" Then
            ' Tops that are neither leotards nor bodysuits show doubled hem widths and a length
            ' measured from Cb.
            sBodyText = sBodyText + "<tr>" + vbCrLf
            ' Spacer between the hip rows and the hem group for tops.
            sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Hem Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' Hem widths for these tops are doubled, unlike the bodysuit hem rows, which use the
            ' same fields undoubled.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFHemline * 2 * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Hem Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBHemline * 2 * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Hem Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' The total hem adds the two rounded, doubled hems.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFHemline * udtGlobal.dUnits * 2, 1) + Math.Round(gdBHemline * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' The label names Cb because the value below adds udtMeas.Cb to the finished length.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Finished Cb/Hem Length:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' Adds udtMeas.Cb to the finished length before scaling, then rounds to a whole number
            ' half to even. For example, 20 + 16.5 = 36.5 gives 36.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & CInt(Math.Round((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits)) & "</div>" + vbCrLf
            ' The value cell is closed before the row ends.
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            ' Only code 6 is excluded here, so codes 1 and 5 add treatment rows for these tops
            ' even though the bodysuit block skips them.
            If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then
                ' Treatment rows for these tops. Codes 1 and 5 reach this point; code 6 does not.
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Hemline Treatment Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The treatment width, rounded to one decimal.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Finished Length:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Whole-number length plus the one-decimal treatment width, added before joining,
                ' as in the pants total.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & CInt(Math.Round((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits)) + Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
                ' This row ends the top-length block. Leg rows follow only for leotards.
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
            End If
        End If


        ' Only leotards get leg openings in this layout; bodysuits end with the hem or treatment
        ' rows.
        If udtStyleText.UStyle = "Leotard" Then
            ' Spacer before the leotard leg openings. Leotards skip both the bodysuit block and
            ' the top-length block, so the hip rows are the group just before this one.
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Leg Opening:</div>" + vbCrLf + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' Leg openings are undoubled and rounded to one decimal. The value cells here are
            ' closed with a td end tag.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFLegLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Leg Opening:</div>" + vbCrLf + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBLegLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Leg Opening:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' The leg total rounds the summed lengths instead of adding the displayed rows. Front
            ' and back of 10.26 at dUnits 1 show 10.3 each, while the total shows 20.5.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round((gdFLegLength + gdBLegLength) * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Foundation layout: chest and waist for every listed style, hip for four of them, then panty
    ''' waist and leg rows when udtStyle.LStyle is above zero.
    ''' </summary>
    Friend Sub PrintFoundationGarmentMeasurementsHTML(ByRef sBodyText As String)
        ' The same shared border image as in the other layouts.
        sBorderImage = "images/grdGreen.png"

        'Print the table header
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textHeader" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">Finished Garment Dimensions" + " </div>" + vbCrLf
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        ' The chest rows are written for every style that reaches this sub.
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Chest Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The front chest is doubled; a stored 9.52 at dUnits 1 shows 19.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontChest * 2 * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Chest Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackChest * 2 * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Chest Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The total chest adds the two rounded, doubled halves.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontChest * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Waist Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' Neither this sub nor the foundation path in GarmentMeasurementsHTML copies the waist
        ' lengths. gdFrontWaist therefore shows whatever value it holds, which may be a copy left
        ' by a pants, skirt or Fitting Pants page built earlier.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Waist Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Waist Width:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        ' The total waist adds the two rounded, doubled halves.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf

        ' Waist Cincher, Corset Stay and the period corsets stop at the waist rows; only these
        ' four show hip widths.
        Select Case udtStyleText.UStyle
            ' The hip rows appear only for these four style texts.
            Case "Paneled Corset", "Body Shaper", "Teddy", "Longline Bra"
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Hip Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' Hip widths are doubled, like chest and waist.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Hip Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
                sBodyText = sBodyText + "<tr>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Hip Width:</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "<td>" + vbCrLf
                ' The total hip adds the two rounded, doubled hips.
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
        End Select

        ' The numeric LStyle gates the panty rows here. The separate panties section added after
        ' this sub uses PantyStyle instead, so both sets of rows can appear on one page.
        If udtStyle.LStyle > 0 Then
            ' The panty waistlines read gdFWaistLength and gdBWaistLength directly and double
            ' them.
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Panties Front Waistline:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' With gdFWaistLength 7.1 at dUnits 1 this cell shows 14.2.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFWaistLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Panties Back Waistline:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' The back waistline, doubled.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBWaistLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Panties Waistline:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' The sum is rounded after doubling, not built from the two rounded rows. With front
            ' and back halves of 3.02 each, the rows show 6 and 6 and the total shows 12.1.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round((gdFWaistLength + gdBWaistLength) * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
            ' The panty waistline total ends here; the leg group follows after a spacer.
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Leg Opening:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' Leg openings are undoubled and rounded to one decimal.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFLegLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Leg Opening:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBLegLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Leg Opening:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' The total leg rounds the sum of the two stored lengths. Front and back of 12.14 at
            ' dUnits 1 show 12.1 each, while the total shows 24.3.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round((gdFLegLength + gdBLegLength) * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Panty waistline and leg opening rows under their own header. Nothing is written, not even
    ''' the header, when PantyStyle is zero or below.
    ''' </summary>
    Friend Sub PrintPantiesGarmentMeasurementsHTML(ByRef sBodyText As String)
        ' The check wraps the header as well, so a foundation page without panties shows only the
        ' heading from the first layout sub.
        If udtStyle.PantyStyle > 0 Then
            ' The border image is assigned only when the header will be written, inside the
            ' PantyStyle check.
            sBorderImage = "images/grdGreen.png"
            'Print the table header
            sBodyText = sBodyText + "<tr>" + vbCrLf
            ' The header cell spans both columns, as in the other layouts.
            sBodyText = sBodyText + "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" + vbCrLf
            sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
            ' The heading text is the same as the main header, so a foundation page shows it twice
            ' when panty rows are present.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textHeader" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">Finished Garment Dimensions" + " </div>" + vbCrLf
            sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            ' Unlike the other layouts, no spacer row follows this header; the first waistline row
            ' comes straight after it.
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Panties Front Waistline:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' The panty waistlines are doubled halves of gdFWaistLength and gdBWaistLength; 7.1 at
            ' dUnits 1 shows 14.2.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFWaistLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Panties Back Waistline:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' The back waistline, doubled.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBWaistLength * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Panties Waistline:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' As in the foundation layout, this rounds the doubled sum, so it can differ by 0.1
            ' from front plus back as displayed.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round((gdFWaistLength + gdBWaistLength) * udtGlobal.dUnits * 2, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            ' Spacer between the waistline group and the leg group.
            sBodyText = sBodyText + "<td>" & "&nbsp;" + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Leg Opening:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' Leg openings are undoubled and rounded to one decimal.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdFLegLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Leg Opening:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round(gdBLegLength * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Total Leg Opening:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' The total leg rounds the summed stored lengths. Front 11.46 and back 14.52 at dUnits
            ' 1 show 11.5 and 14.5, and the total, 25.98 rounded, shows 26.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & Math.Round((gdFLegLength + gdBLegLength) * udtGlobal.dUnits, 1) & "</div>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf

        End If
    End Sub


End Module
