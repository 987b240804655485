Imports System.IO

''' <summary>
''' This module renders the finished-dimension table as an HTML file. It reads drafting results and
''' settings from shared fields and writes to one fixed file under the application's content folder.
''' </summary>
Module modGarmentMeasurementsHTML

    ''' <summary>
    ''' These fields live as long as the module, so they keep their last values between calls.
    ''' sBodyText is cleared at the start of each build, and the other fields are set again before
    ''' use.
    ''' </summary>
    Dim sBodyText As String = ""
    ''' <summary>
    ''' Holds the divider image path written twice in each layout's header. It is a URL relative to
    ''' the written page and uses forward slashes, so it resolves to an images subfolder beside
    ''' Dimensions.htm, not to a disk path relative to the running program.
    ''' </summary>
    Dim sBorderImage As String = ""
    ''' <summary>
    ''' Holds the stylesheet name placed in the head's link element. The page carries no inline
    ''' styles, so the classes textHeader, textLabel, textData and center written by the Print subs
    ''' get their look from this sheet alone.
    ''' </summary>
    Dim sCSSFile As String = ""
    ''' <summary>
    ''' Holds the full output path. Within this module it is assigned just before the writer opens
    ''' and is read only by that writer.
    ''' </summary>
    Dim sHTMLName As String = ""
    Dim iFinLength As Integer = 0

    ''' <summary>
    ''' This builds the whole dimensions page in memory, then writes it in one go. The layout
    ''' follows giGarmentType, and the rows shown depend on the style fields read by each Print sub.
    ''' </summary>
    Friend Sub GarmentMeasurementsHTML()
        ' The stylesheet name is assigned at the start of every build, before the head is written,
        ' so the link always names summary.css whatever the field held after an earlier call.
        sCSSFile = "summary.css"
        ' sBodyText is a module-level field, so it keeps the previous page between calls. Clearing
        ' it here stops a second call from writing two documents into one file.
        sBodyText = ""
        ' The doctype is the first text in the file, which puts browsers in standards mode, so the
        ' stylesheet's rules lay out the table rather than legacy quirks behaviour.
        sBodyText = sBodyText & "<!doctype html>" & vbNewLine
        sBodyText = sBodyText & "<html>" & vbNewLine
        sBodyText = sBodyText & "<head>" & vbNewLine
        ' The page title carries the style name so the saved page identifies which style it
        ' describes.
        sBodyText = sBodyText & "<title>Finished Garment Dimensions: " & udtStyle.StyleName & "</title>" & vbNewLine
        ' No vbNewLine follows this tag, so it and the charset meta share one line of the output
        ' file; browsers read both tags the same either way.
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >"
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbNewLine
        sBodyText = sBodyText & "<link href=""" & sCSSFile & """ rel=""stylesheet"" type=""text/css"">" & vbNewLine
        sBodyText = sBodyText & "</head>" & vbNewLine
        sBodyText = sBodyText & "<body>" & vbNewLine
        ' The table opened here stays open while the chosen Print sub runs. Each Print sub appends
        ' only tr elements and leaves the closing tags to this sub, so a new layout added to the
        ' Select has to follow the same rule for the document to nest correctly.
        sBodyText = sBodyText & "<table>" & vbNewLine
        ' When the page is requested from frmCatalog, no rows are added. The file is still
        ' written, with only the document shell and an empty table.
        If gsFormFlag <> "frmCatalog" Then
            ' giGarmentType picks the row layout: 1 fitting, 5 jumpsuit, 6 pants, 8 skirt. Every
            ' other value, including 0 and negatives, falls to the general garment layout.
            Select Case giGarmentType
                ' Type 1 goes to the fitting layout, which picks its rows by exact style name. A
                ' type 1 garment whose style is not one of that layout's four names gets the
                ' header and a spacer row but no measurements.
                Case 1
                    ' Every Print sub receives the module field sBodyText ByRef, and its parameter
                    ' has the same name. Inside those subs the parameter hides the field, but both
                    ' name the same storage, so rows appended there land in the text written out
                    ' below.
                    Call PrintFitGarmentMeasurementsHTML(sBodyText)
                Case 5
                    ' The jumpsuit layout combines upper-body rows with crotch, knee and inseam
                    ' rows. It never calls GetExtensions, so no closure reduces its hem widths.
                    Call PrintJumpsuitGarmentMeasurementsHTML(sBodyText)
                Case 6
                    ' The pants layout writes no neck, shoulder, armhole or chest rows. Its first
                    ' measurement is the front waist, copied from the waist length just before it
                    ' is written.
                    Call PrintPantGarmentMeasurementsHTML(sBodyText)
                Case 8
                    ' Apart from the general layout, the skirt layout is the only one that takes
                    ' closure extensions off the hem widths.
                    Call PrintSkirtGarmentMeasurementsHTML(sBodyText)
                Case Else
                    ' Only this general layout uses the hidden-style name lists for the armhole,
                    ' waist and hip rows. The fitting layout reads the style name only to choose
                    ' among its four fixed layouts, and the pants, skirt and jumpsuit layouts do
                    ' not read it at all.
                    Call PrintGarmentMeasurementsHTML(sBodyText)
            End Select
        End If
        ' These closing tags are appended whether or not a Print sub ran, so the frmCatalog case
        ' still produces a complete document with an empty table element.
        sBodyText = sBodyText & "</table>" & vbNewLine
        sBodyText = sBodyText & "</body>" & vbNewLine
        sBodyText = sBodyText & "</html>" & vbNewLine
        ' The path is rebuilt on every call from gsSystemPath. The page's relative links
        ' (summary.css and images/grdGreen.png) resolve against this folder, so those files must
        ' sit beside Dimensions.htm and in an images subfolder.
        sHTMLName = gsSystemPath & "\Contents\HTML\Dimensions.htm"
        ' False means the file is overwritten, so Dimensions.htm only ever holds the latest page.
        ' StreamWriter with no encoding argument writes UTF-8 without a byte order mark, which
        ' matches the charset declared in the head. If the Contents\HTML folder is missing, or the
        ' file cannot be opened, the exception leaves this sub uncaught. The Using block still
        ' closes the writer if WriteLine throws.
        Using objWriter As New IO.StreamWriter(sHTMLName, False)
            ' WriteLine adds one more line break after the final closing tag, which already ends
            ' with vbNewLine, so the file ends with a blank line; this does not change how the
            ' page renders.
            objWriter.WriteLine(sBodyText)
        End Using
    End Sub

    ''' <summary>
    ''' This is the layout for every garment type the dispatcher does not route elsewhere. It covers
    ''' neck, shoulder, armhole, sleeve, chest, waist, hip and hem, then the finished length
    ''' measured from centre back plus Cb.
    ''' </summary>
    Friend Sub PrintGarmentMeasurementsHTML(ByRef sBodyText As String)
        ' The border image path is relative to the folder holding Dimensions.htm. It is stored in
        ' a module field that every Print sub sets to the same value before use.
        sBorderImage = "images/grdGreen.png"
        ' Every layout starts with this same header row, so the title block looks identical
        ' whichever Print sub the dispatcher chose.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The header cell spans both columns, so the title and the border images sit above the
        ' label and value columns.
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        ' The same image tag is written above and below the title text, and both read
        ' sBorderImage, so the single assignment above sets both borders of this layout.
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""" & "alt=""""""" & " /></div>" & vbNewLine
        ' The title is the same fixed text for every garment type; only the page title in the head
        ' names the style.
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Finished Garment Dimensions </div>" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""" & "alt=""""""" & " /></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The &nbsp; gives the spacer cell content, so the browser keeps the blank row's height
        ' instead of collapsing it.
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' Each data row has the same shape: a label cell with class textLabel, then a value cell
        ' with class textData, so the stylesheet can style labels and numbers separately. The
        ' single-cell spacer rows split the rows into groups such as neck, shoulder and armhole.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Neck Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The stored neck length is doubled and scaled by dUnits before display. For example,
        ' gdFNeckLength 3.25 with dUnits 2.54 gives 3.25 * 2.54 * 2 = 16.51, shown as 16.5. A
        ' Double is turned into text using the current culture, so the decimal separator follows
        ' the user's regional settings.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Neck Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The back neck uses the front's formula. For example, gdBNeckLength 3.6 with dUnits 1
        ' gives 3.6 * 1 * 2 = 7.2.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Neck Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The total adds the two already rounded values, so it always equals the sum of the two
        ' rows shown above it. Rounding the raw sum could differ by 0.1. For example, halves of
        ' 3.14 and 2.14 show as 3.1 + 2.1 = 5.2, while the raw 5.28 would round to 5.3.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) + Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Shoulder is shown as a single value and is not doubled, unlike the neck, chest, waist,
        ' hip and hem rows.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((gdFShLth * udtGlobal.dUnits), 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' These styles get no armhole rows; the empty Case branch writes nothing. Style names are
        ' compared as whole strings, so a new style that should hide the armhole must be listed
        ' here by its exact name. The spacer row after the armhole rows is also skipped for these
        ' styles.
        Select Case udtStyleText.UStyle
            ' Select Case on strings compares according to the project's Option Compare setting,
            ' so whether a name with different letter case matches depends on that setting, not on
            ' this code. Evening Cloak appears only in this list, so it loses the armhole rows but
            ' keeps waist and hip. Every other name here also appears in the waist and hip list
            ' below.
            Case "Capelet", "Cape", "Poncho", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Evening Cloak", "Hoodie", "Hooded Wrap", "Crossover Wrap"
            Case Else
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Armhole Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Armhole lengths are scaled but not doubled. The total below is the sum of the
                ' rounded front and back values.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Armhole Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' A whole result loses its decimal part when the Double becomes text. For example,
                ' gdBArmLength 9.04 with dUnits 1 rounds to 9.0 and is written as 9, not 9.0.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Armhole Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' VB gives + a higher precedence than &, so the two rounded Doubles are added as
                ' numbers first and only their sum is turned into text. If the addition ran after
                ' the concatenation, the front and back values would be joined side by side
                ' instead. Every total in this module relies on the same precedence.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) + Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
        End Select
        ' All sleeve rows depend on SleeveStyle being above zero. Zero or a negative value skips
        ' the cap, overarm and bicep rows together with their spacer.
        If udtStyle.SleeveStyle > 0 Then
            ' ArmholeType 1 or 2 shows separate front and back caps plus their total. Type 3 shows
            ' one cap taken from gdFCapLength only. Any other type shows no cap row, but the
            ' overarm and bicep rows below still appear.
            Select Case udtStyle.ArmholeType
                ' Types 1 and 2 write the front, back and total cap rows with no spacer between
                ' them. The overarm row, when the sleeve style is listed, follows straight after
                ' with no spacer either.
                Case 1, 2
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Front Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' Math.Round with a digit count and no rounding mode sends a midpoint to the
                    ' even digit. For example, a front cap of 2.25 with dUnits 1 shows as 2.2,
                    ' while 2.75 shows as 2.8.
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Back Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' On this page gdBCapLength is read only in this Case, for the back cap row
                    ' and the total below. For example, 6.83 with dUnits 1 shows as 6.8.
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Total Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' This is the only place on the general page where front and back caps are
                    ' combined. Type 3 below has no total row because it shows a single cap.
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) + Math.Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                ' Type 3 writes one row labelled without Front or Back. gdBCapLength is not read
                ' on this path, so whatever it holds has no effect on the page.
                Case 3
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
            End Select
            ' Only these SleeveStyle numbers get the overarm row. A sleeve style added elsewhere
            ' will not show its overarm length unless its number is listed here.
            Select Case udtStyle.SleeveStyle
                ' The list holds 19 numbers. SleeveStyle values that pass the test above but are
                ' not listed here, such as 1, 4 or 7, still get their cap and bicep rows, just no
                ' overarm row.
                Case 2, 3, 5, 6, 8, 11, 12, 13, 15, 16, 17, 20, 21, 22, 23, 24, 36, 46, 47
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Overarm Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' The overarm length is scaled and rounded like the cap, not doubled. For
                    ' example, gdSleeveOverarmLength 23.46 with dUnits 1 shows 23.5.
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdSleeveOverarmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
            End Select
            ' This spacer and the bicep row appear for every SleeveStyle above zero, whatever the
            ' armhole type.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Across Bicep Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' Bicep width is scaled but not doubled. For example, gdBicepWidth 6.27 with dUnits 1
            ' shows 6.3. It is the last row inside the SleeveStyle test, so its trailing spacer is
            ' dropped along with it when there is no sleeve.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBicepWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If
        ' The chest rows sit outside every style and sleeve test, so every page from this layout
        ' has them. For a style from the armhole list with SleeveStyle zero or less, they follow
        ' straight after the shoulder spacer.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Chest Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The chest value is doubled before the unit factor is applied. Since only multiplication
        ' is involved, the order does not change the result. For example, gdFrontChest 9 with
        ' dUnits 1 shows 18.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontChest * 2 * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Chest Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The back chest is doubled like the front. For example, gdBackChest 8.75 with dUnits 1
        ' gives 17.5.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackChest * 2 * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Chest Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The total multiplies in a different order from the two rows above. Doubling is exact in
        ' binary floating point, so each term still equals the Double rounded in its row, and the
        ' total matches the displayed figures.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontChest * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' Waist and hip rows are hidden for these styles. This list is not the same as the armhole
        ' list: Panel, Blazer, Jeans, the vests and the shirts are only here. The spacer before
        ' the waist rows sits inside Case Else, so hidden styles go straight from the chest total
        ' to the hem spacer.
        Select Case udtStyleText.UStyle
            ' Box, Bolero, Oversized, Casual, Caftan, Chemise and Shrug are also only in this
            ' list, so each keeps its armhole rows but loses waist and hip. A style meant to hide
            ' both groups has to be named in both lists.
            Case "Panel", "Blazer", "Cape", "Poncho", "Layered Cape", "Crossover Wrap", "Deco Cape", "Box", "Hoodie", "Hooded Wrap", "Pleated Capelet", "Petal Capelet", "Capelet", "Jeans", "Bolero", "Bolero Vest", "Classic Vest", "Pinafore Vest", "Oversized", "Oversized Shirt", "Casual Shirt", "Casual", "Caftan", "Chemise", "Shrug"
            Case Else
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' This layout does not copy the waist lengths into gdFrontWaist and gdBackWaist
                ' first. Any value left there by an earlier pants, skirt or fitting page is what
                ' appears. For example, gdFrontWaist 7.13 with dUnits 1 shows 14.3.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Hip rows are doubled like the waist. For example, gdFrontHip 9.35 with dUnits 1
                ' gives 18.7.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
        End Select
        'Flared Hem/Extension Calcs 
        Dim dFHemExt As Double = 0.0
        Dim dBHemExt As Double = 0.0
        Dim dFHemWidth As Double = 0.0
        Dim dBHemWidth As Double = 0.0

        ' The four locals start at zero. If GetExtensions leaves an extension unassigned, nothing
        ' is subtracted from that hemline.
        GetExtensions(dFHemExt, dBHemExt)
        ' For UClosure 1, 2, 7 or 8, the front extension from GetExtensions is taken off the
        ' hemline before doubling. For example, gdFHemline 20, dFHemExt 1.5 and dUnits 1 give (20
        ' - 1.5) * 2 = 37.0. Other closures double the full hemline: 40.0.
        Select Case udtStyle.UClosure
            Case 1, 2, 7, 8
                ' The parentheses make the subtraction happen before scaling, so the extension
                ' comes off in the same units as gdFHemline. For example, (20 - 1.5) * 2.54 * 2 =
                ' 93.98, written as 94. An extension larger than the hemline gives a negative
                ' width, which is written as it is.
                dFHemWidth = Math.Round(((gdFHemline - dFHemExt) * udtGlobal.dUnits * 2), 1)
            Case Else
                ' Other closures ignore dFHemExt even though GetExtensions was called, so that
                ' call affects the front only for the four listed closure values.
                dFHemWidth = Math.Round((gdFHemline * udtGlobal.dUnits * 2), 1)
        End Select
        ' The back is decided separately from the front, using BClosure 3 or 4. A garment can
        ' therefore subtract the extension on one side only.
        Select Case udtStyle.BClosure
            Case 3, 4
                ' For example, gdBHemline 22 with dBHemExt 1 and dUnits 1 gives (22 - 1) * 2 = 42.
                dBHemWidth = Math.Round(((gdBHemline - dBHemExt) * udtGlobal.dUnits * 2), 1)
            Case Else
                dBHemWidth = Math.Round((gdBHemline * udtGlobal.dUnits * 2), 1)
        End Select
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' dFHemWidth is already rounded to one decimal above, so it is written as it stands.
        sBodyText = sBodyText & "<div class=""textData"">" & dFHemWidth & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' dBHemWidth is written without rounding again. A whole value such as 42.0 appears as 42,
        ' because the Double is converted to text with no fixed number of decimals.
        sBodyText = sBodyText & "<div class=""textData"">" & dBHemWidth & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' This is the sum of the two rounded hem widths, so it matches the front and back rows as
        ' displayed.
        sBodyText = sBodyText & "<div class=""textData"">" & dFHemWidth + dBHemWidth & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Finished Cb/Hem Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' CInt rounds to a whole number using round-half-to-even, so this row shows whole units
        ' while most others show one decimal. For example, 36.5 shows as 36 and 37.5 as 38. The
        ' length is FinLength plus udtMeas.Cb. A value outside the Integer range throws
        ' OverflowException.
        sBodyText = sBodyText & "<div class=""textData"">" & CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' Treatment rows appear only for a HemlineTreatment above zero other than 6. And evaluates
        ' both comparisons, which is harmless here since neither has side effects.
        If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then
            ' The treatment rows follow the length row directly with no spacer, so they read as
            ' part of the length group.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Hemline Treatment Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' RuffleWidth is scaled but not doubled. It is the same value that is added to the
            ' length in the next row.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Total Finished Length:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' CInt gives an Integer and Math.Round gives a Double, so the sum is a Double. For
            ' example, 36 + 2.5 shows as 38.5. The whole-number rounding of the length happens
            ' before the treatment width is added.
            sBodyText = sBodyText & "<div class=""textData"">" & CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) + Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If
    End Sub

    ''' <summary>
    ''' This is the fitting layout for giGarmentType 1. Rows are chosen by exact style name among
    ''' four fitting styles. Any other style name gets only the header and one spacer row.
    ''' </summary>
    Friend Sub PrintFitGarmentMeasurementsHTML(ByRef sBodyText As String)
        sBorderImage = "images/grdGreen.png"
        ' The fitting header is identical to the general layout's, so fitting pages open with the
        ' same title block as every other page.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""" & "alt=""""""" & " /></div>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Finished Garment Dimensions </div>" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""" & "alt=""""""" & " /></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' In this branch the armhole and sleeve cap rows do not depend on SleeveStyle, unlike the
        ' general layout. A Fitting Dress always shows its armhole rows, and shows cap rows
        ' whenever ArmholeType is 1, 2 or 3.
        Select Case udtStyleText.UStyle
            ' The Fitting Dress branch writes neck, shoulder, armhole, cap, bicep, chest, waist,
            ' hip and hem rows with no style-list checks. It has no finished length or hemline
            ' treatment rows, unlike the general layout.
            Case "Fitting Dress"
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Neck Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Neck rows use the same doubling and rounding as the general layout, so the two
                ' pages show the same figure for the same gdFNeckLength.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Neck Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Neck Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) + Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Shoulder is a single value, scaled and not doubled, as on the general page.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFShLth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Armhole Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Armhole lengths are scaled but not doubled. For example, gdFArmLength 8.46 with
                ' dUnits 1 shows 8.5.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Armhole Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Armhole Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) + Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                ' ArmholeType values other than 1, 2 or 3 show no cap row, but the bicep row after
                ' this block is always written.
                Select Case udtStyle.ArmholeType
                    Case 1, 2
                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textLabel"">Front Sleeve Cap Length:</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        ' The cap formulas match the general layout. The only difference is that
                        ' this branch reaches them without the SleeveStyle test.
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                        sBodyText = sBodyText & "</tr>" & vbNewLine
                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textLabel"">Back Sleeve Cap Length:</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                        sBodyText = sBodyText & "</tr>" & vbNewLine
                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textLabel"">Total Sleeve Cap Length:</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) + Math.Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                        sBodyText = sBodyText & "</tr>" & vbNewLine
                    Case 3
                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Cap Length:</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td>" & vbNewLine
                        ' As on the general page, type 3 reads gdFCapLength alone and writes no
                        ' total.
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                        sBodyText = sBodyText & "</tr>" & vbNewLine
                End Select
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Across Bicep Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The bicep row has no sleeve test here, so a Fitting Dress shows gdBicepWidth
                ' even when the style records no sleeve.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBicepWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Chest Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' This row scales before doubling, the reverse of the general layout's chest row.
                ' Doubling is exact, so both orders give the same Double for the same
                ' gdFrontChest.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Chest Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Chest Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontChest * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Unlike the fitting pants and fitting skirt branches below, this branch copies no
                ' waist length into gdFrontWaist first. It shows whatever that field holds,
                ' including a value left by an earlier fitting pants or skirt page.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Hip rows read gdFrontHip and gdBackHip directly in every fitting branch; only
                ' the waist fields are ever overwritten.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Fitting dress hems are doubled but have no extension taken off. UClosure and
                ' BClosure are not consulted here, unlike the general and skirt layouts.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * 2 * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The back hem is doubled, as in the front row, with no extension taken off.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBHemline * 2 * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The total scales before doubling while the rows double first. Because doubling
                ' is exact, each term equals the value rounded in its row.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * udtGlobal.dUnits * 2, 1) + Math.Round(gdBHemline * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            ' The strapless fitting dress has no shoulder, armhole, sleeve or bicep rows. It goes
            ' from neck straight to chest.
            Case "Strapless Fitting Dress"
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Neck Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The strapless branch reuses the Fitting Dress neck formulas unchanged, so the
                ' neck group reads the same on both.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Neck Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Neck Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) + Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Chest Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Chest follows the neck spacer directly in this branch, since no shoulder,
                ' armhole or sleeve group sits between them.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Chest Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Chest Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontChest * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' As in the Fitting Dress branch, gdFrontWaist is read as it stands, with no waist
                ' length copied in.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The hip group is written in full, so only the sleeve and armhole groups separate
                ' this branch from the Fitting Dress.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The strapless hem is doubled with no extension, the same rule as the Fitting
                ' Dress.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * 2 * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBHemline * 2 * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The hem total is the last row of this branch; no length or treatment row
                ' follows.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * udtGlobal.dUnits * 2, 1) + Math.Round(gdBHemline * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            ' Fitting Pants starts at the waist, with no upper-body rows, and ends at the hem.
            ' Unlike the pants layout for giGarmentType 6, it has no inseam or treatment rows.
            Case "Fitting Pants"
                ' The waist rows below read gdFrontWaist and gdBackWaist, so these are loaded from
                ' the waist-length values first. The assignment is not undone, so any later reader
                ' of gdFrontWaist or gdBackWaist sees the waist lengths.
                gdFrontWaist = gdFWaistLength
                gdBackWaist = gdBWaistLength
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' For example, gdFWaistLength 6.8, copied into gdFrontWaist above, shows 13.6 with
                ' dUnits 1.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Only the waist fields were reloaded; hip rows use gdFrontHip and gdBackHip as
                ' they stand.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Crotch Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Crotch lengths are scaled but not doubled. For example, gdFCrotchLength 11.26
                ' with dUnits 1 shows 11.3.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((gdFCrotchLength * udtGlobal.dUnits), 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Crotch Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((gdBCrotchLength * udtGlobal.dUnits), 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Crotch Length:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The total adds the two rounded crotch values through + before the text is
                ' joined, as in every other total.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((gdFCrotchLength * udtGlobal.dUnits), 1) + Math.Round((gdBCrotchLength * udtGlobal.dUnits), 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Knee Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Knee widths are rounded to two decimals and not doubled, while most other rows
                ' use one decimal.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Knee Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' For example, gdBKneeWidth 4.123 with dUnits 1 rounds to 4.12 at two decimals.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Knee Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The total adds two values already rounded to two decimals and is not rounded
                ' again. With 4.57 and 4.12 shown above, it is their sum.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFKneeWidth * udtGlobal.dUnits, 2) + Math.Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Pants hem widths are scaled but not doubled, unlike the dress and skirt hems.
                ' The total is the sum of the two rounded values.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The back hem, like the front, is scaled only, so fitting pants hems read as
                ' single widths.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The hem total is the last row of this branch.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) + Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            ' Fitting Skirt writes only waist, hip and hem groups. It has no length row, and
            ' GetExtensions is never called in the fitting layout.
            Case "Fitting Skirt"
                ' The skirt's waist rows also read the shared waist fields, so they are loaded
                ' from the waist lengths first, with the same lasting effect as for fitting pants.
                gdFrontWaist = gdFWaistLength
                gdBackWaist = gdBWaistLength
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' These waist rows read the waist lengths copied in just above. For example,
                ' gdFWaistLength 6.8 with dUnits 1 shows 13.6.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' Hip rows are doubled and read the shared hip fields unchanged.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hip Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The fitting skirt doubles its hem widths but takes no extension off, unlike the
                ' skirt layout used for giGarmentType 8.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' The back hem is doubled with no BClosure test, so every fitting skirt shows the
                ' full back hemline.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBHemline * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td>" & vbNewLine
                ' This hem total ends the fitting skirt rows.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * udtGlobal.dUnits * 2, 1) + Math.Round(gdBHemline * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            ' Any other style name under a fitting garment type adds no measurement rows.
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' This is the pants layout for giGarmentType 6. It covers waist, hip, crotch, knee, hem and
    ''' inseam, with no upper-body rows.
    ''' </summary>
    Friend Sub PrintPantGarmentMeasurementsHTML(ByRef sBodyText As String)
        sBorderImage = "images/grdGreen.png"
        ' The pants header matches every other layout's, so only the rows that follow differ.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""" & "alt=""""""" & " /></div>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Finished Garment Dimensions </div>" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""" & "alt=""""""" & " /></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' The waist rows below read gdFrontWaist and gdBackWaist, so they are first set from the
        ' waist lengths. The new values stay in place after this sub returns.
        gdFrontWaist = gdFWaistLength
        gdBackWaist = gdBWaistLength
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' For example, gdFWaistLength 6.8, copied in above, shows 6.8 * 1 * 2 = 13.6 with dUnits
        ' 1.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Only the waist fields were overwritten; hip rows use gdFrontHip and gdBackHip as the
        ' drafting code left them.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Crotch Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Crotch lengths are scaled but not doubled. The total adds the two rounded values.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((gdFCrotchLength * udtGlobal.dUnits), 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Crotch Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' For example, gdBCrotchLength 14.04 with dUnits 1 rounds to 14.0 and is written as 14.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((gdBCrotchLength * udtGlobal.dUnits), 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Crotch Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The total is the sum of the two rounded crotch lengths and matches the rows above.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((gdFCrotchLength * udtGlobal.dUnits), 1) + Math.Round((gdBCrotchLength * udtGlobal.dUnits), 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Knee Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' For example, gdFKneeWidth 4.567 with dUnits 1 shows 4.57, one more decimal than most
        ' rows.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Knee Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The back knee uses the same two-decimal rounding as the front, so the total below sums
        ' like with like.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Knee Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The knee total is the sum of two two-decimal values and is not rounded again.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFKneeWidth * udtGlobal.dUnits, 2) + Math.Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The pants hem is neither doubled nor reduced by an extension.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The back hem is scaled only, matching the front row.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The total sums the two single hem widths as shown.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) + Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' This row ends the pants measurements unless the treatment rows below are added.
        sBodyText = sBodyText & "<div class=""textLabel"">Finished Inseam Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The inseam is PantsFinLength alone, with no Cb added. CInt rounds to a whole number with
        ' round-half-to-even: 30.5 shows as 30 and 31.5 as 32.
        sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' The outer test is what keeps 0 and negative values out. Without it, Case Else below
        ' would also write treatment rows for them. Values 1, 3 and 5 add nothing, through the
        ' empty Case branch.
        If udtStyle.PantsHemline > 0 Then
            Select Case udtStyle.PantsHemline
                ' This rule differs from the dress and skirt one, which reads HemlineTreatment and
                ' skips only 6. Here PantsHemline is read, and 1, 3 and 5 are the values skipped.
                Case 1, 3, 5
                Case Else
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Hemline Treatment Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' RuffleWidth is scaled but not doubled. For example, 1.25 with dUnits 1 shows
                    ' 1.2, because Math.Round sends the midpoint to the even digit.
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Total Finished Inseam Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' The Integer inseam plus the rounded RuffleWidth gives a Double. For example,
                    ' 30 + 1.5 shows as 31.5.
                    sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) + Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
            End Select
        End If
    End Sub

    ''' <summary>
    ''' This is the skirt layout for giGarmentType 8. It covers waist and hip from the waist
    ''' lengths, hem widths with the closure-based extension taken off, and the waist-to-hem length.
    ''' </summary>
    Friend Sub PrintSkirtGarmentMeasurementsHTML(ByRef sBodyText As String)
        sBorderImage = "images/grdGreen.png"
        ' The skirt header matches every other layout's.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""" & "alt=""""""" & " /></div>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Finished Garment Dimensions </div>" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""" & "alt=""""""" & " /></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' The waist rows read the shared waist fields, so these are loaded from the waist lengths
        ' first and left that way afterwards.
        gdFrontWaist = gdFWaistLength
        gdBackWaist = gdBWaistLength
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' These waist rows show the waist lengths copied in just above. For example,
        ' gdFWaistLength 6.8 with dUnits 1 shows 13.6.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Hip rows read the shared hip fields unchanged and are doubled.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' No spacer follows the hip total directly; the spacer before the hem group is written
        ' after the hem widths are worked out.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' These locals live only for this call, so no earlier page's extension or width carries
        ' over.
        Dim dFHemExt As Double = 0.0
        Dim dBHemExt As Double = 0.0
        Dim dFHemWidth As Double = 0.0
        Dim dBHemWidth As Double = 0.0

        ' This follows the same rule as the general layout. The extensions start at zero and are
        ' subtracted only for the listed closure values.
        GetExtensions(dFHemExt, dBHemExt)
        ' For UClosure 1, 2, 7 or 8, the front extension is removed before doubling. For example,
        ' gdFHemline 30, dFHemExt 2 and dUnits 1 give 56.0 instead of 60.0.
        Select Case udtStyle.UClosure
            Case 1, 2, 7, 8
                ' Rounding happens after doubling, so the row shows the full width rounded once.
                ' For example, a half of 10.04 gives 20.08, shown as 20.1, while doubling a
                ' rounded half would give 20.0.
                dFHemWidth = Math.Round(((gdFHemline - dFHemExt) * udtGlobal.dUnits * 2), 1)
            Case Else
                ' Closures outside the list ignore dFHemExt, so GetExtensions affects the front
                ' only for values 1, 2, 7 and 8.
                dFHemWidth = Math.Round((gdFHemline * udtGlobal.dUnits * 2), 1)
        End Select
        ' For BClosure 3 or 4, the back extension is removed before doubling. Front and back are
        ' decided separately.
        Select Case udtStyle.BClosure
            Case 3, 4
                ' For example, gdBHemline 31 with dBHemExt 0.75 and dUnits 1 gives (31 - 0.75) * 2
                ' = 60.5.
                dBHemWidth = Math.Round(((gdBHemline - dBHemExt) * udtGlobal.dUnits * 2), 1)
            Case Else
                dBHemWidth = Math.Round((gdBHemline * udtGlobal.dUnits * 2), 1)
        End Select

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' dFHemWidth is already rounded, so it is written as it stands; a whole value appears
        ' without a decimal part.
        sBodyText = sBodyText & "<div class=""textData"">" & dFHemWidth & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The back width is written unchanged from the BClosure choice above.
        sBodyText = sBodyText & "<div class=""textData"">" & dBHemWidth & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' This is the sum of the two rounded hem widths, so it matches the rows shown above.
        sBodyText = sBodyText & "<div class=""textData"">" & dFHemWidth + dBHemWidth & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The label names waist to hem, and the value below reads FinLength with no body
        ' measurement added.
        sBodyText = sBodyText & "<div class=""textLabel"">Finished Waist/Hem Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The skirt length is FinLength alone; the general layout adds udtMeas.Cb. CInt rounds
        ' half to even and shows whole units.
        sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.FinLength * udtGlobal.dUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' Treatment rows appear only for a value above zero other than 6, the same rule as the
        ' general layout.
        If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Hemline Treatment Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' For example, RuffleWidth 2.75 with dUnits 1 shows 2.8 after midpoint rounding to the
            ' even digit.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Total Finished Length:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' The Integer length plus the rounded ruffle width gives a Double. For example, 24 +
            ' 3.5 shows as 27.5.
            sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.FinLength * udtGlobal.dUnits) + Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

    End Sub
    ''' <summary>
    ''' This is the jumpsuit layout for giGarmentType 5. It joins the upper-body rows of the general
    ''' layout to the lower-body rows of the pants layout. No style-name lists apply here, so
    ''' armhole, waist and hip rows are always written.
    ''' </summary>
    Friend Sub PrintJumpsuitGarmentMeasurementsHTML(ByRef sBodyText As String)
        sBorderImage = "images/grdGreen.png"
        ' The jumpsuit header matches every other layout's.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""" & "alt=""""""" & " /></div>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Finished Garment Dimensions </div>" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""" & "alt=""""""" & " /></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The neck, shoulder and armhole rows repeat the general layout's formulas, so both pages
        ' show the same figures for the same drafting values.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Neck Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Neck Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Neck Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) + Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Shoulder is scaled and not doubled, as in the general layout.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFShLth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' Armhole rows are written for every jumpsuit style. The general layout skips them only
        ' for the capes and wraps listed there.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Armhole Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' For example, gdFArmLength 8.46 with dUnits 1 shows 8.5.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Armhole Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Armhole Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The armhole total sums the two rounded values, as on the general page.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) + Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' Sleeve rows follow the same rules as the general layout: nothing when SleeveStyle is
        ' zero or less, and caps chosen by ArmholeType.
        If udtStyle.SleeveStyle > 0 Then
            Select Case udtStyle.ArmholeType
                ' Types 1 and 2 write front, back and total caps, and type 3 a single cap, the
                ' same split as the general layout.
                Case 1, 2
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Front Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' Caps are scaled and not doubled. For example, gdFCapLength 2.75 with dUnits
                    ' 1 shows 2.8.
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Back Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Total Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) + Math.Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                Case 3
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Cap Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' Type 3 reads gdFCapLength alone; gdBCapLength has no effect on this path.
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
            End Select
            ' This is the same overarm list as in the general layout. A sleeve style number added
            ' in one place needs adding in the other for the two pages to agree.
            Select Case udtStyle.SleeveStyle
                Case 2, 3, 5, 6, 8, 11, 12, 13, 15, 16, 17, 20, 21, 22, 23, 24, 36, 46, 47
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Overarm Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdSleeveOverarmLength * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
            End Select
            ' Unlike the general layout, no spacer separates the cap or overarm rows from the
            ' bicep row here, so the whole sleeve group reads as one block.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Across Bicep Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' For example, gdBicepWidth 6.27 with dUnits 1 shows 6.3; the row is skipped with the
            ' rest of the sleeve group when SleeveStyle is zero or less.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBicepWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If
        ' The chest rows are outside the sleeve test, so every jumpsuit page has them, straight
        ' after the armhole spacer when there is no sleeve.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Chest Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontChest * 2 * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Chest Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackChest * 2 * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Chest Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The total scales before doubling while the rows double first. Doubling is exact, so each
        ' term equals its row's rounded value.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontChest * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Unlike the pants and skirt layouts, the waist fields are not reloaded from the waist
        ' lengths here. They are read as they stand, including any values an earlier pants, skirt
        ' or fitting page left in them.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The back waist also reads the shared field as it stands.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Hip rows are doubled, as in every layout that writes them.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Hip Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The hip total sums the two rounded values shown above it.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) + Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Crotch Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Crotch lengths are scaled and not doubled, as in the pants layout.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((gdFCrotchLength * udtGlobal.dUnits), 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Crotch Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((gdBCrotchLength * udtGlobal.dUnits), 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Crotch Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The crotch total sums the two rounded values and matches the rows.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((gdFCrotchLength * udtGlobal.dUnits), 1) + Math.Round((gdBCrotchLength * udtGlobal.dUnits), 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Knee Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' Knee widths use two decimals and are not doubled, as in the pants layout.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Knee Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The back knee also uses two decimals, so the total below adds like with like.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Knee Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The knee total is not rounded again after the two-decimal values are added.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFKneeWidth * udtGlobal.dUnits, 2) + Math.Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The jumpsuit hem is neither doubled nor reduced by an extension, matching the pants
        ' layout rather than the general one.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The back hem is scaled only, with no BClosure test.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The hem total sums the two single widths shown above.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) + Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Finished Inseam Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The inseam comes from PantsFinLength and is rounded to whole units with CInt.
        ' udtSetting.FinLength is not shown on this page.
        sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        ' 0 and negative values are excluded by this outer test. Within the Select, 1, 3 and 5 add
        ' nothing and every other value adds the treatment rows.
        If udtStyle.PantsHemline > 0 Then
            Select Case udtStyle.PantsHemline
                ' The same skip rule as the pants layout applies, so a jumpsuit and a pair of
                ' pants with the same PantsHemline show the same treatment rows.
                Case 1, 3, 5
                Case Else
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Hemline Treatment Width:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' RuffleWidth is scaled and not doubled. For example, 1.25 with dUnits 1 shows
                    ' 1.2 after midpoint rounding.
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Total Finished Inseam Length:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' The Integer inseam plus the rounded treatment width gives a Double total.
                    ' For example, 28 + 2.5 shows as 30.5.
                    sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) + Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
            End Select
        End If
    End Sub
End Module
