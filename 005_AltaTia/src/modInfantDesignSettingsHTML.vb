' Builds the Infant and Toddler style summary as an HTML page by concatenating markup onto the
' module-level buffer sBodyText, then writes that buffer to disk with a StreamWriter.
' InfantHTMLDesignSettings is the entry point. It resets the buffer, writes the page head and
' header rows, and calls InfantDesignSettingsHTML, which pulls in the sleeve, collar, pocket and
' seam sections. When InterfaceStyle is 1 it also appends body measurements, garment dimensions,
' sketches and photos before the footer. Most numeric rows multiply a stored length by
' udtGlobal.dUnits and round it, and rows are shown or skipped by matching style text or numeric
' option codes. InfantGarmentMeasurementsHTML is a second entry point that reuses
' InfantPrintGarmentMeasurementsHTML for a standalone dimensions page; because it also resets
' sBodyText, it must not run while a summary is being assembled.
Imports System.IO

#Region "*** monInfantDesignSettingsHTML - Display Style Design Settings based on Garment Type (categories) ***"
''' <summary>
''' Dim fields declared in a Module are private and shared, so all routines and all calls work on
''' one set of values. The HTML buffer is not passed around; each routine appends to it in call
''' order. A fresh page begins only where InfantHTMLDesignSettings or InfantGarmentMeasurementsHTML
''' clears sBodyText.
''' </summary>
Module modInfantDesignSettingsHTML

    '------------------------------------------------------------------------------------------
    '   Module     :    monInfantDesignSetingsHTML
    '   DateCreated:    11/18/02
    '   DateUpdated:    9/28/16, 11/25/23
    '   Purpose    :    Settings specific to garment type
    '------------------------------------------------------------------------------------------

#Region "Declaractions"

    ''' <summary>
    ''' Holds the finished length used for the Cb/Hem row in InfantDesignSettingsHTML. Because it is
    ''' an Integer, any fractional finished length or ruffle width is rounded when it is stored
    ''' here, before Cb is added.
    ''' </summary>
    Dim iFinLength As Integer = 0
    ''' <summary>
    ''' Shared HTML buffer that every section routine appends to. Its contents only make sense after
    ''' the head has been written by an entry point, because the section routines emit bare table
    ''' rows that depend on an open table tag.
    ''' </summary>
    Dim sBodyText As String = ""
    ''' <summary>
    ''' The output path is recomputed in every write branch, so this initial value only matters
    ''' until the first write. The initializer reads gsSystemPath when the module is first touched.
    ''' </summary>
    Dim sHTMLName As String = gsSystemPath & "\Contents\HTML\Summary.htm"
    Dim sSeamAll As String = ""
    ''' <summary>
    ''' The image fields are shared scratch values. Each image routine overwrites them before use,
    ''' so nothing carries over between sections.
    ''' </summary>
    Dim sImageTitle As String = ""
    Dim sImageName As String = ""
    ''' <summary>
    ''' Set by LoadTechDrawings, LoadMeasPics and LoadStylePics to a folder path that ends with a
    ''' backslash, so a file name can be appended directly.
    ''' </summary>
    Dim sImagePath As String = ""
    Dim sStyleName As String = ""
    ''' <summary>
    ''' Relative path of the divider graphic placed above a section. It is reassigned before each
    ''' section, so a routine that changes it does not affect the colour of the next one.
    ''' </summary>
    Dim sBorderImage As String = ""
    ''' <summary>
    ''' Relative stylesheet name written into the link tag. The browser resolves it against the
    ''' folder the HTML file is saved in.
    ''' </summary>
    Dim sCSSFile As String = ""

#End Region

    ''' <summary>
    ''' Assembles the complete summary page in sBodyText and writes it to one of two file locations
    ''' chosen by giPrintSaveFlag. The order of calls matters: InfantDesignSettingsHTML must run
    ''' while the first table is still open, and PrintSummaryMeasurementsHTML and
    ''' InfantPrintGarmentMeasurementsHTML each run between an opening and a closing table tag
    ''' written here. Errors from the file write are not caught in this routine, so they reach the
    ''' caller.
    ''' </summary>
    Friend Sub InfantHTMLDesignSettings()
        '----------------------------------------------------------------------------------------------
        '   Module      :   InfantHTMLDesignSettings
        '   Description :   Display Style Design Settings for the Infant and Toddler Genre
        '   Parameters  :   N/A
        '   Returns     :   N/A
        '   Date        :   10/24/02
        '   Revisions   :   9/28/16, 11/19/02, 12/12/02, 1/20/04, 4/22/07, 10/9/09, 9/29/11, 9/1/13, 11/23/23
        '----------------------------------------------------------------------------------------------

        'CSS File used with this Template: Must be in Contents\HTML folder
        sCSSFile = "summary.css"
        ' Clearing the shared buffer starts a new page. Without this step, text left over from an
        ' earlier summary or dimensions page would be prepended to the output.
        sBodyText = ""

        'Top Section

        sBodyText = sBodyText & "<!doctype html>" & vbCrLf
        sBodyText = sBodyText & "<html>" & vbCrLf
        sBodyText = sBodyText & "<head>" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >"
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        ' StyleName is placed into the title and the header exactly as stored, with no conversion
        ' of HTML-special characters.
        sBodyText = sBodyText & "<title>Style Summary: " & udtStyle.StyleName & "</title>" & vbCrLf
        sBodyText = sBodyText & "<link href=""" & sCSSFile & """ rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText = sBodyText & "</head>" & vbCrLf
        sBodyText = sBodyText & "<body>" & vbCrLf
        ' The blue divider is used for the page header. InfantDesignSettingsHTML switches to gold
        ' for its sections, and the footer later sets gray.
        sBorderImage = "images/grdBlue.png"
        sBodyText = sBodyText & "<table>" & vbCrLf

        '   Header
        '   Description
        '   Program
        '   Date Saved/Last Update
        '   Units

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        ' The header cell spans both columns so the title sits over the two-column label/data
        ' layout that every later row follows.
        sBodyText = sBodyText & "<div class=""textHeader"">Style Summary: " & udtStyle.StyleName & "</div>" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Chart:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' ChartName comes from the measurement record rather than the style record, so the summary
        ' shows which measurement chart the style was drafted against.
        sBodyText = sBodyText & "<div class=""textData"">" & udtMeas.ChartName & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Program:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">Cameo Children's Library</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' A blank entry date is replaced by today's date before it is printed, and the value is
        ' written back into udtStyle, so the change lasts after this routine returns.
        ' ToShortDateString follows the current culture, so the format depends on the machine's
        ' regional settings.
        If udtStyle.DateEntered = "" Then
            udtStyle.DateEntered = Date.Today.ToShortDateString  '3/11/2020
        End If

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Date Saved:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.DateEntered & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Last Update:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtGlobal.LastUpdate & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Units:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf

        ' Only units 0 and 1 produce a data cell. Any other value leaves the Units row with a
        ' label and an empty cell, while the surrounding td and tr tags are still closed below.
        Select Case udtGlobal.iUnits

            Case 0

                sBodyText = sBodyText & "<div class=""textData"">Inches</div>" & vbCrLf

            Case 1

                sBodyText = sBodyText & "<div class=""textData"">Centimeters</div>" & vbCrLf

        End Select

        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        '   Style Parameters

        InfantDesignSettingsHTML()

        ' Closes the table that InfantDesignSettingsHTML filled with rows. The style parameter
        ' rows therefore share one table with the header rows written above.
        sBodyText = sBodyText & "</table>" & vbCrLf

        ' Only InterfaceStyle 1 gets the description, measurements, dimensions and picture
        ' sections. With any other value, the page goes straight from the parameter table to the
        ' footer.
        If udtGlobal.InterfaceStyle = 1 Then

            ' The notes table is opened only when there is something to put in it. If both fields
            ' are blank, no empty table is emitted.
            If udtStyle.Description <> "" Or udtStyle.Notes <> "" Then

                sBodyText = sBodyText & "<table>" & vbCrLf

                If udtStyle.Description <> "" Then

                    sBodyText = sBodyText & "<tr align=""left"">"
                    sBodyText = sBodyText & "<td class=""textNotes"" colspan=""2"">"
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">&nbsp;Style Description:</div>" & vbCrLf
                    sBodyText = sBodyText & "<br />"
                    ' Description and Notes are inserted as raw text. Line breaks stored in them
                    ' are not converted to br tags, so a browser shows them as spaces.
                    sBodyText = sBodyText & "&nbsp;&nbsp;" & udtStyle.Description & "<br />"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                End If

                If udtStyle.Notes <> "" Then

                    sBodyText = sBodyText & "<tr align=""left"">"
                    sBodyText = sBodyText & "<td class=""textNotes"" colspan=""2"">"
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">&nbsp;Notes:</div>" & vbCrLf
                    sBodyText = sBodyText & "<br />"
                    sBodyText = sBodyText & "&nbsp;&nbsp;" & udtStyle.Notes & "<br />"
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                End If

                sBodyText = sBodyText & "</table>" & vbCrLf

            End If

            '   Print Garment Measurements

            sBodyText = sBodyText & "<table>" & vbCrLf
            ' Runs inside the table opened on the previous line. The trailing spacer row and the
            ' closing tag that follow belong to that same table.
            PrintSummaryMeasurementsHTML()

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            sBodyText = sBodyText & "</table>" & vbCrLf

            ' Garment dimensions and technical drawings are added only when the summary is built
            ' for the print or save form. Other forms, including the catalog, get neither.
            Select Case gsFormFlag

                Case ("frmPrint"), ("frmSave")

                    sBodyText = sBodyText & "<table>" & vbCrLf
                    ' The module buffer is passed ByRef, so the rows appended through the
                    ' parameter land in sBodyText itself and stay in place when the call returns.
                    InfantPrintGarmentMeasurementsHTML(sBodyText)

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                    sBodyText = sBodyText & "</table>" & vbCrLf

                    sBodyText = sBodyText & "<table>" & vbCrLf
                    ' LoadTechDrawings appends its own rows, or nothing if no drawing files exist.
                    ' The surrounding table tags are written either way, so an empty table can
                    ' appear.
                    LoadTechDrawings()
                    sBodyText = sBodyText & "</table>" & vbCrLf

                Case Else

            End Select

            '   Garment Category Pics

            If udtStyle.FrontView <> "" Or udtStyle.BackView <> "" Or udtStyle.SideView <> "" Then

                ' LoadStylePics repeats the same three-field test internally, so calling it
                ' without this guard would also emit nothing for a style with no views.
                sBodyText = sBodyText & "<table>" & vbCrLf
                LoadStylePics()
                sBodyText = sBodyText & "</table>" & vbCrLf

            End If

            ' Body photos are keyed off the measurement record, not the style record, so they
            ' follow whichever measurement chart is loaded.
            If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then

                sBodyText = sBodyText & "<table>" & vbCrLf
                LoadMeasPics()
                sBodyText = sBodyText & "</table>" & vbCrLf

            End If

        End If

        '   Footer

        sBorderImage = "images/grdGray.png"
        ' The footer always closes the page, whatever InterfaceStyle or the form flag selected, so
        ' the written file is a complete html document in every branch.
        sBodyText = sBodyText & "<table>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td align=""center"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textFooter"">Copyright: 1995-Present BrivoMex Software, Inc.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "</table>" & vbCrLf
        sBodyText = sBodyText & "</body>" & vbCrLf
        sBodyText = sBodyText & "</html>" & vbCrLf

        ' Flags 3 and 4 save under the style's own name in the Summaries folder; every other flag
        ' overwrites the single Summary.htm in Contents\HTML.
        Select Case giPrintSaveFlag

            Case 3, 4

                ''Saving or Printing a design

                sHTMLName = gsSystemPath & "\Summaries\" & udtStyle.StyleName & ".htm"
                ' Passing False to the StreamWriter truncates any existing file instead of
                ' appending to it. StyleName becomes part of the file name, so it must hold only
                ' characters allowed in a Windows file name, and the Summaries folder must already
                ' exist, or the constructor throws. Using disposes the writer, which flushes and
                ' closes the file even if WriteLine fails.
                Using sw As New StreamWriter(sHTMLName, False)
                    sw.WriteLine(sBodyText)
                End Using

            Case Else

                ' This is turned into the manual
                sHTMLName = gsSystemPath & "\Contents\HTML\Summary.htm"
                ' This branch always targets the same file name, so each call replaces the
                ' previous summary written there.
                Using sw As New StreamWriter(sHTMLName, False)
                    sw.WriteLine(sBodyText)
                End Using

        End Select

    End Sub

    ''' <summary>
    ''' Appends the style and settings sections as table rows to sBodyText, inside a table the
    ''' caller has already opened. It calls the sleeve, collar and pocket sub-sections only when
    ''' their option codes are above zero, and it always calls InfantSeamsAndEaseHTML. Which
    ''' measurement rows appear is decided by matching udtStyleText.UStyle against fixed lists of
    ''' style names, so a style name missing from a list simply gets no row.
    ''' </summary>
    Friend Sub InfantDesignSettingsHTML()
        '----------------------------------------------------------------------------------------------
        '   Module      :   InfantDesignSettingsHTML
        '   Description :   Display Style Design Settings for the Infant and Toddler Genre
        '   Parameters  :   N/A
        '   Returns     :   N/A
        '   Date        :   10/24/02
        '   Revisions   :   11/19/02, 12/12/02, 1/20/04, 4/22/07, 10/9/09, 9/29/11, 9/1/13, 11/23/23
        '----------------------------------------------------------------------------------------------

        sBorderImage = "images/grdGold.png"

        ' 1. Style
        '   Garment Type
        '   Style
        '   Front Neckline
        '   Closure
        '   Hemline
        '   Lapped/Lapped

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Garment Type:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Only garment types 13 and 14 produce a label. Any other type leaves an empty data cell.
        Select Case giGarmentType
            Case 13
                sBodyText = sBodyText & "<div class=""textData"">Infants</div>" & vbCrLf
            Case 14
                sBodyText = sBodyText & "<div class=""textData"">Toddlers</div>" & vbCrLf
        End Select
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Neckline, closure and hemline text is shown only for the styles in this list. For other
        ' styles these rows are omitted rather than printed blank.
        Select Case udtStyleText.UStyle

            Case "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono", "Cape", "Sleeper", "Crawler", "One Piece Dress", "Two Piece Dress", "Yoked Dress", "Sundress", "Bunting"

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
                sBodyText = sBodyText & "<div class=""textLabel"">Closure:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UClosure & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Hemline:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.HemlineTreatment & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

        End Select

        ' The skirt style row is added only for a two piece dress, the one case where LStyle
        ' describes a separate skirt.
        If udtStyleText.UStyle = "Two Piece Dress" Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Skirt Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LStyle & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        ' LappedShoulder is tested as a Boolean, so the row says Yes when the flag is set and is
        ' omitted otherwise. No row ever says No.
        If udtStyle.LappedShoulder Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Lapped Shoulder:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">Yes</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If


        ' SleeveStyle 0 means no sleeve section. InfantSleeveDesignSettingsHTML tests the same
        ' value again before writing its rows.
        If udtStyle.SleeveStyle > 0 Then

            InfantSleeveDesignSettingsHTML()

        End If

        ' The collar section is written only for a positive CollarStyle. The collar routine itself
        ' does not check the value.
        If udtStyle.CollarStyle > 0 Then

            InfantCollarDesignSettingsHTML()

        End If

        ' Any one of the nine pocket codes being positive opens the Pockets section. The pocket
        ' routine then decides for each code whether to print it.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then

            InfantPocketDesignSettingsHTML()

        End If

        '   2. Settings
        '   Seam Allowance - Use the units from infoList
        '   Hem Allowance
        '   Ease
        '   Crotch Ease - Pants etc
        sBorderImage = "images/grdGold.png"

        ' The Settings divider and tab heading are written unconditionally, so every summary has
        ' this section even when the sub-sections above are skipped.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Seam, hem and ease rows go directly under the Settings heading, ahead of the neckline
        ' measurements.
        InfantSeamsAndEaseHTML()

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' The same style list used for the neckline text rows controls the neckline and armhole
        ' measurement rows, so the text and the numbers appear or disappear together.
        Select Case udtStyleText.UStyle

            Case "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono", "Cape", "Sleeper", "Crawler", "One Piece Dress", "Two Piece Dress", "Yoked Dress", "Sundress", "Bunting"

                Select Case udtStyle.FNeckline

                    ' Front neckline depth appears only for neckline codes 1, 2, 3, 5 and 6. Other
                    ' codes still get the back depth, width and point rows below.
                    Case 1, 2, 3, 5, 6

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Front Neckline Depth:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        ' Each measurement is converted by multiplying by dUnits and then rounded
                        ' to RoundUnits decimal places. Math.Round on a Double rounds midpoints to
                        ' the even digit, so 2.5 at zero places gives 2. RoundUnits must lie
                        ' between 0 and 15, or Math.Round throws.
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                End Select

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Neckline Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Neckline Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Neckline Point:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' With a hemline treatment, the ruffle width is added to the finished length
                ' before conversion. Example: FinLength 10.5 and RuffleWidth 2 give CInt(12.5),
                ' which is 12, because CInt also rounds a midpoint to the even value.
                If udtStyle.HemlineTreatment > 0 Then

                    iFinLength = CInt(udtSetting.FinLength + udtSetting.RuffleWidth)

                Else

                    iFinLength = udtSetting.FinLength

                End If

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Finished Cb/Hem Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' The Cb/Hem length adds the Cb measurement to the whole-number finished length
                ' and converts the result. Example: iFinLength 12, Cb 8, dUnits 1 gives 20; with a
                ' dUnits of 2 it gives 40. The result is shown as a whole number regardless of
                ' RoundUnits.
                sBodyText = sBodyText & "<div class=""textData"">" & CInt(((iFinLength + udtMeas.Cb) * udtGlobal.dUnits)) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Armhole Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Button size and elastic width appear only for closure codes 1, 2 and 7, each
                ' preceded by a spacer row.
                Select Case udtStyle.UClosure

                    Case 1, 2, 7

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>"
                        sBodyText = sBodyText & "&nbsp;"
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Button Size:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Elastic Width:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                End Select

        End Select

        'Two Piece Dress Skirt Gathers
        If udtStyleText.UStyle = "Two Piece Dress" Then

            ' Skirt gathers apply only when the two piece dress has a gathered skirt. Both
            ' conditions must hold, and the comparison is against the exact text Gathered.
            If udtStyleText.LStyle = "Gathered" Then

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Skirt Gathers:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SkirtGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            End If

        End If

        ' Inseam length is limited to the pant-type styles in this list. Bloomers appear in the
        ' crotch list below but not here, so they get crotch extensions without an inseam row.
        Select Case udtStyleText.UStyle

            Case "Pants", "Panel Pants", "Playsuit", "Overalls", "Sleeper"

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Inseam Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PantsFinLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

        End Select

        ' Front and back crotch extensions are printed together for every style in this list, so
        ' they always appear as a pair.
        Select Case udtStyleText.UStyle

            Case "Pants", "Bloomers", "Panel Pants", "Playsuit", "Overalls", "Sleeper"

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

        End Select

        ' Ruffle width shows for any positive hemline treatment code. Ruffle gathers are added
        ' only for code 1.
        If udtStyle.HemlineTreatment > 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Ruffle Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            If udtStyle.HemlineTreatment = 1 Then

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Ruffle Gathers:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            End If

        End If

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Stretch Type:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Stretch type is printed as text from udtStyleText with no conversion, and it appears for
        ' every style.
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Neck shape rows are added only when at least one of the four neck adjustments is
        ' nonzero. A negative adjustment also counts.
        If udtSetting.FNeckHeight <> 0 Or udtSetting.FNeckWidth <> 0 Or udtSetting.BNeckWidth <> 0 Or udtSetting.BNeckHeight <> 0 Then

            GetNeckShapeHTML()

        End If

        ' Arm shape rows follow the same rule as the neck shape: any nonzero front or back chest
        ' level or width triggers them.
        If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 Or udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then

            GetArmShapeHTML()

        End If

        ' Crotch shape rows are triggered by any nonzero crotch height or width, independent of
        ' whether the style is in the pants lists above.
        If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 Then

            GetCrotchShapeHTML()

        End If

    End Sub

    ''' <summary>
    ''' Maps the numeric sleeve length option to display text, then writes the Sleeves section rows,
    ''' choosing each measurement row by sleeve style code. The length text it stores in
    ''' udtStyleText is read again further down in this routine. At the end it may append the arm
    ''' shape rows, using the same chest test that InfantDesignSettingsHTML applies.
    ''' </summary>
    Friend Sub InfantSleeveDesignSettingsHTML()
        '----------------------------------------------------------------------------------------------
        '   Module      :   InfantSleeveDesignSettingsHTML
        '   Description :   Display Style Design Settings for the Infant/Toddler Genre
        '   Parameters  :   N/A
        '   Returns     :   N/A
        '   Date        :   10/24/02
        '   Revisions   :   11/19/02, 12/13/02, 2/10/04, 4/22/07, 3/18/09, 1/19/13, 9/2/13, 11/24/23
        '----------------------------------------------------------------------------------------------

        sBorderImage = "images/grdGold.png"

        ' Sleeves
        '   Sleeve Style
        '   Sleeve length
        '   Cuff length

        ''Sleeve Length

        Select Case udtStyle.SleeveLenOption

            ' The numeric option is translated into text and stored back into udtStyleText, so the
            ' mapping persists after this call. A value outside 1 to 4 leaves whatever text was
            ' there before.
            Case 1

                udtStyleText.SleeveLenOption = "Short"

            Case 2

                udtStyleText.SleeveLenOption = "Elbow"

            Case 3

                udtStyleText.SleeveLenOption = "Three Qtr"

            Case 4

                udtStyleText.SleeveLenOption = "Wrist"

        End Select

        ' Everything up to the arm shape check is skipped for SleeveStyle 0, but the length text
        ' mapping above has already run by then.
        If udtStyle.SleeveStyle > 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
            sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
            sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Sleeves</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.SleeveStyle & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            Select Case udtStyle.SleeveStyle

                ' The underarm seam text appears only for sleeve styles 2 and 30.
                Case 2, 30

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Underarm Seam:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.SleeveSeam & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

            End Select

            ' The listed sleeve styles print no length row at all. Every other style, including
            ' codes that are not listed anywhere, shows the length text mapped above.
            Select Case udtStyle.SleeveStyle

                Case 4, 7, 16, 21, 25, 27

                Case Else

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.SleeveLenOption & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

            End Select

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Cap Ease:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' Cap ease is printed straight from gdCapDiff, rounded to two places with no dUnits
            ' factor, unlike the rows around it that use RoundUnits.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdCapDiff, 2) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            Select Case udtStyle.SleeveStyle

                ' Underarm and overarm lengths appear together for these styles. The overarm value
                ' comes from gdSleeveOverarmLength rather than from udtSetting.
                Case 2, 8, 13, 30, 31, 32, 41

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Underarm Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Overarm Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdSleeveOverarmLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

            End Select

            Select Case udtStyle.SleeveStyle

                ' The range 30 To 33 includes both ends, so styles 30, 31, 32 and 33 all show the
                ' hem circumference.
                Case 2, 3, 6, 8, 10, 11, 17, 30 To 33

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Hem Circumference:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

            End Select

            Select Case udtStyle.SleeveStyle

                ' The range 2 To 4 covers styles 2, 3 and 4. Together with 6, 7, 11, 40 and 45,
                ' these styles get the cap height adjustment row.
                Case 2 To 4, 6, 7, 11, 40, 45

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Cap Height Adj:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

            End Select

            ' All three cuff rows are printed together whenever a cuff code is positive. Width and
            ' length are converted like the other measurements.
            If udtStyle.SleeveCuff > 0 Then

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Cuff:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.SleeveCuff & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Cuff Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Cuff Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            End If

        End If
        '   3. Armholes
        '
        '   'Infant - Toddler
        '   Armhole Depth

        'Show Arm Shape only if options are selected on Left or Right

        If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 Or udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then

            ' This check runs even when SleeveStyle is 0, so arm shape rows can appear from this
            ' routine without a Sleeves heading.
            GetArmShapeHTML()

        End If

    End Sub

    ''' <summary>
    ''' Appends a gold divider, the Collars heading, the collar style text and the converted collar
    ''' width. It relies on its caller to have confirmed a positive CollarStyle.
    ''' </summary>
    Friend Sub InfantCollarDesignSettingsHTML()
        '----------------------------------------------------------------------------------------------
        'Module     :   InfantCollarDesignSettingsHTML
        'Description:   Display Style Design Settings for the Infant and Toddler Genre
        'Parameters :   N/A
        'Returns    :   N/A
        'Date       :   10/24/02
        'Revisions  :   11/19/02, 11/21/02, 3/19/03, 1/11/03, 9/2/13
        '----------------------------------------------------------------------------------------------

        sBorderImage = "images/grdGold.png"

        ' Collars

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Collars</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Collar Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.CollarStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Collar Width:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Collar width uses the same multiply-then-round conversion as the settings rows, so it
        ' follows both the unit choice and the RoundUnits precision.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Appends the Pockets section. For each of the eight numbered pocket slots with a positive
    ''' code it writes three rows: the pocket text, its height and its width. The integrated pocket,
    ''' when set, adds rows chosen by its type text. Slots 1 to 4 are labelled as pockets and slots
    ''' 5 to 8 as flaps, but all read the same PktHeight and PktWidth fields for their slot number.
    ''' </summary>
    Friend Sub InfantPocketDesignSettingsHTML()
        '----------------------------------------------------------------------------------------------
        'Module     :   InfantPocketDesignSettingsHTML
        'Description:   Display Style Design Settings for the Infant and Toddler Genre
        'Parameters :   N/A
        'Returns    :   N/A
        'Date       :   10/24/02
        'Revisions  :   11/19/02, 11/21/02, 1/18/03, 1/11/03, 2/13/06, 2/18/07, 11/24/23
        '----------------------------------------------------------------------------------------------

        sBorderImage = "images/grdGold.png"

        ' Pockets

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Pockets</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Each slot is tested independently, so slot 3 can print even when slots 1 and 2 are
        ' empty. Rows keep slot order, not the order the pockets were chosen.
        If udtStyle.Pocket1 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Pocket 1:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.Pocket1 & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Pocket Height:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Pocket Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf


        End If

        If udtStyle.Pocket2 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Pocket 2:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.Pocket2 & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Pocket Height:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Pocket Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtStyle.Pocket3 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Pocket 3:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.Pocket3 & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Pocket Height:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Pocket Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>"

        End If

        If udtStyle.Pocket4 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Pocket 4:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.Pocket4 & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Pocket Height:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Pocket Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>"
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        ' Slots 5 to 8 use Flap labels and read PktHeight5 to PktHeight8 and PktWidth5 to
        ' PktWidth8.
        If udtStyle.Pocket5 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flap 5:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.Pocket5 & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flap Height:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flap Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtStyle.Pocket6 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flap 6:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.Pocket6 & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flap Height:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flap Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtStyle.Pocket7 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flap 7:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.Pocket7 & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flap Height:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flap Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtStyle.Pocket8 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flap 8:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.Pocket8 & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flap Height:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flap Width:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        ' The integrated pocket is chosen by its numeric code, but the detail rows below are
        ' picked by matching its display text.
        If udtStyle.LPocket > 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Integrated Pocket Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LPocket & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            Select Case udtStyleText.LPocket

                ' Welt and Slash pockets show height, opening and bag depth. The bag depth here is
                ' read from PktDepth.
                Case "Welt", "Slash"

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pocket Height:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pocket Opening:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pocket Bag Depth:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                Case "Zip Pouch"

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pocket Opening:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pocket Bag Depth:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                Case "Inseam"

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pocket Bag Depth:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                ' These four types show a separate pocket depth from PktDepth and a bag depth from
                ' BagDepth, the only branch that reads BagDepth. A type text not matched by any
                ' case prints only the style row above.
                Case "Trouser", "Scoop", "Jeans", "Western"

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pocket Opening:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pocket Depth:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pocket Bag Depth:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Appends the Body Measurements heading and one row for each core measurement, then the
    ''' optional measurement block when enabled. Lengths are converted by dUnits and rounded to
    ''' RoundUnits. The caller opens and closes the surrounding table.
    ''' </summary>
    Private Sub PrintSummaryMeasurementsHTML()
        '------------------------------------------------------------------------------------------
        'Module     :   PrintSummaryMeasurementsHTML
        'Description:   Print body and optional measurements and currently shown Ease and Seam
        '               Allowance
        'Parameters :   sBodyText  String
        'Returns    :
        'Version    :
        'Imports    :   Begin with pixMain and pctMain.  Come back and pass variables to
        '               place the picture.
        'Notes      :   pctMain is left to right
        '               pctSource in printing and need to adjust to Height multipied
        '               by the ratio difference to Width
        'Date       :   11/25/02
        'Revisions  :   5/20/04, 2/18/07, 10/9/09, 1/25/13 11/25/23
        '------------------------------------------------------------------------------------------

        Dim bSeatedFigure As Boolean = True

        ' Green dividers mark the measurement sections. The same colour is used in
        ' PrintOptionalMeasurements and InfantPrintGarmentMeasurementsHTML.
        sBorderImage = "images/grdGreen.png"

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Body Measurements</div>" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Chest Circumference:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Body measurements use the same multiply-then-round conversion as the settings rows.
        ' Example: ChestCir 20 with dUnits 1 and RoundUnits 1 prints 20.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtMeas.ChestCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Center Back Length:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtMeas.Cb * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Shoulder Width:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtMeas.BWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Neck Circumference:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtMeas.NeckCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Natural Waist:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtMeas.WaistCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Hip Circumference:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtMeas.HipCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Crotch Length:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtMeas.CrotchLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Height:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtMeas.Height * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Weight:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Weight and Age are printed exactly as stored, with no dUnits conversion or rounding, so
        ' they do not change when the unit setting changes.
        sBodyText = sBodyText & "<div class=""textData"">" & udtMeas.Weight & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Age:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtMeas.Age & "</div>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Case Is = True matches only a true SeatedFigure, so the row appears as Yes or not at
        ' all.
        Select Case udtMeas.SeatedFigure

            Case Is = bSeatedFigure

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Seated Figure:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">Yes</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

        End Select

        ' LoadOptionalMeasurementChart runs before the test below, so the optional check and the
        ' optional rows see the values it leaves behind.
        LoadOptionalMeasurementChart()

        ' VB's And operator does not short-circuit, so CheckForOptionalData is called even when
        ' OptionalDataFlag is false. Both must be true for the optional table to be added.
        If udtGlobal.OptionalDataFlag And CheckForOptionalData() Then

            sBodyText = sBodyText & "<table>" & vbCrLf
            PrintOptionalMeasurements()
            sBodyText = sBodyText & "</table>" & vbCrLf

        End If

    End Sub

    ''' <summary>
    ''' Appends the Optional Data heading, then one row for each optional chart value that is not
    ''' zero: first the fixed length and circumference fields, then up to ten measurements whose
    ''' labels come from MeasText1 to MeasText10. A value of zero means absent. Negative values
    ''' still print.
    ''' </summary>
    Private Sub PrintOptionalMeasurements()
        '------------------------------------------------------------------------------------------
        'Sub        :   PrintOptionalMeasurements
        'Purpose    :   Load Optional Measurement Chart values and print by units
        'Parameters :
        'Returns    :
        'Date       :   4/13/05
        'Revisions  :   11/9/07, 10/8/09, 1/25/13, 9/19/16, 11/25/23
        '------------------------------------------------------------------------------------------

        sBorderImage = "images/grdGreen.png"

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Optional Data</div>" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        'Floor and Hem Lengths
        If udtOptionalChart.ShortLength <> 0 Then

            ' Each fixed optional field follows the same pattern: skipped at zero, otherwise
            ' converted by dUnits and rounded to RoundUnits.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Short Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.ShortLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.KneeLength <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Knee Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.KneeLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.FloorLength <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Floor Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.FloorLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.InseamLength <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Pant Inseam Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.InseamLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.KneeDepth <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Knee Depth:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.KneeDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.SideseamFloor <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Sideseam to Floor:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.SideseamFloor * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.HighHipCir <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Low Waist Circumference:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.HighHipCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.ElbowLength <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Underarm to Elbow:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.ElbowLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.WristLength <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Underarm to Wrist:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.WristLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        ' A spacer row separates the fixed optional fields from the labelled measurements, and it
        ' is written even when no row above was printed.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        'NEW measurement fields based on labels
        'Revised - Print any measurement that is not 0
        If udtOptionalChart.Meas1 <> 0 Then

            ' The label text is taken directly from MeasText1, with a colon appended. A nonzero
            ' value with an empty label produces a row that shows only the colon.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & udtOptionalChart.MeasText1 & ": </div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas1 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.Meas2 <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & udtOptionalChart.MeasText2 & ": </div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas2 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.Meas3 <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & udtOptionalChart.MeasText3 & ": </div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas3 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.Meas4 <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & udtOptionalChart.MeasText4 & ": </div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas4 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.Meas5 <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & udtOptionalChart.MeasText5 & ": </div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas5 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.Meas6 <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & udtOptionalChart.MeasText6 & ": </div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas6 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.Meas7 <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & udtOptionalChart.MeasText7 & ": </div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas7 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.Meas8 <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & udtOptionalChart.MeasText8 & ": </div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas8 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.Meas9 <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & udtOptionalChart.MeasText9 & ": </div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas9 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtOptionalChart.Meas10 <> 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & udtOptionalChart.MeasText10 & ": </div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round((udtOptionalChart.Meas10 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        ' The closing spacer row is always written, so the block ends with padding even when none
        ' of the optional values printed.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Builds a standalone Finished Garment Dimensions page and writes it to
    ''' Contents\HTML\Dimensions.htm. It clears the shared buffer, writes the head, and delegates
    ''' the rows to InfantPrintGarmentMeasurementsHTML, the same routine the summary uses.
    ''' </summary>
    Friend Sub InfantGarmentMeasurementsHTML()
        '------------------------------------------------------------------------------------------
        'Sub        :   InfantGarmentMeasurementsHTML
        'Purpose    :   Print Garment Measurements specific to Style
        'Parameters :   sBodyText   String
        'Returns    :
        'Notes      :   Seperates the Garment Measurements from the main printout
        'Date       :   11/25/02
        'Revisions  :   3/19/03, 1/25/13, 5/2/14, 12/16/15, 11/24/23
        '------------------------------------------------------------------------------------------

        'CSS File used with this Template: Must be in Contents\HTML folder
        sCSSFile = "summary.css"

        ' Clearing sBodyText discards anything already in the buffer. Calling this during
        ' InfantHTMLDesignSettings would lose the summary built so far.
        sBodyText = ""

        sBodyText = sBodyText & "<!doctype html>" & vbCrLf
        sBodyText = sBodyText & "<html>" & vbCrLf
        sBodyText = sBodyText & "<head>" & vbCrLf
        sBodyText = sBodyText & "<title>Finished Garment Dimensions: " & udtStyle.StyleName & "</title>" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >"
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        sBodyText = sBodyText & "<link href=""" & sCSSFile & """ rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText = sBodyText & "</head>" & vbCrLf
        sBodyText = sBodyText & "<body>" & vbCrLf
        sBodyText = sBodyText & "<table>" & vbCrLf

        ' The module buffer is passed as the ByRef argument, so the rows are appended to the page
        ' started above.
        InfantPrintGarmentMeasurementsHTML(sBodyText)

        sBodyText = sBodyText & "</body>" & vbCrLf
        sBodyText = sBodyText & "</html>" & vbCrLf

        ' The file name is fixed, so each call overwrites the previous dimensions page. Write
        ' errors are not caught here.
        sHTMLName = gsSystemPath & "\Contents\HTML\Dimensions.htm"
        Using sw As New StreamWriter(sHTMLName, False)
            sw.WriteLine(sBodyText)
        End Using

    End Sub

    ''' <summary>
    ''' Appends the Finished Garment Dimensions rows to the string passed in. The parameter shadows
    ''' the module field of the same name, so inside this routine every append goes to whatever
    ''' buffer the caller supplied. The neck, chest, waist, crotch and hem blocks are each chosen by
    ''' their own Select on UStyle, so one style can collect several blocks. Most values are doubled
    ''' before rounding to one decimal, and each total is the sum of the two rounded halves.
    ''' </summary>
    Friend Sub InfantPrintGarmentMeasurementsHTML(ByRef sBodyText As String)
        '------------------------------------------------------------------------------------------
        'Sub        :   InfantPrintGarmentMeasurementsHTML
        'Purpose    :   Print specific measurements for Style
        'Parameters :   sBodyText   String
        'Returns    :
        'Notes      :   Should pass sBodyText since called from seperate modules
        'Date       :   11/25/02
        'Revisions  :   3/19/03, 1/31/05, 1/9/08, 10/10/09, 9/2/13, 2/22/15, 5/2/13, 11/24/23
        '------------------------------------------------------------------------------------------

        sBorderImage = "images/grdGreen.png"

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Finished Garment Dimensions </div>" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        'Neck Length

        Select Case udtStyleText.UStyle

            ' Neck lengths apply to every style in this list. Raglan appears here but not in the
            ' chest list, so raglan styles get neck rows and no chest or armhole rows.
            Case "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono", "Shrug", "Sweatshirt", "Tie Top", "Vest", "Dress Shirt", "Capelet", "Bolero", "Leotard", "Bunting", "Cape", "One Piece Dress", "Two Piece Dress", "Yoked Dress", "Drop Waist Dress", "Empire Waist Dress", "Jumper", "Princess", "Jumpsuit", "Sleeper", "Crawler"

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Neck Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' The global neck length is multiplied by dUnits and by 2, then rounded to one
                ' place; RoundUnits is not used in this routine. Example: gdFNeckLength 2.0 with
                ' dUnits 1 prints 4.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Neck Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Total Neck Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' In VB, + binds tighter than &, so the two rounded values are added as numbers
                ' before the sum is joined to the markup. Example: 4 and 3 give a cell showing 7,
                ' not 43.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) + (Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1)) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

        End Select

        'Chest/Front Chest?

        Select Case udtStyleText.UStyle

            ' Chest and armhole rows use this list. Styles such as Sundress, Playsuit, Bunting and
            ' Crawler are here but not in the shoulder list below, so they get chest and armhole
            ' rows without a shoulder length.
            Case "Shirt", "Tee Shirt", "Tank", "Sundress", "Playsuit", "Sweatshirt", "Vest", "Dress Shirt", "Bolero", "Leotard", "Bunting", "One Piece Dress", "Two Piece Dress", "Yoked Dress", "Drop Waist Dress", "Empire Waist Dress", "Jumper", "Princess", "Jumpsuit", "Sleeper", "Crawler"

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Chest Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Chest Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Total Chest Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontChest * udtGlobal.dUnits * 2, 1) + (Math.Round(gdBackChest * udtGlobal.dUnits * 2, 1)) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                'Shoulder or Front Shoulder
                'Raglan none, where Waist is printed instead

                Select Case udtStyleText.UStyle

                    ' Shoulder length is not doubled, unlike the neck and chest widths above.
                    Case "Shirt", "Tank", "Tee Shirt", "Bolero", "Sweatshirt", "Vest", "Dress Shirt", "Jumpsuit", "Sleeper", "Leotard", "One Piece Dress", "Two Piece Dress", "Yoked Dress", "Drop Waist Dress", "Empire Waist Dress", "Jumper", "Princess"

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Length:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFShLth * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>"
                        sBodyText = sBodyText & "&nbsp;"
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                End Select

                ' Armhole lengths are not doubled either. Their total is the sum of the front and
                ' back values, each rounded to one place.
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Armhole Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Armhole Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Total Armhole Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) + (Math.Round(gdBArmLength * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                'Sleeve Cap and Shoulder Length

                If udtStyle.SleeveStyle > 0 And udtStyle.SleeveStyle <> 15 Then

                    ' Sleeve cap rows need a positive sleeve style other than 15, and they appear
                    ' only for styles already inside the chest list.
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    ' ArmholeType 1 or 2 prints front, back and total cap lengths. Type 3 prints a
                    ' single cap length taken from gdFCapLength. Any other type prints no cap row.
                    Select Case udtStyle.ArmholeType

                        Case 1, 2

                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textLabel"">Front Sleeve Cap Length:</div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                            sBodyText = sBodyText & "</tr>" & vbCrLf

                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textLabel"">Back Sleeve Cap Length:</div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                            sBodyText = sBodyText & "</tr>" & vbCrLf

                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textLabel"">Total Sleeve Cap Length:</div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) + (Math.Round(gdBCapLength * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                            sBodyText = sBodyText & "</tr>" & vbCrLf

                        Case 3

                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Cap Length:</div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                            sBodyText = sBodyText & "</tr>" & vbCrLf
                    End Select

                    ' These sleeve styles add the overarm length in the dimensions block, so the
                    ' same value can appear both here and in the Sleeves settings section.
                    Select Case udtStyle.SleeveStyle
                        Case 2, 3, 5, 6, 8, 11, 13, 17, 22, 30 To 33, 40, 41, 45
                            '   Sleeve Overarm length = Armhole Curve + Cuff length
                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Overarm Length:</div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdSleeveOverarmLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "</tr>" & vbCrLf
                    End Select

                End If

        End Select

        ' Shrug is in the neck list but not the chest list, so this separate block is the only
        ' place a shrug's overarm length is printed.
        Select Case udtStyleText.UStyle
            Case "Shrug"

                Select Case udtStyle.SleeveStyle
                    Case 2, 3, 5, 6, 8, 11, 13, 17, 22, 30 To 33, 40, 41, 45
                        '   Sleeve Overarm length = Armhole Curve + Cuff length
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Sleeve Overarm Length:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdSleeveOverarmLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                End Select

        End Select

        'Waist - measured flat across
        'Ease
        'Diagonal

        Select Case udtStyleText.UStyle

            ' Tights take their waist from gdFWaistLength, printed once without doubling. Skirts
            ' and pants read gdFrontWaist and gdBackWaist instead.
            Case "Tights"

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Waist Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFWaistLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

        End Select

        Select Case udtStyleText.UStyle

            ' Skirt waist widths are doubled before rounding, while the pants waist block below
            ' prints the same globals undoubled.
            Case "Skirt"

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Example: gdFrontWaist 5 with dUnits 1 prints 10. The total adds the two rounded
                ' doubled halves.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) + (Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1)) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

        End Select

        Select Case udtStyleText.UStyle

            ' Pants-type styles print front, back and total waist from the same globals as the
            ' skirt, without the factor of 2.
            Case "Classic Pants", "Jeans", "Panel Pants", "Briefs", "Bloomers", "Culottes", "Skort", "Pants", "Sweat Pants"

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBackWaist * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Total Waist Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFrontWaist * udtGlobal.dUnits, 1) + (Math.Round(gdBackWaist * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

        End Select

        'Crotch

        Select Case udtStyleText.UStyle

            ' The crotch list differs from the waist list: Tights, Jumpsuit, Playsuit, Overalls
            ' and Sleeper get crotch lengths here, while Bloomers do not.
            Case "Classic Pants", "Jeans", "Panel Pants", "Briefs", "Tights", "Culottes", "Sweat Pants", "Skort", "Jumpsuit", "Playsuit", "Overalls", "Sleeper", "Pants"

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Crotch Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFCrotchLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Crotch Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBCrotchLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Total Crotch Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFCrotchLength * udtGlobal.dUnits, 1) + (Math.Round(gdBCrotchLength * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

        End Select

        'Print Hemline Treatments on pants or shorts instead of hemline

        Select Case udtStyleText.UStyle

            ' Bloomers, Vest and Crawler match this empty case. Because Select Case stops at the
            ' first match, these styles never reach Case Else and print no hem or length rows.
            Case "Bloomers", "Vest", "Crawler"

            Case "Tights"

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Hem Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Finished Inseam Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' CInt turns the converted inseam into a whole number, rounding a midpoint to
                ' even. Example: 12.5 becomes 12 and 13.5 becomes 14.
                sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Code 12 is excluded here, while the skirt branches below exclude code 6 instead.
                ' The two lists of garments do not share one exclusion code.
                If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 12 Then

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Hemline Treatment Width:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Total Finished Inseam Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    ' An Integer plus a Double gives a Double, so the total can carry one decimal.
                    ' Example: an inseam of 13 plus a treatment width of 1.2 gives 14.2.
                    sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) + (Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                End If

            ' This group prints only a total hem width, made from two rounded undoubled halves,
            ' with no separate front and back rows.
            Case "Sweat Pants", "Pants", "Panel Pants"

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) + (Math.Round(gdBHemline * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Finished Inseam Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 12 Then

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Hemline Treatment Width:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Total Finished Inseam Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) + (Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                End If

            ' These styles print front, back and total hem widths without doubling, followed by
            ' the same inseam and treatment rows as the other pants groups.
            Case "Classic Pants", "Jeans", "Briefs", "Culottes", "Skort", "Jumpsuit", "Playsuit", "Overalls", "Sleeper"

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) + (Math.Round(gdBHemline * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>"
                sBodyText = sBodyText & "&nbsp;"
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Finished Inseam Length:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 12 Then

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Hemline Treatment Width:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Total Finished Inseam Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) + (Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                End If

            ' Skirt hem rows depend on the lower style text. A lower style not listed here prints
            ' no hem rows, and a Yoked skirt prints them only when its yoke is Gathered.
            Case "Skirt"

                Select Case udtStyleText.LStyle

                    ' The extension values start at 0 and are filled by GetExtensions. Each one is
                    ' subtracted only when the matching closure code selects it, so other closures
                    ' use the full hemline.
                    Case "Straight", "Gored", "Gathered", "Flounced"
                        'Generate the Hemline Extensions as part of the Garment Dimensions
                        Dim dFHemlineExt As Double = 0
                        Dim dBHemlineExt As Double = 0
                        Dim dFHemWidth As Double = 0
                        Dim dBHemWidth As Double = 0

                        'Front
                        GetExtensions(dFHemlineExt, dBHemlineExt)

                        'Front
                        Select Case udtStyle.UClosure

                            ' The front extension is removed only for UClosure 1. Example:
                            ' gdFHemline 10 with an extension of 1.5 and dUnits 1 gives (8.5 × 2)
                            ' = 17; any other closure gives 20.
                            Case 1
                                dFHemWidth = Math.Round((gdFHemline - dFHemlineExt) * udtGlobal.dUnits * 2, 1)

                            Case Else
                                dFHemWidth = Math.Round((gdFHemline) * udtGlobal.dUnits * 2, 1)

                        End Select

                        'Back
                        Select Case udtStyle.BClosure
                            ' The back side tests BClosure for code 3, a different field and code
                            ' from the front test.
                            Case 3
                                dBHemWidth = Math.Round((gdBHemline - dBHemlineExt) * udtGlobal.dUnits * 2, 1)
                            Case Else
                                dBHemWidth = Math.Round(gdBHemline * udtGlobal.dUnits * 2, 1)
                        End Select

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>"
                        sBodyText = sBodyText & "&nbsp;"
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf


                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & dFHemWidth & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & dBHemWidth & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & dFHemWidth + dBHemWidth & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>"
                        sBodyText = sBodyText & "&nbsp;"
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Finished Waist/Hem Length:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        ' The skirt length is FinLength alone, converted and made whole with CInt.
                        ' Bodice-based styles in Case Else also add Cb.
                        sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.FinLength * udtGlobal.dUnits) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        ' Skirts show the treatment width and total for any positive code except
                        ' 6.
                        If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then

                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textLabel"">Hemline Treatment Width:</div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                            sBodyText = sBodyText & "</tr>" & vbCrLf

                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textLabel"">Total Finished Length:</div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.FinLength * udtGlobal.dUnits) + (Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "</tr>" & vbCrLf

                        End If

                    ' The Yoked branch repeats the skirt hem logic but runs only when LYoke is
                    ' Gathered. Other yoke texts print nothing in this block.
                    Case "Yoked"

                        ' The local variables declared inside this case are separate from those in
                        ' the Straight branch, because each case body has its own scope.
                        Select Case udtStyleText.LYoke

                            Case "Gathered"

                                Dim dFHemlineExt As Double = 0
                                Dim dBHemlineExt As Double = 0
                                Dim dFHemWidth As Double = 0
                                Dim dBHemWidth As Double = 0

                                'Front
                                GetExtensions(dFHemlineExt, dBHemlineExt)

                                'Front
                                Select Case udtStyle.UClosure

                                    Case 1

                                        dFHemWidth = Math.Round((gdFHemline - dFHemlineExt) * udtGlobal.dUnits * 2, 1)

                                    Case Else

                                        dFHemWidth = Math.Round((gdFHemline) * udtGlobal.dUnits * 2, 1)

                                End Select

                                'Back
                                Select Case udtStyle.BClosure
                                    Case 3

                                        dBHemWidth = Math.Round((gdBHemline - dBHemlineExt) * udtGlobal.dUnits * 2, 1)

                                    Case Else
                                        dBHemWidth = Math.Round(gdBHemline * udtGlobal.dUnits * 2, 1)

                                End Select

                                sBodyText = sBodyText & "<tr>" & vbCrLf
                                sBodyText = sBodyText & "<td>"
                                sBodyText = sBodyText & "&nbsp;"
                                sBodyText = sBodyText & "</td>" & vbCrLf
                                sBodyText = sBodyText & "</tr>" & vbCrLf

                                sBodyText = sBodyText & "<tr>" & vbCrLf
                                sBodyText = sBodyText & "<td>" & vbCrLf
                                sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbCrLf
                                sBodyText = sBodyText & "</td>" & vbCrLf
                                sBodyText = sBodyText & "<td>" & vbCrLf
                                sBodyText = sBodyText & "<div class=""textData"">" & dFHemWidth & "</div>" & vbCrLf
                                sBodyText = sBodyText & "</tr>" & vbCrLf

                                sBodyText = sBodyText & "<tr>" & vbCrLf
                                sBodyText = sBodyText & "<td>" & vbCrLf
                                sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbCrLf
                                sBodyText = sBodyText & "</td>" & vbCrLf
                                sBodyText = sBodyText & "<td>" & vbCrLf
                                sBodyText = sBodyText & "<div class=""textData"">" & dBHemWidth & "</div>" & vbCrLf
                                sBodyText = sBodyText & "</tr>" & vbCrLf

                                sBodyText = sBodyText & "<tr>" & vbCrLf
                                sBodyText = sBodyText & "<td>" & vbCrLf
                                sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbCrLf
                                sBodyText = sBodyText & "</td>" & vbCrLf
                                sBodyText = sBodyText & "<td>" & vbCrLf
                                sBodyText = sBodyText & "<div class=""textData"">" & dFHemWidth + dBHemWidth & "</div>" & vbCrLf
                                sBodyText = sBodyText & "</tr>" & vbCrLf

                                sBodyText = sBodyText & "<tr>" & vbCrLf
                                sBodyText = sBodyText & "<td>"
                                sBodyText = sBodyText & "&nbsp;"
                                sBodyText = sBodyText & "</td>" & vbCrLf
                                sBodyText = sBodyText & "</tr>" & vbCrLf

                                sBodyText = sBodyText & "<tr>" & vbCrLf
                                sBodyText = sBodyText & "<td>" & vbCrLf
                                sBodyText = sBodyText & "<div class=""textLabel"">Finished Waist/Hem Length:</div>" & vbCrLf
                                sBodyText = sBodyText & "</td>" & vbCrLf
                                sBodyText = sBodyText & "<td>" & vbCrLf
                                sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.FinLength * udtGlobal.dUnits) & "</div>" & vbCrLf
                                sBodyText = sBodyText & "</td>" & vbCrLf
                                sBodyText = sBodyText & "</tr>" & vbCrLf

                                If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then

                                    sBodyText = sBodyText & "<tr>" & vbCrLf
                                    sBodyText = sBodyText & "<td>" & vbCrLf
                                    sBodyText = sBodyText & "<div class=""textLabel"">Hemline Treatment Width:</div>" & vbCrLf
                                    sBodyText = sBodyText & "</td>" & vbCrLf
                                    sBodyText = sBodyText & "<td>" & vbCrLf
                                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                                    sBodyText = sBodyText & "</tr>" & vbCrLf

                                    sBodyText = sBodyText & "<tr>" & vbCrLf
                                    sBodyText = sBodyText & "<td>" & vbCrLf
                                    sBodyText = sBodyText & "<div class=""textLabel"">Total Finished Length:</div>" & vbCrLf
                                    sBodyText = sBodyText & "</td>" & vbCrLf
                                    sBodyText = sBodyText & "<td>" & vbCrLf
                                    sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.FinLength * udtGlobal.dUnits) + (Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                                    sBodyText = sBodyText & "</td>" & vbCrLf
                                    sBodyText = sBodyText & "</tr>" & vbCrLf

                                End If

                        End Select

                End Select

            ' Every style not matched above lands here, including dresses and tops, and prints hem
            ' rows only when its lower style is one of the four listed.
            Case Else

                Select Case udtStyleText.LStyle

                    ' Unlike the Skirt case, Yoked is treated the same as Straight here, with no
                    ' check of LYoke.
                    Case "Straight", "Gored", "Gathered", "Yoked"
                        'Generate the Hemline Extensions as part of the Garment Dimensions
                        Dim dFHemlineExt As Double = 0
                        Dim dBHemlineExt As Double = 0
                        Dim dFHemWidth As Double = 0
                        Dim dBHemWidth As Double = 0

                        'Front
                        GetExtensions(dFHemlineExt, dBHemlineExt)

                        'Front
                        Select Case udtStyle.UClosure

                            Case 1
                                dFHemWidth = Math.Round((gdFHemline - dFHemlineExt) * udtGlobal.dUnits * 2, 1)

                            Case Else
                                dFHemWidth = Math.Round(gdFHemline * udtGlobal.dUnits * 2, 1)

                        End Select

                        'Back
                        Select Case udtStyle.BClosure
                            Case 3
                                dBHemWidth = Math.Round((gdBHemline - dBHemlineExt) * udtGlobal.dUnits * 2, 1)

                            Case Else
                                dBHemWidth = Math.Round(gdBHemline * udtGlobal.dUnits * 2, 1)

                        End Select

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>"
                        sBodyText = sBodyText & "&nbsp;"
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Front Hem Width:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & dFHemWidth & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Back Hem Width:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & dBHemWidth & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Total Hem Width:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & dFHemWidth + dBHemWidth & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>"
                        sBodyText = sBodyText & "&nbsp;"
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Finished Cb/Hem Length:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        ' The length adds Cb to FinLength before converting. Example: FinLength
                        ' 12, Cb 8, dUnits 1 gives 20.
                        sBodyText = sBodyText & "<div class=""textData"">" & CInt(((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits)) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then

                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textLabel"">Hemline Treatment Width:</div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                            sBodyText = sBodyText & "</tr>" & vbCrLf

                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            sBodyText = sBodyText & "<div class=""textLabel"">Total Finished Length:</div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "<td>" & vbCrLf
                            ' The total adds the whole-number Cb/Hem length to the treatment width
                            ' rounded to one place. Example: 20 + 1.5 gives 21.5.
                            sBodyText = sBodyText & "<div class=""textData"">" & CInt(((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits)) + (Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, 1)) & "</div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "</tr>" & vbCrLf

                        End If

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Appends the seam allowance, hem allowance and ease rows under the Settings heading, plus
    ''' crotch ease for the pant styles listed below.
    ''' </summary>
    Friend Sub InfantSeamsAndEaseHTML()
        '------------------------------------------------------------------------------------------
        'Module     :   InfantSeamsAndEaseHTML
        'Description:   Print Seam Allowance, Hem Allowance and Ease
        'Parameters :
        'Returns    :
        'Date       :   11/25/02
        'Revisions  :   2/10/04, 10/9/09, 2/3/12
        '------------------------------------------------------------------------------------------

        Dim sSeamAll As String = ""

        ' The seam allowance comes back from GetSeamsByUnits as ready-made text and is printed as
        ' is. The local variable shadows the module field of the same name.
        sSeamAll = GetSeamsByUnits()

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Seam Allowance:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & sSeamAll & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Hem Allowance:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Hem allowance is always rounded to three places, not RoundUnits, so it can show more
        ' decimals than the surrounding rows.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, 3) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Ease:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Ease is read from ChestEase and uses the usual conversion and RoundUnits precision.
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        Select Case udtStyleText.UStyle

            ' This crotch ease list matches the crotch extension list in InfantDesignSettingsHTML.
            Case "Pants", "Bloomers", "Panel Pants", "Playsuit", "Overalls", "Sleeper"

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Crotch Ease:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

        End Select

    End Sub

    ''' <summary>
    ''' Appends rows for the front and back technical drawing PNGs when those files exist, with each
    ''' img tag sized from the bitmap's own pixel dimensions. The folder and file names depend on
    ''' whether the style was opened from disk. A failure anywhere is reported through
    ''' GeneralErrorNoDialog, and any rows already appended stay in the buffer.
    ''' </summary>
    Private Sub LoadTechDrawings()
        '------------------------------------------------------------------------------------------
        'Sub        :   LoadTechDrawings
        'Purpose    :   Load Technical Drawings on Shirts, Blouses, Vests and Jackets
        'Parameters :   N/A
        'Returns    :   N/A
        'Notes      :   Check for Image file name.  none - skip.  Modified HTML
        'Date       :   5/19/06
        'Revisions  :   2/15/12, 6/30/13, 4/6/16, 5/7/20 11/24/23
        '------------------------------------------------------------------------------------------

        Dim dImageRatio As Double = 1.0

        'Path is System path if saved\opened.  Temp if not Saved.

        If gbOpenStyle = True Then

            ' An opened style reads from a garment-type subfolder under Summaries, built from
            ' GetGarmentTypeForSave and ending in Images\.
            sImagePath = gsSystemPath & "\Summaries\" & GetGarmentTypeForSave(giGarmentType) & "\" & "Images\"

        Else

            ' An unsaved style reads from the temporary image folder, where the drawings use the
            ' fixed Temp_ prefix instead of the style name.
            sImagePath = udtImagePath.Temp

        End If

        ' Bitmap loading and file probes are inside the Try, so a corrupt or locked image is
        ' logged rather than stopping the summary.
        Try
            'Validate. Does the File exist?  No problem if it doesn't

            Select Case gsFormFlag

                ' frmCatalog is accepted here, but this routine is only reached from the frmPrint
                ' and frmSave branch of InfantHTMLDesignSettings.
                Case "frmCatalog", "frmPrint", "frmSave"

                    'Display Fronts and Backs

                    If gbOpenStyle = True Then

                        sImageName = sImagePath & udtStyle.StyleName & "_Front.png"
                    Else

                        sImageName = sImagePath & "Temp_Front.png"

                    End If

                    'If Styled has Technical Drawings...

                    If File.Exists(sImageName) Then

                        ' The Style Sketches heading is written only together with a front
                        ' drawing, so a back drawing on its own appears without it.
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div><img src=""images/grdGold.png""class=""center""alt="""""" /></div>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textHeader"">Style Sketches</div>" & vbCrLf
                        sBodyText = sBodyText & "<div><img src=""images/grdGold.png""class=""center""alt="""""" /></div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        'Get size of the image
                        Dim imgFront As Bitmap = New Bitmap(sImageName)
                        ' Front View is written as a caption below the drawing, so the title
                        ' variable is set just before the cell that uses it.
                        sImageTitle = "Front View"

                        'Ratio is for the original size of the PNG file.  

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td colspan=""1"">" & vbCrLf
                        ' With a ratio of 1.0 the width and height are the bitmap's own pixel
                        ' size. Dividing an Integer by a Double gives a Double, which prints as a
                        ' whole number here. The src is the full file path, not a relative one.
                        sBodyText = sBodyText & "<div><img src=""" & sImageName & """alt="""" width=""" & imgFront.Width / dImageRatio & """ height=""" & imgFront.Height / dImageRatio & """ /></div>" & vbCrLf
                        ' Disposing as soon as the size has been read releases the file handle
                        ' that a System.Drawing Bitmap keeps on its source file.
                        imgFront.Dispose()
                        sBodyText = sBodyText & "<div class=""textImage"">" & sImageTitle & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf

                    End If

                    ' For frmSave the front cell's row is closed and a new row opened, so the back
                    ' drawing sits under the front one. For print and catalog the two cells share
                    ' one row side by side.
                    Select Case gsFormFlag

                        Case "frmSave"

                            sBodyText = sBodyText & "</tr>" & vbCrLf
                            sBodyText = sBodyText & "<tr>" & vbCrLf

                        Case Else
                            'NA for frmCatalog and frmPrint

                    End Select

                    If gbOpenStyle = True Then

                        sImageName = sImagePath & udtStyle.StyleName & "_Back.png"

                    Else

                        sImageName = sImagePath & "Temp_Back.png"

                    End If

                    ' The back drawing follows the same existence test and naming rule as the
                    ' front: StyleName_Back for opened styles, Temp_Back otherwise.
                    If File.Exists(sImageName) Then

                        'Get size of the image

                        Dim imgBack As Bitmap = New Bitmap(sImageName)
                        sImageTitle = "Back View"

                        sBodyText = sBodyText & "<td colspan=""1"">" & vbCrLf
                        sBodyText = sBodyText & "<div><img src=""" & sImageName & """alt="""" width=""" & imgBack.Width / dImageRatio & """ height=""" & imgBack.Height / dImageRatio & """ /></div>" & vbCrLf
                        imgBack.Dispose()
                        sBodyText = sBodyText & "<div class=""textImage"">" & sImageTitle & "</div>" & vbCrLf

                    End If
                    ' These closing tags are written for all three form flags, whichever drawings
                    ' were found.
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

            End Select

        Catch ex As Exception

            ' The method name comes from reflection, so the log entry names this routine.
            Dim strMethodName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(strMethodName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Appends the Body Photos heading and one image block per measurement photo whose file exists
    ''' in the Charts\Photos folder. The heading appears when any photo name is set, even if none of
    ''' the files are found. Errors are logged without a dialog.
    ''' </summary>
    Private Sub LoadMeasPics()
        '------------------------------------------------------------------------------------------
        'Sub        :   LoadMeasPics
        'Purpose    :   Load Photos on print or save
        'Parameters :   None
        'Returns    :   N/A
        'Notes      :
        'Date       :   11/21/02
        'Revisions  :   9/18/13, 9/16/14, 11/24/23
        '------------------------------------------------------------------------------------------

        'PIC ONE FRONT

        Try

            'Revised to check to see if any picture(s) are to print

            If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then

                ' The blue divider sets the photos apart from the gold-headed style sections.
                sBorderImage = "images/grdBlue.png"
                ' Photo names are treated as file names relative to this folder and appended to it
                ' directly.
                sImagePath = gsSystemPath & "\Charts\Photos\"

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textHeader"">Body Photos</div>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Photos 1, 2 and 3 are captioned front, side and back in that order. Each one is
                ' checked separately, so a missing file skips only that photo.
                If udtMeas.Photo1 <> "" Then

                    sImageName = sImagePath & udtMeas.Photo1
                    sImageTitle = "Front View"

                    If File.Exists(sImageName) Then

                        ' PlaceImageBelow tests File.Exists again before loading, so this outer
                        ' check only avoids the call.
                        PlaceImageBelow(sImageName)

                    End If

                End If

                If udtMeas.Photo2 <> "" Then

                    sImageName = sImagePath & udtMeas.Photo2
                    sImageTitle = "Side View"

                    If File.Exists(sImageName) Then

                        PlaceImageBelow(sImageName)

                    End If

                End If

                If udtMeas.Photo3 <> "" Then

                    sImageName = sImagePath & udtMeas.Photo3
                    sImageTitle = "Back View"

                    If File.Exists(sImageName) Then

                        PlaceImageBelow(sImageName)

                    End If

                End If

            End If

        Catch ex As Exception

            ' Any exception from the file probes or bitmap loading ends up here, and the rows
            ' appended before it stay in sBodyText.
            Dim strMethodName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(strMethodName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Appends the Style Images heading and one image row per named view whose file exists.
    ''' Wild styles read their images from the wild style folder, other styles from the garment
    ''' type's Photos folder under the summary reports path, as the other garments' summaries do.
    ''' A name with no file on disk is skipped without a message.
    ''' </summary>
    Private Sub LoadStylePics()
        '-----------------------------------------------------------------------------------------------------------------
        'Sub        :   LoadStylePics
        'Purpose    :   Load Style Pictures and print on Summary
        'Parameters :   
        'Notes      :   Translate the style views to the ImageFilePath
        'Date       :   5/19/06
        'Revisions  :   11/28/06, 2/16/07, 7/12/12, 4/9/13, 9/16/14, 11/26/23
        '-----------------------------------------------------------------------------------------------------------------

        'Change the sImageName path for Garment or Wild Lines.  
        '   Infant, Toddler and Lingerie points to Garment

        If gbWildStyle Then

            ' The folder path is set before the Try, so an exception while building it is not
            ' caught by this routine's handler.
            sImagePath = udtImagePath.WildStyle

        Else

            Dim sReportPath As String = ""
            ' GetReportsFilePath is called with the report name Summary. sImagePath is reassigned
            ' on the next line, so only sReportPath feeds the final folder.
            Call GetReportsFilePath("Summary", sReportPath, sImagePath)
            ' The folder is the report path followed by the garment type folder name and Photos\,
            ' so the report path is expected to end with a separator.
            sImagePath = sReportPath & GetGarmentTypeForSave(giGarmentType) & "\Photos\"

        End If

        'Check for Pics

        Try

            ' The heading is written when any view name is non-empty, whether or not the files
            ' exist.
            If udtStyle.FrontView <> "" Or udtStyle.BackView <> "" Or udtStyle.SideView <> "" Then

                'Add Heading

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf

                sBodyText = sBodyText & "<div><img src=""images/grdGold.png""class=""center""alt="""""" /></div>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textHeader"">Style Images</div>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""images/grdGold.png""class=""center""alt="""""" /></div>" & vbCrLf

                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                ' Each view is joined to the folder and checked on disk. A missing file is
                ' skipped, and the next view is still tried.
                If udtStyle.FrontView <> "" Then

                    sImageName = sImagePath & udtStyle.FrontView
                    sImageTitle = "Front View"

                    If File.Exists(sImageName) Then

                        ' Each found image goes into its own pair of rows, below the previous one.
                        PlaceImageBelow(sImageName)

                    End If

                End If

                If udtStyle.BackView <> "" Then

                    sImageName = sImagePath & udtStyle.BackView
                    sImageTitle = "Side View"

                    'Load the Side or Additional View

                    If File.Exists(sImageName) Then

                        PlaceImageBelow(sImageName)

                    End If

                End If

                If udtStyle.SideView <> "" Then

                    sImageName = sImagePath & udtStyle.SideView
                    sImageTitle = "Back View"

                    'Load the Side or Additional View

                    If File.Exists(sImageName) Then

                        PlaceImageBelow(sImageName)

                    End If

                End If

            End If

        Catch ex As Exception

            ' Exceptions are logged with this method's name, and the partly built section is left
            ' in the buffer.
            Dim strMethodName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(strMethodName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Appends a green divider row and then a centred image row for one file, scaling any image
    ''' wider than 500 pixels down to exactly 500 pixels wide while keeping its aspect ratio. Images
    ''' 500 pixels wide or narrower keep their own size. Nothing is appended if the file does not
    ''' exist.
    ''' </summary>
    Private Sub PlaceImageBelow(ByVal sImageName As String)
        '------------------------------------------------------------------------------------------
        'Sub        :   PlaceImageBelow
        'Purpose    :   Load All Stylesheet Pics below the main pic - Front
        'Parameters :   sImageName  String
        'Returns    :   N/A
        'Notes      :
        'Date       :   12/28/03
        'Revisions  :   5/2/14, 11/29/23
        '------------------------------------------------------------------------------------------

        Dim dImageRatio As Double = 1.0

        ' The existence check here covers callers that pass a path without testing it. A missing
        ' file leaves the buffer unchanged.
        If File.Exists(sImageName) = True Then

            'Get size of the image

            Dim img As Bitmap = New Bitmap(sImageName)

            ' The divider row's cell spans three columns, wider than the two-column rows elsewhere
            ' in the summary.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
            sBodyText = sBodyText & "<div><img src=""images/grdGreen.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            'Get size of the image and set ratio
            sBodyText = sBodyText & "<tr>" & vbCrLf

            ' The ratio stays 1.0 unless the image is more than 500 pixels wide.
            If img.Width > 500 Then

                ' This simplifies to Width / 500. Example: an 800 × 600 image gives (300 / 500) +
                ' 1 = 1.6, and the tag becomes 500 × 375. A 1200 × 900 image gives 2.4, which also
                ' leads to 500 × 375.
                dImageRatio = ((img.Width - 500) / 500) + 1

            End If

            'Ratio is for the original size of the PNG file.  
            '   Resize the ratio
            '   If image is wider than the document width

            sBodyText = sBodyText & "<td align=""center"">" & vbCrLf
            ' CInt rounds the scaled size to whole pixels. The src is the full file path, so the
            ' page points at the file where it sits on disk.
            sBodyText = sBodyText & "<div><img src=""" & sImageName & """class=""center""alt="""" width=""" & CInt(img.Width / dImageRatio) & """ height=""" & CInt(img.Height / dImageRatio) & """ /></div>" & vbCrLf
            ' The bitmap is disposed once its size has been used, so the image file is not left
            ' locked while the summary is written.
            img.Dispose()
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

    End Sub

End Module
#End Region
