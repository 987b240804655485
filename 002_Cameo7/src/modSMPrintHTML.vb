Imports System.IO
Imports System.Data.SqlServerCe

''' <summary>
''' Each report is built as one string in sBodyText and then written to the file in a single
''' WriteLine. The fields below are shared by every report, so only one report can be built at a
''' time.
''' </summary>
Module modSMPrintHTML

    ''' <summary>
    ''' Every Print sub clears this field before it starts. The Place subs receive it ByRef or
    ''' append to it directly.
    ''' </summary>
    Dim sBodyText As String = ""
    ''' <summary>
    ''' This field is passed as the second argument to every GetReportsFilePath call in the module,
    ''' alongside sImagePath or a local path as the third. Because it is a single module field, the
    ''' same variable is handed to each of those calls in turn, whichever report or image section
    ''' makes the call.
    ''' </summary>
    Dim sReportPath As String = ""
    ''' <summary>
    ''' Image file names are joined to this path by plain concatenation, with no separator added
    ''' here.
    ''' </summary>
    Dim sImagePath As String = ""
    ''' <summary>
    ''' Shared by every report. PlaceSpecImages changes it too, so it is set again before each
    ''' border row that reads it.
    ''' </summary>
    Dim sBorderImage As String = ""
    ''' <summary>
    ''' Holds the last body type text shown. The Select blocks that fill it leave it unchanged for
    ''' an unknown value.
    ''' </summary>
    Dim sBodyType As String = ""
    ''' <summary>
    ''' Holds the full path of the picture being placed. It is built as sImagePath plus a file name,
    ''' and for pattern and stripe pictures a fixed suffix is added too. Each image step rebuilds it
    ''' before testing File.Exists. Inside PlaceImageBelow a parameter with the same name hides this
    ''' field, so that sub works only on the path its caller passes in.
    ''' </summary>
    Dim sImageName As String = ""

    '**********************************************************************************
    '   Writes body text for the Style Record HTML file
    '**********************************************************************************
    Friend Sub PrintStyleRecordHTML(ByVal sHTMLName As String)

        '  Build the report and write it to the HTML file
        '*************************************************
        Dim sSQL As String = ""
        ' Receives the palette's color count, capped at five, when the Color Palette section runs.
        ' The cap matches the five cells that the first swatch row always writes.
        Dim iNumColors As Integer = 0
        ' Collects the piece names as a comma-separated list. It stays empty when the style has no
        ' pieces.
        Dim sPatternNames As String = ""

        '  Load the Global settings
        '*****************************
        LoadCompanyInfo()
        '  Get the body type
        '*************************
        sBodyType = GetBodyType()
        '  Start the document
        '*********************
        sBodyText = ""
        ' The head block is the same in every report apart from the title text and the stylesheet
        ' file. Most appends end with vbCrLf, so the saved file keeps roughly one tag per line.
        ' This makes the file easier to read but does not change how the page renders.
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        sBodyText &= "<title>Style Record: " & udtStyle.StyleNum & "</title>"
        ' This meta tag asks Internet Explorer to use its newest document mode, and other browsers
        ' ignore it. The charset meta on the next line tells the browser how to read the bytes
        ' that the StreamWriter writes at the end of the sub.
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        ' The stylesheet and the "images/..." borders are relative paths. The HTML file must
        ' therefore sit beside style.css and an images folder. Sketch, swatch and pattern pictures
        ' use full file paths instead.
        sBodyText &= "<link href=style.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf
        '  Start the body
        '*****************
        sBodyText &= "<body>" & vbCrLf
        '  Print the header
        '*******************
        sBorderImage = "images/grdBlueLg.png"
        ' This header table is opened here and stays open through the Style Summary, Style Record
        ' and pattern summary rows. Its closing tag is written after the pattern block, whichever
        ' way PatternSheet goes. The colspan of 3 on the heading and border cells lets them
        ' stretch across the label and data columns of the two-cell rows.
        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        sBodyText &= "<div class=""textHeader"">Style Record: " & udtStyle.StyleNum & "</div>" & vbCrLf
        ' The border image path comes from sBorderImage, which was set just above to the blue
        ' border. Because the path is relative, the browser resolves it against the folder of the
        ' saved HTML file, not against the program's own folder.
        sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        ' Section headings use the textTabs class. Each is followed by a div holding only a
        ' non-breaking space, which keeps one line of height below the heading. An empty div would
        ' collapse to nothing.
        sBodyText &= "<div class=""textTabs"" colspan=""3"">Style Summary</div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        ' Rows tied to a text field are written only when that field is not an empty string, so a
        ' style with no name simply has one row fewer. The Body Type, Garment Type and Season rows
        ' below have no such test and always produce a row, even when their value is blank.
        If udtStyle.StyleName <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Style Name:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtStyle.StyleName & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Body Type:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' sBodyType was set from GetBodyType at the top of this sub, before the document was
        ' started. This cell shows that result as it stood then.
        sBodyText &= "<div class=""textData600"">" & sBodyType & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Garment Type:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtStyle.sGarmentType & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Season:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtStyle.Season & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        ' The Colors row follows the same rule as Style Name. An empty string skips the row
        ' entirely instead of printing a label with a blank value beside it.
        If udtStyle.Colors <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Colors:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtStyle.Colors & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        '  Size Range
        '***************
        If udtStyle.SizeRange <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Size Range:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtStyle.SizeRange & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        ' The palette name decides two things: this summary row, and further down, whether
        ' LoadColorRecord is called and the whole Color Palette table is built. An empty name
        ' leaves both out.
        If udtStyle.ColorPaletteName <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Color Palette Name:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtStyle.ColorPaletteName & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        '  Style Active
        '******************
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Style Active:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Style Active has no guard, so it prints for both True and False, using whatever text
        ' GetYesNo returns for the flag. The Style Upgraded row below differs because it appears
        ' only when its flag is True.
        sBodyText &= "<div class=""textData600"">" & GetYesNo(udtStyle.StyleActive) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        ' This row is added only when Upgraded is True. A False value leaves the row out instead
        ' of printing a negative.
        If udtStyle.Upgraded = True Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Style Upgraded:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & GetYesNo(udtStyle.Upgraded) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        '  Style Description
        '*********************
        If udtStyle.Description <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Style Description:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtStyle.Description & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        '  Style Record
        '*******************
        sBorderImage = "images/grdGoldLg.png"
        ' The gold border opens the Style Record section inside the same table as the summary, so
        ' both sections share one set of column widths.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        sBodyText &= "<div class=""textTabs"" colspan=""3"">Style Record</div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        '  Schedule
        '************
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Style Schedule:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The document flags in this section always print through GetYesNo. Two of them also steer
        ' later output: Schedule decides whether the schedule table is built, and PatternSheet
        ' decides whether the pattern summary and pattern picture sections appear.
        sBodyText &= "<div class=""textData600"">" & GetYesNo(udtStyle.Schedule) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        '  Pattern Sheet
        '*****************
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Pattern Sheet:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & GetYesNo(udtStyle.PatternSheet) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        '  Specification Sheet
        '***********************
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Specification Sheet:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & GetYesNo(udtStyle.SpecSheet) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        '  Sewing Specification Sheet
        '*******************************
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Sewing Specification Sheet:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & GetYesNo(udtStyle.SewingSpecSheet) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        '  Patterns Specification Sheet
        '*******************************
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Pattern Specification Sheet:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & GetYesNo(udtStyle.PatternSpecSheet) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        '  Cost Sheet
        '*******************
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Cost Sheet:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & GetYesNo(udtStyle.CostSheet) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        '  Patterns
        '************
        If udtStyle.PatternSheet = True Then
            ' Everything in this block depends on PatternSheet being True, including the pattern
            ' summary and the procedures rows. When the flag is False, the table simply closes
            ' after the Cost Sheet row, and this sub never calls LoadPatternRecord.
            sBorderImage = "images/grdGoldLg.png"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            '  Load the Patterns record
            '***************************
            LoadPatternRecord()
            ' LoadPatternRecord takes no argument, and udtPatterns is read only after it returns.
            ' PieceNames must hold at least NumPieces entries.
            For i As Integer = 0 To udtPatterns.NumPieces - 1
                sPatternNames &= udtPatterns.PieceNames(i)
                ' No separator follows the last piece, so three pieces give "A, B, C". With
                ' NumPieces at 0 the list stays empty.
                If i <> udtPatterns.NumPieces - 1 Then
                    sPatternNames &= ", "
                End If
            Next
            ' The Patterns Summary rows read udtPatterns as LoadPatternRecord left it.
            ' sPatternNames is a local variable, so it starts empty on each call, and piece names
            ' from an earlier report cannot carry over into this one.
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div class=""textTabs"" colspan=""3"">Patterns Summary</div>" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Number of Patterns:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' NumPieces is written with the default conversion to text. A style with no pieces
            ' shows 0 here, and the Pattern Names row below is then an empty cell.
            sBodyText &= "<div class=""textData600"">" & udtPatterns.NumPieces & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Pattern Names:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & sPatternNames & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBorderImage = "images/grdGoldLg.png"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            ' The Procedures Completed heading groups the completion rows. Two of them are worked
            ' out from udtPatterns counts, and the rest print stored flags from udtStyle.
            sBodyText &= "<div class=""textTabs"" colspan=""3"">Procedures Completed</div>" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Tags Done:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' The cell shows Yes only when TagsDone equals NumPieces. With no pieces, 0 equals 0
            ' and shows Yes. Any other count shows No.
            If udtPatterns.TagsDone = udtPatterns.NumPieces Then sBodyText &= "<div class=""textData600"">Yes</div>" & vbCrLf Else sBodyText &= "<div class=""textData600"">No</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Rules Done:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' Rules Done uses the same rule: Yes only when RulesDone equals NumPieces.
            If udtPatterns.RulesDone = udtPatterns.NumPieces Then sBodyText &= "<div class=""textData600"">Yes</div>" & vbCrLf Else sBodyText &= "<div class=""textData600"">No</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Made to Fit Done:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' This row reads MTFDone from udtStyle, not from udtPatterns. Unlike the Tags and
            ' Rules rows above, it compares no counts and simply reports the stored flag through
            ' GetYesNo.
            sBodyText &= "<div class=""textData600"">" & GetYesNo(udtStyle.MTFDone) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            ' This row appears only when at least one grading flag is True. CALRAFEN is checked first,
            ' so the value printed is always that of a flag that is True.
            If udtStyle.CALRAFENGradingDone = True Or udtStyle.MGRGradingDone = True Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel300"">Grading Done:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                If udtStyle.CALRAFENGradingDone = True Then
                    sBodyText &= "<div class=""textData600"">" & GetYesNo(udtStyle.CALRAFENGradingDone) & "</div>" & vbCrLf
                Else
                    sBodyText &= "<div class=""textData600"">" & GetYesNo(udtStyle.MGRGradingDone) & "</div>" & vbCrLf
                End If
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If
            ' Layout Saved is the last row of the pattern block. Like the row for MTFDone, it
            ' prints a stored udtStyle flag with no count comparison.
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Layout Saved:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & GetYesNo(udtStyle.LayoutSaved) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        ' This closes the table opened with the header. The later sections each open and close
        ' their own tables, so their column counts can differ from the three-column layout used
        ' above.
        sBodyText &= "</table>" & vbCrLf

        '  Schedule
        '****************
        If udtStyle.Schedule = True Then
            ' The schedule gets its own four-column table for milestone, target date, completion
            ' date and who completed it. Because it is a separate table, its column widths do not
            ' have to match the summary table above.
            sBodyText &= "<table>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""4"">" & vbCrLf
            ' This border row writes the gold border path as a literal instead of reading
            ' sBorderImage. Changing that field therefore has no effect on this row.
            sBodyText &= "<div><img src=""images/grdGoldLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""4"">" & vbCrLf
            sBodyText &= "<div class=""textTabs"" colspan=""4"">Style Schedule</div>" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td class=""textHeader175"">Milestone<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader175"">Target Date<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader175"">Completion Date<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader175"">Completed By<br /></td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            ' The schedule has twelve fixed slots, 0 to 11. Every schedule array needs twelve
            ' entries, and only slots with UseDate set are printed.
            For i As Integer = 0 To 11
                ' This sub never loads udtStyleSchedule, so the global must already hold this
                ' style's schedule when the report is built. A slot whose UseDate is False is
                ' skipped. If no slot is in use, the four headings print with no rows beneath
                ' them.
                If udtStyleSchedule.UseDate(i) = True Then
                    sBodyText &= "<tr>"
                    ' Milestone, Target, Actual and By are written as they are stored, with no
                    ' formatting call in this sub. Any date format must therefore already be part
                    ' of the values, or come from the default conversion to text.
                    sBodyText &= "<td class=""text150"">" & udtStyleSchedule.Milestone(i) & "<br /></td>" & vbCrLf
                    sBodyText &= "<td class=""text150"">" & udtStyleSchedule.Target(i) & "<br /></td>" & vbCrLf
                    sBodyText &= "<td class=""text150"">" & udtStyleSchedule.Actual(i) & "<br /></td>" & vbCrLf
                    sBodyText &= "<td class=""text150"">" & udtStyleSchedule.By(i) & "<br /></td>" & vbCrLf
                    sBodyText &= "</tr>"
                End If
            Next
            sBodyText &= "</table>" & vbCrLf
        End If

        '  Color Palette
        '******************
        If udtStyle.ColorPaletteName <> "" Then
            ' The palette name is set before LoadColorRecord because the call takes no argument.
            ' This replaces whatever the global udtColor held.
            udtColor.Name = udtStyle.ColorPaletteName
            LoadColorRecord()
            ' The palette table has five columns, matching the five colors shown per row. Its
            ' first row holds a spacer div and the gold border, spread across all five columns.
            sBodyText &= "<table>"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""5"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>"
            sBodyText &= "<div><img src=""images/grdGoldLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""5"">" & vbCrLf
            sBodyText &= "<div class=""textTabs"" colspan=""5"">Color Palette</div>" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            ' The count used for the width figure is capped at five, so 8 colors give 500 / 5 =
            ' 100, while 3 colors give 500 / 3, about 166.7. With NumColors at 0 the division is
            ' done on Doubles, so it yields Infinity instead of throwing.
            If udtColor.NumColors > 5 Then iNumColors = 5 Else iNumColors = udtColor.NumColors
            Dim dTableWidth As Double = 500 / iNumColors
            sBodyText &= "<tr>" & vbCrLf
            ' The first palette row always writes five cells, 0 to 4, whatever NumColors is.
            ' ColorCode, ColorName and Color must therefore hold at least five entries.
            For i As Integer = 0 To 4
                ' Each label cell joins the color code and name with one space. For example, code
                ' "12" and name "Navy" give "12 Navy". An entry with both parts empty still
                ' produces a cell that holds only the space.
                sBodyText &= "<td class=""text175""><div>" & udtColor.ColorCode(i) & " " & udtColor.ColorName(i) & "</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
            Next
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            Dim strColor As String
            For i As Integer = 0 To 4
                ' ToHtml gives a color name where one matches and otherwise a #RRGGBB value.
                ' Either form is valid for bgcolor.
                strColor = ColorTranslator.ToHtml(udtColor.Color(i))
                ' The swatch cell shows its color only through the bgcolor attribute. The two
                ' non-breaking-space divs give the cell enough height for the color to be visible.
                sBodyText &= "<td class=""textColors"" bgcolor=""" & strColor & """>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
            Next
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr align=""center"">" & vbCrLf
            ' Colors from the sixth one onward go on a second row. For example, NumColors 8 gives
            ' indexes 5, 6 and 7. With five or fewer colors, this loop runs zero times and the row
            ' stays empty.
            For i As Integer = 5 To udtColor.NumColors - 1
                ' Each color past the fifth gets one cell in this row. The cell uses the same
                ' text175 class as the first name row, so the extra names match its style.
                sBodyText &= "<td class=""text175"">" & vbCrLf
                sBodyText &= "<div>" & udtColor.ColorCode(i) & " " & udtColor.ColorName(i) & "</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
            Next i
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            ' The swatch row for the extra colors uses the same 5 to NumColors - 1 range as the
            ' name row above, so each name sits directly over its swatch. With five or fewer
            ' colors, both loops run zero times and two empty rows remain.
            For i As Integer = 5 To udtColor.NumColors - 1
                strColor = ColorTranslator.ToHtml(udtColor.Color(i))
                sBodyText &= "<td class=""textColors"" bgcolor=""" & strColor & """>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
            Next i
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>" & vbCrLf
        End If

        '  Patterns
        '***********
        If udtStyle.PatternSheet = True Then
            ' This is the pattern picture section. It is separate from the pattern summary above
            ' but guarded by the same PatternSheet flag, so for a given style either both sections
            ' are built or neither is.
            sBodyText &= "<table>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>"
            sBodyText &= "<div><img src=""images/grdGoldLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>"
            sBodyText &= "<div class=""textTabs"" colspan=""3"">Patterns</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            ' The folder name "Patterns" selects which folder ends up in sImagePath. Image names
            ' are joined to that path by plain concatenation, so the folder value must end with a
            ' separator for File.Exists to find the picture.
            GetReportsFilePath("Patterns", sReportPath, sImagePath)
            ' The pattern picture is looked up as StyleNum followed by "_Pattern.png" in the
            ' Patterns folder.
            sImageName = sImagePath & udtStyle.StyleNum & "_Pattern.png"
            ' PlaceImageBelow appends its row to sBodyText directly, inside the table opened above
            ' and before it is closed below.
            If File.Exists(sImageName) Then PlaceImageBelow(sImageName)
            ' The table is closed whether or not the pattern picture existed. A missing file
            ' therefore leaves only the border and the Patterns heading in this section.
            sBodyText &= "</table>" & vbCrLf
        End If

        '  Sketches
        '***************
        If udtStyle.Sketch <> "" Or udtStyle.TechDrawing <> "" Then PlaceStyleSketches(sBodyText)

        '  Company Info
        '****************
        If udtCompany.Name <> "" Then PrintCompanyInfo(sBodyText)
        '  End the document
        '********************
        sBodyText &= "</body>"
        ' The closing tags are appended without vbCrLf, so </body> and </html> end up on one line.
        ' WriteLine then adds a single line break after the whole document.
        sBodyText &= "</html>"
        ' False means an existing file is overwritten, not appended to. StreamWriter writes UTF-8
        ' by default, which matches the charset in the head.
        Dim SW As StreamWriter = New StreamWriter(sHTMLName, False)
        ' The writer is created before the Try, so a failure to open the file, such as a missing
        ' folder, throws straight to the caller even though the report is already built in memory.
        ' The Try has no Catch. A write error also reaches the caller, but only after the Finally
        ' has released the file.
        Try
            Dim strText = sBodyText
            SW.WriteLine(strText)
        Finally
            ' The Finally releases the file even if WriteLine throws. Close and Dispose both
            ' release it, so calling both does no harm.
            SW.Close()
            SW.Dispose()
        End Try
    End Sub

    '**********************************************************************************
    '   Writes body text for the Material Record HTML file
    '**********************************************************************************
    Friend Sub PrintMaterialRecordHTML(ByVal sHTMLName As String)
        ' Build the report and write it to the HTML file
        '*************************************************
        Dim sSql As String = ""
        ' As in the style record, this holds the palette count capped at five. That cap matches
        ' the five cells of the first swatch row.
        Dim iNumColors As Integer = 0

        '  Load the Global settings
        '*****************************
        LoadCompanyInfo()
        '  Start the document
        '*********************
        sBodyText = ""
        ' The head is built the same way as in the style record. Border paths are relative to the
        ' saved file's folder, and style.css is linked as the stylesheet.
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        sBodyText &= "<title>Style Record: " & udtStyle.StyleNum & "</title>"
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        sBodyText &= "<link href=style.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf
        '  Start the body
        '*****************
        sBodyText &= "<body>" & vbCrLf
        '  Print the header
        '*******************
        sBorderImage = "images/grdBlueLg.png"
        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        ' The header names the material from udtMaterial.Name. This sub does not load udtMaterial,
        ' so the caller must fill it before calling.
        sBodyText &= "<div class=""textHeader"">Material Record: " & udtMaterial.Name & "</div>" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        sBodyText &= "<div class=""textTabs"" colspan=""3"">Material Summary</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Type:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Type, Code and Group always print, even when blank. The optional rows that follow use
        ' the empty-string test, so a material with only these three fields set gives a short
        ' summary.
        sBodyText &= "<div class=""textData600"">" & udtMaterial.Type & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Code:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtMaterial.Code & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Group:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtMaterial.Group & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        If udtMaterial.Construction <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Construction:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtMaterial.Construction & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        If udtMaterial.Fibers <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Fibers:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtMaterial.Fibers & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        ' ColorName holds the palette name. It drives this row and, further down, whether
        ' LoadColorRecord runs and the Color Palette table is built.
        If udtMaterial.ColorName <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Color Palette:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtMaterial.ColorName & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        ' StripePlaidName also decides, inside PlaceMaterialsSwatch, whether a stripe/plaid
        ' picture is looked up. A name set here with no matching file gives this summary row but
        ' no picture.
        If udtMaterial.StripePlaidName <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Stripe/Plaid:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtMaterial.StripePlaidName & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        If udtMaterial.Colors <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Colors:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtMaterial.Colors & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        '  Description
        '**************
        If udtMaterial.Description <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Description:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtMaterial.Description & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        '  Material Matrix
        '********************
        sBorderImage = "images/grdGoldLg.png"
        ' The gold border and heading open the characteristics section inside the same table as
        ' the summary, so both keep one set of column widths.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        sBodyText &= "<div class=""textTabs"" colspan=""3"">Materials Characteristics</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        ' Only Direction is optional in this section. Spread Type, Width, Weight, both selvages
        ' and Size always print, whatever their stored values are.
        If udtMaterial.Direction <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Direction:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtMaterial.Direction & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Spread Type:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtMaterial.SpreadType & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Width:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Width and the following values are turned into text by VB's default conversion. If a
        ' field is numeric, its text follows the current culture's number format, such as a comma
        ' as the decimal separator.
        sBodyText &= "<div class=""textData600"">" & udtMaterial.Width & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Weight:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtMaterial.Weight & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Top Selvage:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtMaterial.TopSelvage & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Bottom Selvage:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtMaterial.BottomSelvage & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Size:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtMaterial.Size & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        '  Vendor Record
        '**************
        If udtMaterial.VendorName <> "" Then
            ' The vendor name is set before LoadVendorRecord, which takes no argument. After this
            ' report, the global udtVendor holds this material's vendor.
            udtVendor.VendorName = udtMaterial.VendorName
            ' The Location and Telephone rows below read udtVendor, so this call must come after
            ' VendorName is set and before those rows are built.
            LoadVendorRecord()
            sBorderImage = "images/grdGoldLg.png"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div class=""textTabs"" colspan=""3"">Vendor Details</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Name:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' The Name row prints udtMaterial.VendorName directly. It does not use a field of the
            ' vendor record loaded just above.
            sBodyText &= "<div class=""textData600"">" & udtMaterial.VendorName & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Location:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' City and State are joined with a non-breaking space so they stay on one line. When
            ' both are empty, the cell still holds that single space.
            sBodyText &= "<div class=""textData600"">" & udtVendor.City & "&nbsp;" & udtVendor.State & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Telephone:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtVendor.Telephone & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        '  Purchase Details
        '********************
        If udtMaterial.Quantity <> 0 Then
            ' Purchase details appear for any nonzero Quantity, including a negative one.
            sBorderImage = "images/grdGoldLg.png"
            ' With Quantity at 0, the whole purchase section is left out, including its border and
            ' heading.
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div class=""textTabs"" colspan=""3"">Purchase Details</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Quantity:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' Quantity and Units are joined with a non-breaking space. For example, 25 and "yds"
            ' give "25&nbsp;yds", which shows as "25 yds" on one line.
            sBodyText &= "<div class=""textData600"">" & udtMaterial.Quantity & "&nbsp;" & udtMaterial.Units & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Quantity Left:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' Quantity Left and Price are printed with no units or currency formatting. The cost
            ' sheet, by contrast, passes its prices through FormatCurrency.
            sBodyText &= "<div class=""textData600"">" & udtMaterial.QuantityLeft & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Price:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtMaterial.Price & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Date Purchased:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' DatePurchased is written through the default conversion to text. If it is a Date
            ' value, the current culture decides the format.
            sBodyText &= "<div class=""textData600"">" & udtMaterial.DatePurchased & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>"
        End If
        ' This is always called. PlaceMaterialsSwatch decides from ImageName and StripePlaidName
        ' whether anything is written.
        PlaceMaterialsSwatch(sBodyText)

        '  Color Palette
        '******************
        If udtMaterial.ColorName <> "" Then
            ' The material's palette name is put into the global udtColor before LoadColorRecord,
            ' which takes no argument.
            udtColor.Name = udtMaterial.ColorName
            ' LoadColorRecord uses the name copied into udtColor just above. Once this section
            ' runs, the global udtColor holds the material's palette in place of any palette an
            ' earlier report loaded.
            LoadColorRecord()
            sBodyText &= "<table>"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""5"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>"
            sBodyText &= "<div><img src=""images/grdGoldLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""5"">" & vbCrLf
            sBodyText &= "<div class=""textTabs"" colspan=""5"">Color Palette</div>" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            ' This is the same cap as in the style record. NumColors above five becomes five for
            ' the width figure, so 7 colors give 500 / 5 = 100.
            If udtColor.NumColors > 5 Then iNumColors = 5 Else iNumColors = udtColor.NumColors
            Dim dTableWidth As Double = 500 / iNumColors
            sBodyText &= "<tr>" & vbCrLf
            For i As Integer = 0 To 4
                sBodyText &= "<td class=""text175""><div>" & udtColor.ColorCode(i) & " " & udtColor.ColorName(i) & "</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
            Next
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            Dim strColor As String
            ' The swatch row mirrors the name row above: five cells, from Color(0) to Color(4),
            ' each turned into an HTML color by ColorTranslator.ToHtml.
            For i As Integer = 0 To 4
                strColor = ColorTranslator.ToHtml(udtColor.Color(i))
                sBodyText &= "<td class=""textColors"" bgcolor=""" & strColor & """>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
            Next
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr align=""center"">" & vbCrLf
            ' Colors past the fifth go on a second pair of rows. With NumColors at 7, this writes
            ' indexes 5 and 6, which gives two cells in each of the two rows.
            For i As Integer = 5 To udtColor.NumColors - 1
                sBodyText &= "<td class=""text175"">" & vbCrLf
                sBodyText &= "<div>" & udtColor.ColorCode(i) & " " & udtColor.ColorName(i) & "</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
            Next i
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            For i As Integer = 5 To udtColor.NumColors - 1
                strColor = ColorTranslator.ToHtml(udtColor.Color(i))
                sBodyText &= "<td class=""textColors"" bgcolor=""" & strColor & """>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
            Next i
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>" & vbCrLf
        End If
        ' Company info is always printed here. The style record prints it only when a company name
        ' is set.
        PrintCompanyInfo(sBodyText)
        '  End the document
        '********************
        sBodyText &= "</body>"
        sBodyText &= "</html>"
        ' Dispose alone flushes the buffered text and closes the file. The style record also calls
        ' Close, which does the same work.
        Dim SW As StreamWriter = New StreamWriter(sHTMLName, False)
        Try
            Dim strText As String = sBodyText
            SW.WriteLine(strText)
        Finally
            SW.Dispose()
        End Try
    End Sub

    '**********************************************************************************
    '   Writes body text for the Vendor Record HTML file
    '**********************************************************************************
    Friend Sub PrintVendorHTML(ByVal sHTMLName As String)
        '  Load the Global settings
        '*****************************
        LoadCompanyInfo()
        '  Start the document
        '*********************
        sBodyText = ""
        ' The vendor report reads udtVendor as it stands, and this sub loads no vendor data
        ' itself. The title and header both show VendorName, so the caller must fill udtVendor
        ' first.
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        sBodyText &= "<title>Vendor Record: " & udtVendor.VendorName & "</title>"
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        ' The vendor report uses clients.css from the HTML file's folder, not style.css.
        sBodyText &= "<link href=clients.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf
        sBodyText &= "<body>" & vbCrLf
        '  Print the header
        '******************
        sBorderImage = "images/grdBlueLg.png"
        ' A single table holds the header and every vendor row. It is closed just before the
        ' company info.
        sBodyText &= "<table>"
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        sBodyText &= "<div class=""textHeader"">Vendor Record: " & udtVendor.VendorName & "</div>" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Vendor rows use the textClientLabel and textClientData classes from clients.css, not the
        ' textLabel300 and textData600 classes used by the other reports.
        sBodyText &= "<div class=""textClientLabel"">Account:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Account, Name and Date always print. Every row from Contact Name to Notes is optional
        ' and is skipped when its field is an empty string.
        sBodyText &= "<div class=""textClientData"">" & udtVendor.AccountNum & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textClientLabel"">Name:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textClientData"">" & udtVendor.VendorName & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textClientLabel"">Date:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' DateEntered is written through the default conversion to text. If it holds a Date, the
        ' current culture decides how it looks.
        sBodyText &= "<div class=""textClientData"">" & udtVendor.DateEntered & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        If udtVendor.ContactName <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Contact Name:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtVendor.ContactName & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        If udtVendor.Address1 <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Address:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtVendor.Address1 & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        ' Address2 uses the same "Address:" label as Address1. A two-line address therefore shows
        ' two rows with that label, the first line above the second.
        If udtVendor.Address2 <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Address:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtVendor.Address2 & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        If udtVendor.City <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">City:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtVendor.City & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        If udtVendor.State <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">State:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtVendor.State & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        If udtVendor.Zip <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Zip/Postal Code:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtVendor.Zip & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        If udtVendor.Country <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Country:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtVendor.Country & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        If udtVendor.Telephone <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Telephone:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtVendor.Telephone & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        If udtVendor.Fax <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Fax:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtVendor.Fax & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        If udtVendor.Email <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Email:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtVendor.Email & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        ' Email and website are printed as plain text inside the data div. Neither is wrapped in a
        ' link.
        If udtVendor.URL <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Website:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtVendor.URL & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        If udtVendor.TaxID <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Tax ID:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtVendor.TaxID & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        If udtVendor.Terms <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Terms:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtVendor.Terms & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        If udtVendor.Notes <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientLabel"">Notes:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textClientData"">" & udtVendor.Notes & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textClientLabel"">Active:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Active always prints. An inactive vendor keeps the row and shows whatever GetYesNo
        ' returns for False.
        sBodyText &= "<div class=""textClientData"">" & GetYesNo(udtVendor.VendorActive) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>"
        ' Company info comes after the closed vendor table and before the closing body and html
        ' tags. Here it is written with no test on the company name.
        PrintCompanyInfo(sBodyText)
        sBodyText &= "</body>"
        sBodyText &= "</html>"
        ' As in the other reports, the file is replaced rather than appended to. The writer is
        ' opened only after the whole page has been built in memory.
        Dim SW As StreamWriter = New StreamWriter(sHTMLName, False)
        Try
            Dim strText As String = sBodyText
            SW.WriteLine(strText)
        Finally
            SW.Dispose()
        End Try
    End Sub

    '**********************************************************************************
    '   Writes body text for the Specification Sheet HTML file
    '**********************************************************************************
    Friend Sub PrintSpecSheetHTML(ByVal sHTMLName As String)
        ' Build the report and write it to the HTML file
        '*************************************************
        Dim sPatternFilePath As String = ""
        ' Collects the size names joined by ", " for the Sizes row. It is local, so it starts
        ' empty on every call and cannot carry sizes over from an earlier spec sheet.
        Dim sSizes As String = ""

        '  Resize the array
        '********************
        ReDim gdSpecSizeArray(udtSpecSheet.SizeCount)
        '  Load the Global settings
        '*****************************
        LoadCompanyInfo()
        '  Get the pattern file path
        '******************************
        If udtStyle.PatternSheet = True Then GetReportsFilePath("Patterns", sReportPath, sPatternFilePath)
        ' Values outside 0 to 2 match no case. sBodyType then keeps the text left by the previous
        ' report, because it is a module-level field.
        Select Case udtGlobal.BodyType
            ' BodyType 0, 1 and 2 map to the three body type texts. This sub sets sBodyType with
            ' its own Select and does not call GetBodyType as the style record does.
            Case 0
                sBodyType = "Women"
            Case 1
                sBodyType = "Men"
            Case 2
                sBodyType = "Children"
        End Select
        '  Start the document
        '*********************
        sBodyText = ""
        ' The head matches the other reports except for two things: the title reads
        ' udtSpecSheet.Name, and the stylesheet is spec.css.
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        sBodyText &= "<title>Specification Sheet: " & udtSpecSheet.Name & "</title>"
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        ' Spec sheets use spec.css from the HTML file's folder.
        sBodyText &= "<link href=spec.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf
        '  Start the body
        '*****************
        sBodyText &= "<body>" & vbCrLf
        '  Print the header
        '*******************
        sBodyText &= "<table>"
        ' The header sits in its own one-row table that is closed right away, so the summary table
        ' below can use different column widths.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        sBodyText &= "<div class=""textHeader"">Specification Sheet: " & udtSpecSheet.Name & "</div>" & vbCrLf
        ' Spec sheet headers use the XLg blue border instead of the Lg border used by the style
        ' and material records.
        sBodyText &= "<div><img src=""images/grdBlueXLg.png""class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>"

        '  Print the Style Summary information
        '***************************************
        sBodyText &= "<table>"
        ' The summary heading row adds a fourth cell holding only a non-breaking space, beside the
        ' heading cell that spans three columns.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        sBodyText &= "<div class=""textTabs"" colspan=""3"">Summary</div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Style Number:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The summary mixes udtStyle fields with udtSpecSheet's date, and both records are read as
        ' they stand when the sub runs. Style Number is always the first data row.
        sBodyText &= "<div class=""textData600"">" & udtStyle.StyleNum & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        If udtStyle.StyleName <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Style Name:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtStyle.StyleName & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Garment Type:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtStyle.sGarmentType & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Season:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtStyle.Season & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Body Type:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' sBodyType comes from the Select at the top of this sub. When BodyType is outside 0 to 2,
        ' it still holds text from an earlier report.
        sBodyText &= "<div class=""textData600"">" & sBodyType & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Date:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' DateCreated comes from udtSpecSheet and is written through the default conversion to
        ' text.
        sBodyText &= "<div class=""textData600"">" & udtSpecSheet.DateCreated & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        '  If the style has a size range
        '*********************************
        If udtStyle.SizeRange <> "" Then
            ' All four size rows depend on SizeRange being set. When it is empty, Size Count, Base
            ' Size and Sizes are all left out, even though the tolerance grid below still uses
            ' SizeCount.
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Size Range:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtStyle.SizeRange & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            '  Size Count
            '*************
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Size Count:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' This is the same SizeCount that sized gdSpecSizeArray at the top. It also chooses
            ' between the one-table and two-table tolerance grids below.
            sBodyText &= "<div class=""textData600"">" & udtSpecSheet.SizeCount & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            '  Base Size
            '**************
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Base Size:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtSpecSheet.BaseSize & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            '  Sizes
            '********
            For i As Integer = 0 To udtSpecSheet.SizeCount - 1
                ' Sizes are joined with ", " and nothing follows the last one. With SizeCount at 0
                ' the text stays empty.
                sSizes &= udtSpecSheet.Sizes(i)
                If i <> udtSpecSheet.SizeCount - 1 Then sSizes &= ", "
            Next
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Sizes:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & sSizes & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        ' The summary table is closed here whether or not the size rows were written.
        sBodyText &= "</table>"

        '  Notes
        '********
        If udtSpecSheet.Comments <> "" Then
            ' When notes exist, the red border appears above and below the Notes row. When they do
            ' not, the else branch writes the border alone. Either way, a red border separates the
            ' summary from the tolerance grid.
            sBodyText &= "<table>"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""4"">" & vbCrLf
            sBodyText &= "<div><img src=""images/grdRedXLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>"
            sBodyText &= "<table>"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Notes:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtSpecSheet.Comments & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""4"">" & vbCrLf
            sBodyText &= "<div><img src=""images/grdRedXLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>"
        Else
            sBodyText &= "<table>"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""4"">" & vbCrLf
            sBodyText &= "<div><img src=""images/grdRedXLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>"
        End If

        '  Pattern Size Specifications
        '*******************************
        If udtSpecSheet.SizeCount <= 10 Then
            ' Up to ten sizes fit beside the Num, Description and Tol columns in one table.
            sBodyText &= "<table>" & vbCrLf
            ' The Tolerances heading is the only cell in its row. The header row that follows
            ' carries the real column layout.
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textTabs"" colspan=""4"">Tolerances</div>" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            ' Three fixed headings come first: Num, Description and Tol. The loop then adds one
            ' heading per size, so 6 sizes give 9 header cells.
            sBodyText &= "<td class=""textHeader100""><div>Num</div></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader500"">Description<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader100"">Tol<br /></td>" & vbCrLf
            For i As Integer = 0 To udtSpecSheet.SizeCount - 1
                sBodyText &= "<td class=""textHeader100"">" & udtSpecSheet.Sizes(i) & "<br /></td>" & vbCrLf
            Next
            sBodyText &= "</tr>" & vbCrLf
            Dim sDescription As String = ""
            Dim dToleranceValue As Double = 0.0
            ' Spec rows are numbered from 1, and that same number is passed to LoadSpecGrid and
            ' shown in the Num column.
            Dim iNumSpecs As Integer = GetSpecDescriptionCount(udtSpecSheet.Name)
            ' A count of 0 from GetSpecDescriptionCount makes this loop run zero times, leaving
            ' only the header row. The ReDim at the top has no Preserve, so gdSpecSizeArray starts
            ' each report with default values until LoadSpecGrid runs.
            For iRow As Integer = 1 To iNumSpecs
                ' This row's description, tolerance and size values are read right after this
                ' call. LoadSpecGrid must therefore have run for the same iRow before the cells
                ' below are written.
                LoadSpecGrid(iRow, sDescription, dToleranceValue)
                sBodyText &= "<tr>"
                ' Num shows the loop counter, so rows are numbered 1, 2, 3 with no gaps. The
                ' sewing sheet differs because it can skip rows with an empty description.
                sBodyText &= "<td class=""text100""><div>" & iRow & "</div></td>" & vbCrLf
                sBodyText &= "<td class=""text500Left"">" & sDescription & "<br /></td>" & vbCrLf
                ' The tolerance Double is turned into text by the default conversion, which
                ' follows the current culture. For example, 0.25 shows as "0.25" or "0,25"
                ' depending on the decimal separator.
                sBodyText &= "<td class=""text100"">" & dToleranceValue & "<br /></td>" & vbCrLf
                For istep As Integer = 0 To udtSpecSheet.SizeCount - 1
                    ' gdSpecSizeArray was re-dimensioned at the top to SizeCount as its upper
                    ' bound, which gives SizeCount + 1 slots. Indexes 0 to SizeCount - 1 are
                    ' therefore in range.
                    sBodyText &= "<td class=""text100"">" & gdSpecSizeArray(istep) & "<br /></td>" & vbCrLf
                Next
                sBodyText &= "</tr>" & vbCrLf
            Next
            sBodyText &= "</table>" & vbCrLf
        End If

        ' When there are more than ten sizes, the grid is split. The first table holds size
        ' columns 0 to 9, and a second table holds the rest. For example, 14 sizes give ten
        ' columns and then four columns (indexes 10 to 13).
        If udtSpecSheet.SizeCount > 10 Then
            ' This branch and the one above test SizeCount <= 10 and SizeCount > 10, so exactly
            ' one of them runs for any count.
            sBodyText &= "<table>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textTabs"" colspan=""4"">Tolerances</div>" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td class=""textHeader100""><div>Num</div></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader500"">Description<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader100"">Tol<br /></td>" & vbCrLf
            ' The first table's size headings are fixed at indexes 0 to 9. That gives ten size
            ' headings after the three fixed ones, thirteen cells in all.
            For i As Integer = 0 To 9
                sBodyText &= "<td class=""textHeader100"">" & udtSpecSheet.Sizes(i) & "<br /></td>" & vbCrLf
            Next
            sBodyText &= "</tr>" & vbCrLf
            Dim sDescription As String = ""
            Dim dToleranceValue As Double = 0.0
            Dim iNumSpecs As Integer = GetSpecDescriptionCount(udtSpecSheet.Name)
            For iRow As Integer = 1 To iNumSpecs
                LoadSpecGrid(iRow, sDescription, dToleranceValue)
                sBodyText &= "<tr>"
                sBodyText &= "<td class=""text100""><div>" & iRow & "</div></td>" & vbCrLf
                sBodyText &= "<td class=""text500Left"">" & sDescription & "<br /></td>" & vbCrLf
                sBodyText &= "<td class=""text100"">" & dToleranceValue & "<br /></td>" & vbCrLf
                ' Only the first ten size values go in this table. The rest are written by the
                ' second table, from the same array.
                For istep As Integer = 0 To 9
                    sBodyText &= "<td class=""text100"">" & gdSpecSizeArray(istep) & "<br /></td>" & vbCrLf
                Next
                sBodyText &= "</tr>" & vbCrLf
            Next
            sBodyText &= "</table>" & vbCrLf
            ' A green XLg border separates the two halves of the grid. For example, with 12 sizes
            ' the first half holds sizes 0 to 9 and the second holds sizes 10 and 11.
            sBodyText &= "<table>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "<div><img src=""images/grdGreenXLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>" & vbCrLf
            sBodyText &= "<table>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textTabs"" colspan=""4"">Tolerances</div>" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td class=""textHeader100""><div>Num</div></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader500"">Description<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader100"">Tol<br /></td>" & vbCrLf
            ' Headings for the second table start at index 10. With 11 sizes, only one size
            ' heading follows Tol.
            For i As Integer = 10 To udtSpecSheet.SizeCount - 1
                sBodyText &= "<td class=""textHeader100"">" & udtSpecSheet.Sizes(i) & "<br /></td>" & vbCrLf
            Next
            sBodyText &= "</tr>" & vbCrLf
            ' Every spec row is loaded again for the second table. The size values are read right
            ' after each LoadSpecGrid call, so this table reads them fresh for each row. iNumSpecs
            ' is reused from the first table.
            For iRow As Integer = 1 To iNumSpecs
                LoadSpecGrid(iRow, sDescription, dToleranceValue)
                sBodyText &= "<tr>"
                sBodyText &= "<td class=""text100""><div>" & iRow & "</div></td>" & vbCrLf
                sBodyText &= "<td class=""text500Left"">" & sDescription & "<br /></td>" & vbCrLf
                sBodyText &= "<td class=""text100"">" & dToleranceValue & "<br /></td>" & vbCrLf
                ' The second table's value cells use the same index range as its headings, 10 to
                ' SizeCount - 1, so each value lines up under its size.
                For istep As Integer = 10 To udtSpecSheet.SizeCount - 1
                    sBodyText &= "<td class=""text100"">" & gdSpecSizeArray(istep) & "<br /></td>" & vbCrLf
                Next
                sBodyText &= "</tr>" & vbCrLf
            Next
            sBodyText &= "</table>" & vbCrLf
        End If

        '  Patterns
        '***********
        If udtStyle.PatternSheet = True Then
            ' The pattern picture section has the same layout as in the style record: gold border,
            ' Patterns heading, then the picture if the file exists.
            sBodyText &= "<table>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>"
            sBodyText &= "<div><img src=""images/grdGoldLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>"
            sBodyText &= "<div class=""textTabs"" colspan=""3"">Patterns</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            ' sImagePath is pointed at the Patterns folder just before the pattern picture name is
            ' built, because PlaceSpecImages later sets it again for its own folder.
            GetReportsFilePath("Patterns", sReportPath, sImagePath)
            sImageName = sImagePath & udtStyle.StyleNum & "_Pattern.png"
            If File.Exists(sImageName) Then PlaceImageBelow(sImageName)
            sBodyText &= "</table>" & vbCrLf
        End If

        '  Spec Sheet Images
        '********************
        If udtSpecSheet.Image1 <> "" Or udtSpecSheet.Image2 <> "" Or udtSpecSheet.Image3 <> "" Then PlaceSpecImages(udtSpecSheet.Image1, udtSpecSheet.Image2, udtSpecSheet.Image3, "Spec", sBodyText)

        '  Company Info
        '****************
        PrintCompanyInfo(sBodyText)
        '  End the document
        '********************
        sBodyText &= "</body>"
        sBodyText &= "</html>"
        ' The HTML name comes from the caller and the file is overwritten. The writer is released
        ' in the Finally, even if WriteLine fails.
        Dim SW As StreamWriter = New StreamWriter(sHTMLName, False)
        Try
            Dim strText = sBodyText
            SW.WriteLine(strText)
        Finally
            SW.Dispose()
        End Try
    End Sub

    '**********************************************************************************
    '   Writes body text for the Sewing Specification Sheet HTML file
    '**********************************************************************************
    Friend Sub PrintSewingSpecSheetHTML(ByVal sHTMLName As String)
        ' Build the report and write it to the HTML file
        '*************************************************
        Dim sPatternFilePath As String = ""

        '  Load the Global settings
        '*****************************
        LoadCompanyInfo()
        '  Get the file path names
        '*****************************
        GetReportsFilePath("Sewing Spec", sReportPath, sImagePath)
        ' sImagePath is set here for the Sewing Spec folder. Later steps reset it before they
        ' build any image name.
        If udtStyle.PatternSheet = True Then GetReportsFilePath("Patterns", sReportPath, sPatternFilePath)
        ' The same rule applies: an unknown body type leaves the previous report's text in
        ' sBodyType.
        Select Case udtGlobal.BodyType
            Case 0
                sBodyType = "Women"
            Case 1
                sBodyType = "Men"
            Case 2
                sBodyType = "Children"
        End Select
        '  Start the document
        '*********************
        sBodyText = ""
        ' The title reads udtSpecSheet.Name as in the spec sheet, but this report links style.css
        ' instead of spec.css.
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        sBodyText &= "<title>Specification Sheet: " & udtSpecSheet.Name & "</title>"
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        sBodyText &= "<link href=style.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf
        '  Start the body
        '*****************
        sBodyText &= "<body>" & vbCrLf
        '  Print the header
        '*******************
        sBodyText &= "<table>"
        ' The header table holds only the title and the blue Lg border, and it is closed right
        ' after them.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        ' The visible header reads "Sewing Specification Sheet" followed by udtSpecSheet.Name. The
        ' title tag above uses the shorter "Specification Sheet" wording.
        sBodyText &= "<div class=""textHeader"">Sewing Specification Sheet: " & udtSpecSheet.Name & "</div>" & vbCrLf
        sBodyText &= "<div><img src=""images/grdBlueLg.png""class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>"

        '  Style Summary information
        '***************************
        sBodyText &= "<table>"
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        ' The summary heading row has the same extra cell holding a non-breaking space as the spec
        ' sheet's summary.
        sBodyText &= "<div class=""textTabs"" colspan=""3"">Summary</div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Style Number:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtStyle.StyleNum & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        If udtStyle.StyleName <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Style Name:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtStyle.StyleName & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Garment Type:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtStyle.sGarmentType & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Season:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtStyle.Season & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Body Type:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & sBodyType & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Date:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtSpecSheet.DateCreated & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        ' Unlike the spec sheet, this summary has no size rows. It ends after the Date row.
        sBodyText &= "</table>"

        '  Notes
        '********
        If udtSpecSheet.Comments <> "" Then
            ' Notes are handled as in the spec sheet, but with the Lg red border instead of the
            ' XLg one. With no notes, the single border still separates the summary from the
            ' operations list.
            sBodyText &= "<table>"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div><img src=""images/grdRedLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>"
            sBodyText &= "<table>"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Notes:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtSpecSheet.Comments & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div><img src=""images/grdRedLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>"
        Else
            sBodyText &= "<table>"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""4"">" & vbCrLf
            sBodyText &= "<div><img src=""images/grdRedLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>"
        End If

        '  Sequence of Operations
        '****************************
        sBodyText &= "<table>"
        ' The Sequence of Operations heading gets a one-row table of its own, closed before the
        ' operations table opens.
        sBodyText &= "<tr>"
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textTabs"" colspan=""3"">Sequence of Operations</div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>"
        sBodyText &= "<table>"
        '  Table Headings
        '****************
        sBodyText &= "<tr>" & vbCrLf
        ' Three headings, Step, Description and Seam Class, set the columns for the operation rows
        ' below.
        sBodyText &= "<td class=""textHeader100""><div>Step</div></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader500"">Description<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader200"">Seam Class<br /></td>" & vbCrLf
        sBodyText &= "</tr>"
        Dim sDescriptionMX1 As String = ""
        Dim sSeamClassMX1 As String = ""
        ' The number of operation rows comes from the spec sheet name.
        Dim iNumSpecs As Integer = GetSpecDescriptionCount(udtSpecSheet.Name)
        sBodyText &= "<tr>"
        For iRow As Integer = 1 To iNumSpecs
            ' Both outputs are cleared before each call. A row that leaves them untouched then
            ' counts as empty instead of repeating the previous row's text.
            sDescriptionMX1 = ""
            sSeamClassMX1 = ""
            ' LoadSewingSpecGrid receives the row number and the two strings. The description and
            ' seam class are read right after the call, so this call must stay ahead of the cells
            ' that use them.
            LoadSewingSpecGrid(iRow, sDescriptionMX1, sSeamClassMX1)
            ' A row with an empty description gets no cells. Its number is still used, so the Step
            ' column can skip numbers, for example 1, 2, 4.
            If sDescriptionMX1 <> "" Then
                ' The Step cell prints iRow, the loop counter, not a count of the rows already
                ' printed.
                sBodyText &= "<td class=""text100""><div>" & iRow & "</div></td>" & vbCrLf
                sBodyText &= "<td class=""text500Left"">" & sDescriptionMX1 & "<br /></td>" & vbCrLf
                sBodyText &= "<td class=""text200"">" & sSeamClassMX1 & "<br /></td>" & vbCrLf
            End If
            sBodyText &= "</tr>" & vbCrLf
        Next
        ' The operations table is closed after the last row, even when the count was 0 and only
        ' the heading row was written.
        sBodyText &= "</table>"
        '  Patterns
        '************
        If udtStyle.PatternSheet = True Then
            ' The pattern picture section matches the spec sheet's: gold border, Patterns heading,
            ' then the picture if the file exists.
            sBodyText &= "<table>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>"
            sBodyText &= "<div><img src=""images/grdGoldLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>"
            sBodyText &= "<div class=""textTabs"" colspan=""3"">Patterns</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            ' This points sImagePath at the Patterns folder. PlaceSpecImages below sets its own
            ' folder again, so this does not change where spec images are looked up.
            GetReportsFilePath("Patterns", sReportPath, sImagePath)
            sImageName = sImagePath & udtStyle.StyleNum & "_Pattern.png"
            If File.Exists(sImageName) Then PlaceImageBelow(sImageName)
            sBodyText &= "</table>" & vbCrLf
        End If

        '  Spec Sheet Images
        '********************
        If udtSpecSheet.Image1 <> "" Or udtSpecSheet.Image2 <> "" Or udtSpecSheet.Image3 <> "" Then PlaceSpecImages(udtSpecSheet.Image1, udtSpecSheet.Image2, udtSpecSheet.Image3, "Sewing Spec", sBodyText)

        '  Company Info
        '****************
        PrintCompanyInfo(sBodyText)
        '  End the document
        '********************
        sBodyText &= "</body>"
        sBodyText &= "</html>"
        ' The finished page replaces any existing file at sHTMLName, and the writer is released in
        ' the Finally.
        Dim SW As StreamWriter = New StreamWriter(sHTMLName, False)
        Try
            Dim strText = sBodyText
            SW.WriteLine(strText)
        Finally
            SW.Dispose()
        End Try
    End Sub

    '**********************************************************************************
    '   Writes body text for the Patterns Specification Sheet HTML file
    '**********************************************************************************
    Friend Sub PrintPatternSpecSheetHTML(ByVal sHTMLName As String)
        ' Build the report and write it to the HTML file
        '*************************************************
        Dim sPatternFilePath As String = ""

        '  Load the Global settings
        '*****************************
        LoadCompanyInfo()
        '  Get the file path names
        '*****************************
        GetReportsFilePath("Pattern Spec", sReportPath, sImagePath)
        ' sImagePath is set for the Pattern Spec folder. The Patterns section and PlaceSpecImages
        ' below each set it again before use.
        If udtStyle.PatternSheet = True Then GetReportsFilePath("Patterns", sReportPath, sPatternFilePath)
        ' The same rule applies: an unknown body type leaves the previous report's text in
        ' sBodyType.
        Select Case udtGlobal.BodyType
            Case 0
                sBodyType = "Women"
            Case 1
                sBodyType = "Men"
            Case 2
                sBodyType = "Children"
        End Select
        '  Start the document
        '*********************
        sBodyText = ""
        ' The head matches the spec sheet, including the spec.css link. The title reads
        ' udtSpecSheet.Name, while the visible header below reads udtPatternSpecSheet.Name.
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        sBodyText &= "<title>Specification Sheet: " & udtSpecSheet.Name & "</title>"
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        sBodyText &= "<link href=spec.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf
        '  Start the body
        '*****************
        sBodyText &= "<body>" & vbCrLf
        '  Print the header
        '*******************
        sBodyText &= "<table>"
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        ' The header and the lists, trims and notes below all come from udtPatternSpecSheet. This
        ' sub does not load that record, so the caller must fill it first.
        sBodyText &= "<div class=""textHeader"">Pattern Specification Sheet: " & udtPatternSpecSheet.Name & "</div>" & vbCrLf
        sBodyText &= "<div><img src=""images/grdBlueXLg.png""class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>"

        '  Print the Style Summary information
        '***************************************
        sBodyText &= "<table>"
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        sBodyText &= "<div class=""textTabs"" colspan=""3"">Summary</div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Style Number:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The summary rows read udtStyle and the body type text, as in the other spec reports.
        sBodyText &= "<div class=""textData600"">" & udtStyle.StyleNum & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        If udtStyle.StyleName <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Style Name:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtStyle.StyleName & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Garment Type:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtStyle.sGarmentType & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Season:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtStyle.Season & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Body Type:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & sBodyType & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Date:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Date comes from udtSpecSheet.DateCreated, while the header name and the lists below come
        ' from udtPatternSpecSheet.
        sBodyText &= "<div class=""textData600"">" & udtSpecSheet.DateCreated & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        ' The summary table is closed before the optional pattern and trim lists.
        sBodyText &= "</table>" & vbCrLf

        '  Placement for pattern list and trim table
        '*************************************
        If udtPatternSpecSheet.PatternCount > 0 Then
            ' Print the patterns lists
            '***************************
            sBodyText &= "<table>"
            ' The Patterns List appears only when PatternCount is above zero. A red border goes in
            ' its own table, and then the list table follows. A count of 0 leaves out both.
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""4"">" & vbCrLf
            sBodyText &= "<div><img src=""images/grdRedXLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>"
            sBodyText &= "<table>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            ' The heading cell spans eight columns, one for each column of the list below.
            sBodyText &= "<td colspan=""8"">" & vbCrLf
            sBodyText &= "<div class=""textTabs"" colspan=""8"">Patterns List</div>" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            ' There are eight headings: Pc, Pattern Name, Qty, Group, Fabric, Cut, Fuse and
            ' Comments. Each row below writes exactly eight cells to match.
            sBodyText &= "<td class=""textHeader100"">Pc<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader300"">Pattern Name<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader100"">Qty<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader150"">Group<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader200"">Fabric<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader100"">Cut<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader100"">Fuse<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader400"">Comments<br /></td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            ' There is one row per pattern piece. Every pattern array needs PatternCount entries.
            For i As Integer = 0 To udtPatternSpecSheet.PatternCount - 1
                sBodyText &= "<tr>" & vbCrLf
                ' The Pc column counts from 1, while the arrays count from 0.
                sBodyText &= "<td class=""text100"">" & i + 1 & "<br /></td>" & vbCrLf
                sBodyText &= "<td class=""text300"">" & udtPatternSpecSheet.PieceNames(i) & "<br /></td>" & vbCrLf
                ' Qty, Group and Fabric come from PatternQty, MaterialGroup and MaterialName at
                ' the same index i, so those arrays must stay in step with PieceNames.
                sBodyText &= "<td class=""text100"">" & udtPatternSpecSheet.PatternQty(i) & "<br /></td>" & vbCrLf
                sBodyText &= "<td class=""text150"">" & udtPatternSpecSheet.MaterialGroup(i) & "<br /></td>" & vbCrLf
                sBodyText &= "<td class=""text200"">" & udtPatternSpecSheet.MaterialName(i) & "<br /></td>" & vbCrLf
                ' Cut and Fuse are printed as stored through the default conversion to text. If
                ' they are Boolean, VB writes "True" or "False".
                sBodyText &= "<td class=""text100"">" & udtPatternSpecSheet.PatternCut(i) & "<br /></td>" & vbCrLf
                sBodyText &= "<td class=""text100"">" & udtPatternSpecSheet.PatternFuse(i) & "<br /></td>" & vbCrLf
                sBodyText &= "<td class=""text400"">" & udtPatternSpecSheet.PatternComments(i) & "<br /></td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            Next
            sBodyText &= "</table>" & vbCrLf
        End If

        ' The Trims List follows the same pattern as the Patterns List: a red border table and a
        ' list table, both written only when TrimCount is above zero.
        If udtPatternSpecSheet.TrimCount > 0 Then
            ' Print the trims lists
            '***************************
            sBodyText &= "<table>"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""4"">" & vbCrLf
            sBodyText &= "<div><img src=""images/grdRedXLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>"
            sBodyText &= "<table>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""8"">" & vbCrLf
            sBodyText &= "<div class=""textTabs"" colspan=""8"">Trims List</div>" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            ' Four headings, Trim Name, Qty, Size/Width and Comments, match the four cells each
            ' trim row writes.
            sBodyText &= "<td class=""textHeader300"">Trim Name<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader100"">Qty<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader100"">Size/Width<br /></td>" & vbCrLf
            sBodyText &= "<td class=""textHeader400"">Comments<br /></td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            ' There is one row per trim. Every trim array needs TrimCount entries.
            For i As Integer = 0 To udtPatternSpecSheet.TrimCount - 1
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td class=""text300"">" & udtPatternSpecSheet.TrimName(i) & "<br /></td>" & vbCrLf
                ' Quantity and units are joined by a single space, so 3 and "yds" give "3 yds". An
                ' empty unit leaves a trailing space in the cell.
                sBodyText &= "<td class=""text100"">" & udtPatternSpecSheet.TrimQty(i) & " " & udtPatternSpecSheet.TrimUnits(i) & "<br /></td>" & vbCrLf
                ' Size and size units are joined the same way. For example, 2.5 and "cm" give "2.5
                ' cm".
                sBodyText &= "<td class=""text100"">" & udtPatternSpecSheet.TrimSize(i) & " " & udtPatternSpecSheet.TrimSizeUnits(i) & "<br /></td>" & vbCrLf
                sBodyText &= "<td class=""text400"">" & udtPatternSpecSheet.TrimComments(i) & "<br /></td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            Next i
            sBodyText &= "</table>" & vbCrLf
        End If

        '  Notes
        '********
        If udtPatternSpecSheet.Comments <> "" Then
            ' These notes read udtPatternSpecSheet.Comments. With no comments, the else branch
            ' still writes one red border so the lists stay separated from the pattern section.
            sBodyText &= "<table>"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""4"">" & vbCrLf
            sBodyText &= "<div><img src=""images/grdRedXLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>"
            sBodyText &= "<table>"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Notes:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtPatternSpecSheet.Comments & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""4"">" & vbCrLf
            sBodyText &= "<div><img src=""images/grdRedXLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>"
        Else
            sBodyText &= "<table>"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""4"">" & vbCrLf
            sBodyText &= "<div><img src=""images/grdRedXLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>"
        End If

        '  Patterns
        '***********
        If udtStyle.PatternSheet = True Then
            ' The pattern picture section is the same as in the other spec reports and depends on
            ' udtStyle.PatternSheet.
            sBodyText &= "<table>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>"
            sBodyText &= "<div><img src=""images/grdGoldLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>"
            sBodyText &= "<div class=""textTabs"" colspan=""3"">Patterns</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            GetReportsFilePath("Patterns", sReportPath, sImagePath)
            sImageName = sImagePath & udtStyle.StyleNum & "_Pattern.png"
            If File.Exists(sImageName) Then PlaceImageBelow(sImageName)
            sBodyText &= "</table>" & vbCrLf
        End If

        '  Spec Sheet Images
        '********************
        If udtPatternSpecSheet.Image1 <> "" Or udtPatternSpecSheet.Image2 <> "" Or udtPatternSpecSheet.Image3 <> "" Then PlaceSpecImages(udtPatternSpecSheet.Image1, udtPatternSpecSheet.Image2, udtPatternSpecSheet.Image3, "Pattern Spec", sBodyText)

        '  Company Info
        '****************
        PrintCompanyInfo(sBodyText)
        '  End the document
        '********************
        sBodyText &= "</body>"
        sBodyText &= "</html>"
        ' The file is overwritten with the finished page, and the writer is disposed in the
        ' Finally.
        Dim SW As StreamWriter = New StreamWriter(sHTMLName, False)
        Try
            Dim strText = sBodyText
            SW.WriteLine(strText)
        Finally
            SW.Dispose()
        End Try
    End Sub

    '**********************************************************************************
    '   Writes body text for the Cost Sheet HTML file
    '**********************************************************************************
    Friend Sub PrintCostSheetHTML(ByVal sHTMLName As String)

        ' Build the report and write it to the HTML file
        '*************************************************
        Dim sEuroSymbol As String = "&#8364;"

        Dim sPatternFilePath As String = ""
        '  Load the Global settings
        '*****************************
        Call LoadCompanyInfo()

        '  Get the body type
        '*********************
        Select Case udtGlobal.BodyType
            ' Values other than 0 to 2 leave sBodyType as the previous report set it.
            Case 0
                sBodyType = "Women"
            Case 1
                sBodyType = "Men"
            Case 2
                sBodyType = "Children"
        End Select

        '  Start the document
        '*********************
        sBodyText = ""
        ' The title tag reads udtSpecSheet.Name, while the visible header below reads
        ' udtCosting.Name.
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        sBodyText &= "<title>Specification Sheet: " & udtSpecSheet.Name & "</title>"
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        sBodyText &= "<link href= style.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf
        '  Start the body
        '*****************
        sBodyText &= "<body>" & vbCrLf
        '  Print the header
        '*******************
        sBodyText &= "<table>"
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        ' The header names the cost sheet from udtCosting.Name. This sub loads only company info,
        ' so udtCosting must be filled by the caller.
        sBodyText &= "<div class=""textHeader"">Cost Sheet: " & udtCosting.Name & "</div>" & vbCrLf
        sBodyText &= "<div><img src=""images/grdBlueLg.png""class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>"

        '  Style Record
        '*****************
        sBodyText &= "<table>"
        ' The summary heading row has the same extra cell as the spec reports, holding only a
        ' non-breaking space.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        sBodyText &= "<div class=""textTabs"" colspan=""3"">Summary</div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Style Number:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtStyle.StyleNum & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        If udtStyle.StyleName <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Style Name:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtStyle.StyleName & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Garment Type:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtStyle.sGarmentType & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Season:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & udtStyle.Season & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Body Type:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData600"">" & sBodyType & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Date:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Date comes from udtCosting.DateCreated here, not from udtSpecSheet as in the spec
        ' reports.
        sBodyText &= "<div class=""textData600"">" & udtCosting.DateCreated & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>"

        '  Notes
        '*******
        If udtSpecSheet.Comments <> "" Then
            ' The notes test reads udtSpecSheet.Comments, not a field of udtCosting. An empty
            ' value leaves only the single red border.
            sBodyText &= "<table>"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div><img src=""images/grdRedLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>"
            sBodyText &= "<table>"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel300"">Notes:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData600"">" & udtSpecSheet.Comments & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div><img src=""images/grdRedLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>"
        Else
            sBodyText &= "<table>"
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""4"">" & vbCrLf
            sBodyText &= "<div><img src=""images/grdRedLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>"
        End If

        '  Materials List
        '****************
        sBodyText &= "<table>" & vbCrLf
        ' The Materials List table's heading cell spans five columns, matching the five cells of
        ' each material row.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""5"">" & vbCrLf
        sBodyText &= "<div class=""textTabs"" colspan=""4"">Materials List</div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        ' The five headings are Group, Name, Quantity/Units, Price and Sub Total, in the order the
        ' cells of each row are written.
        sBodyText &= "<td class=""textHeader175"">Group<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Name<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Quantity/Units<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Price<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Sub Total<br /></td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        ' There is one row per material. Each material array needs MaterialCount entries. Sub
        ' totals are shown as stored, not computed here.
        For iRow As Integer = 0 To udtCosting.MaterialCount - 1
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & udtCosting.MaterialGroup(iRow) & "<br /></td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & udtCosting.MaterialName(iRow) & "<br /></td>" & vbCrLf
            ' Quantity and units are joined with a space. For example, 2.5 and "m" give "2.5 m",
            ' and an empty unit leaves a trailing space.
            sBodyText &= "<td class=""text150"">" & udtCosting.MaterialQuantity(iRow) & " " & udtCosting.MaterialUnits(iRow) & "<br /></td>" & vbCrLf
            ' Without the euro setting, FormatCurrency uses the current culture's currency format.
            ' With it, the raw number is written followed by the &#8364; entity.
            If Not gbEuroCurrency Then
                ' FormatCurrency takes the symbol, decimal places and digit grouping from the
                ' current culture. For example, 12.5 shows as "$12.50" under US English settings.
                sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.MaterialPrice(iRow)) & "<br /></td>" & vbCrLf
            Else
                ' The euro branch writes the raw number followed by the entity. For example, 12.5
                ' shows as "12.5" with no padding to two decimal places.
                sBodyText &= "<td class=""text150"">" & udtCosting.MaterialPrice(iRow) & sEuroSymbol & "<br /></td>" & vbCrLf
            End If
            If Not gbEuroCurrency Then
                sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.MaterialSubTotal(iRow)) & "<br /></td>" & vbCrLf
            Else
                sBodyText &= "<td class=""text150"">" & udtCosting.MaterialSubTotal(iRow) & sEuroSymbol & "<br /></td>" & vbCrLf
            End If
        Next
        ' The materials table is closed, and the gold border goes in its own small table before
        ' the labor section.
        sBodyText &= "</table>" & vbCrLf
        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""4"">" & vbCrLf
        sBodyText &= "<div><img src=""images/grdGoldLg.png""class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>" & vbCrLf

        '  Labor Costs
        '*************
        sBodyText &= "<table>" & vbCrLf
        ' The Labor Costs table has four columns, and each process row below writes exactly four
        ' cells.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""4"">" & vbCrLf
        sBodyText &= "<div class=""textTabs"" colspan=""4"">Labor Costs</div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        ' The headings are Process, Num Hours, Price/Hour and Sub Total. Each process reads a pair
        ' of fields: the one ending in 0 holds the hours and the one ending in 1 holds the rate.
        sBodyText &= "<td class=""textHeader175"">Process<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Num Hours<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Price/Hour<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Sub Total<br /></td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""text150Left"">Pattern Making:</td>" & vbCrLf
        ' Hours are printed raw, with no currency formatting, in both currency modes.
        sBodyText &= "<td class=""text150"">" & udtCosting.Patterns0 & "</td>" & vbCrLf
        If Not gbEuroCurrency Then
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Patterns1) & "</td>" & vbCrLf
            ' The sub total is hours times rate, computed here. For example, 2.5 hours at 40 gives
            ' 100.
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Patterns0 * udtCosting.Patterns1) & "</td>" & vbCrLf
        Else
            ' In euro mode, the rate and the sub total are raw numbers. For example, 2.5 hours at
            ' 40 print as 40 and 100, each followed by the entity.
            sBodyText &= "<td class=""text150"">" & udtCosting.Patterns1 & sEuroSymbol & "</td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & udtCosting.Patterns0 * udtCosting.Patterns1 & sEuroSymbol & "</td>" & vbCrLf
        End If
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""text150Left"">Fittings:</td>" & vbCrLf
        ' The Fittings row follows the same pattern. Its sub total is Fitting0 times Fitting1, so
        ' 3 hours at 25 gives 75.
        sBodyText &= "<td class=""text150"">" & udtCosting.Fitting0 & "</td>" & vbCrLf
        If Not gbEuroCurrency Then
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Fitting1) & "</td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Fitting0 * udtCosting.Fitting1) & "</td>" & vbCrLf
        Else
            sBodyText &= "<td class=""text150"">" & udtCosting.Fitting1 & sEuroSymbol & "</td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & udtCosting.Fitting0 * udtCosting.Fitting1 & sEuroSymbol & "</td>" & vbCrLf
        End If
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""text150Left"">Sample Making:</td>" & vbCrLf
        ' Sample Making works the same way. For example, 4 hours at 30 gives a sub total of 120.
        sBodyText &= "<td class=""text150"">" & udtCosting.Sample0 & "</td>" & vbCrLf
        If Not gbEuroCurrency Then
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Sample1) & "</td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Sample0 * udtCosting.Sample1) & "</td>" & vbCrLf
        Else
            sBodyText &= "<td class=""text150"">" & udtCosting.Sample1 & sEuroSymbol & "</td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & udtCosting.Sample0 * udtCosting.Sample1 & sEuroSymbol & "</td>" & vbCrLf
        End If
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""text150Left"">Fabric Preparation:</td>" & vbCrLf
        ' Fabric Preparation multiplies Fabric0 by Fabric1 for its sub total.
        sBodyText &= "<td class=""text150"">" & udtCosting.Fabric0 & "</td>" & vbCrLf
        If Not gbEuroCurrency Then
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Fabric1) & "</td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Fabric0 * udtCosting.Fabric1) & "</td>" & vbCrLf
        Else
            sBodyText &= "<td class=""text150"">" & udtCosting.Fabric1 & sEuroSymbol & "</td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & udtCosting.Fabric0 * udtCosting.Fabric1 & sEuroSymbol & "</td>" & vbCrLf
        End If
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""text150Left"">Fabric Layout:</td>" & vbCrLf
        ' Fabric Layout reads Layout0 as hours and Layout1 as the rate.
        sBodyText &= "<td class=""text150"">" & udtCosting.Layout0 & "</td>" & vbCrLf
        If Not gbEuroCurrency Then
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Layout1) & "</td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Layout0 * udtCosting.Layout1) & "</td>" & vbCrLf
        Else
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Layout1) & sEuroSymbol & "</td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Layout0 * udtCosting.Layout1) & sEuroSymbol & "</td>" & vbCrLf
        End If
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""text150Left"">Fabric Cutting:</td>" & vbCrLf
        ' Fabric Cutting multiplies Cutting0 by Cutting1. For example, 1.5 hours at 20 gives 30.
        sBodyText &= "<td class=""text150"">" & udtCosting.Cutting0 & "</td>" & vbCrLf
        If Not gbEuroCurrency Then
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Cutting1) & "</td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Cutting0 * udtCosting.Cutting1) & "</td>" & vbCrLf
        Else
            sBodyText &= "<td class=""text150"">" & udtCosting.Cutting1 & sEuroSymbol & "</td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & udtCosting.Cutting0 * udtCosting.Cutting1 & sEuroSymbol & "</td>" & vbCrLf
        End If
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""text150Left"">Garment Assembly:</td>" & vbCrLf
        ' The Garment Assembly row reads the Sewing0 and Sewing1 fields.
        sBodyText &= "<td class=""text150"">" & udtCosting.Sewing0 & "</td>" & vbCrLf
        If Not gbEuroCurrency Then
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Sewing1) & "</td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Sewing0 * udtCosting.Sewing1) & "</td>" & vbCrLf
        Else
            sBodyText &= "<td class=""text150"">" & udtCosting.Sewing1 & sEuroSymbol & "</td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & udtCosting.Sewing0 * udtCosting.Sewing1 & sEuroSymbol & "</td>" & vbCrLf
        End If
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""text150Left"">Finishing:</td>" & vbCrLf
        ' Finishing is the last labor row. Its sub total is Finishing0 times Finishing1.
        sBodyText &= "<td class=""text150"">" & udtCosting.Finishing0 & "</td>" & vbCrLf
        If Not gbEuroCurrency Then
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Finishing1) & "</td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & FormatCurrency(udtCosting.Finishing0 * udtCosting.Finishing1) & "</td>" & vbCrLf
        Else
            sBodyText &= "<td class=""text150"">" & udtCosting.Finishing1 & sEuroSymbol & "</td>" & vbCrLf
            sBodyText &= "<td class=""text150"">" & udtCosting.Finishing0 * udtCosting.Finishing1 & sEuroSymbol & "</td>" & vbCrLf
        End If
        sBodyText &= "</tr>" & vbCrLf
        ' The labor table is closed, and another gold border in its own table separates it from
        ' the cost summary.
        sBodyText &= "</table>" & vbCrLf
        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""4"">" & vbCrLf
        sBodyText &= "<div><img src=""images/grdGoldLg.png""class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>" & vbCrLf

        '  Cost Summary
        '********************
        sBodyText &= "<table>" & vbCrLf
        ' The Cost Summary mixes stored totals with amounts worked out from percentages, and each
        ' percentage is printed beside its amount.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""4"">" & vbCrLf
        sBodyText &= "<div class=""textTabs"" colspan=""4"">Cost Summary</div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Materials Total is one of the stored totals. It is also added to DLabor to form the base
        ' for Indirect Costs below.
        sBodyText &= "<div class=""textLabel300"">Materials Total:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        If Not gbEuroCurrency Then
            ' The materials total is shown as stored. The list above is not summed here.
            sBodyText &= "<div class=""textCost"">" & FormatCurrency(udtCosting.MaterialsCost) & "</div>" & vbCrLf
        Else
            ' In euro mode, the stored total is written raw, followed by the entity.
            sBodyText &= "<div class=""textCost"">" & udtCosting.MaterialsCost & sEuroSymbol & "</div>" & vbCrLf
        End If
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Direct Labor:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        If Not gbEuroCurrency Then
            ' DLabor is shown as stored. It is also the base for the Indirect Labor row and part
            ' of the base for Indirect Costs.
            sBodyText &= "<div class=""textCost"">" & FormatCurrency(udtCosting.DLabor) & "</div>" & vbCrLf
        Else
            sBodyText &= "<div class=""textCost"">" & udtCosting.DLabor & sEuroSymbol & "</div>" & vbCrLf
        End If
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Indirect Labor:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        If Not gbEuroCurrency Then
            ' Indirect labor is DLabor times ILabor percent, rounded to 2 places. For example, 120
            ' at 15% gives 18. Math.Round sends an exact midpoint to the even digit, so 0.125
            ' becomes 0.12.
            sBodyText &= "<div class=""textCost"">" & FormatCurrency(Math.Round(udtCosting.DLabor * (udtCosting.ILabor / 100), 2)) & "</div>" & vbCrLf
        Else
            ' The euro branch applies the same 2-place rounding, but writes the number without
            ' currency formatting.
            sBodyText &= "<div class=""textCost"">" & Math.Round(udtCosting.DLabor * (udtCosting.ILabor / 100), 2) & sEuroSymbol & "</div>" & vbCrLf
        End If
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The percentage is shown as stored, next to the amount derived from it.
        sBodyText &= "<div>" & udtCosting.ILabor & "%</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Indirect Costs:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        If Not gbEuroCurrency Then
            ' Indirect costs are materials plus direct labor, times ICosts percent. For example,
            ' (80 + 120) at 10% gives 20.
            sBodyText &= "<div class=""textCost"">" & FormatCurrency(Math.Round((udtCosting.MaterialsCost + udtCosting.DLabor) * (udtCosting.ICosts / 100), 2)) & "</div>" & vbCrLf
        Else
            ' The euro branch rounds the same way. For example, (80 + 120) at 10% prints as 20
            ' followed by the entity.
            sBodyText &= "<div class=""textCost"">" & Math.Round((udtCosting.MaterialsCost + udtCosting.DLabor) * (udtCosting.ICosts / 100), 2) & sEuroSymbol & "</div>" & vbCrLf
        End If
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' ICosts is shown as stored, followed by a percent sign, next to the amount worked out
        ' from it.
        sBodyText &= "<div>" & udtCosting.ICosts & "%</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' TotalMfgCost is also the base for the Gross Margin row below.
        sBodyText &= "<div class=""textLabel300"">Total Mfg Cost::</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        If Not gbEuroCurrency Then
            ' TotalMfgCost is shown as stored. The amounts above are not summed here.
            sBodyText &= "<div class=""textCost"">" & FormatCurrency(udtCosting.TotalMfgCost) & "</div>" & vbCrLf
        Else
            sBodyText &= "<div class=""textCost"">" & udtCosting.TotalMfgCost & sEuroSymbol & "</div>" & vbCrLf
        End If
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel300"">Gross Margin:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        If Not gbEuroCurrency Then
            ' Gross margin is TotalMfgCost times Margin percent, rounded to 2 places. For example,
            ' 238 at 25% gives 59.5.
            sBodyText &= "<div class=""textCost"">" & FormatCurrency(Math.Round(udtCosting.TotalMfgCost * (udtCosting.Margin / 100), 2)) & "</div>" & vbCrLf
        Else
            ' In euro mode, gross margin is rounded to 2 places and written raw. For example, 238
            ' at 25% prints 59.5 followed by the entity.
            sBodyText &= "<div class=""textCost"">" & Math.Round(udtCosting.TotalMfgCost * (udtCosting.Margin / 100), 2) & sEuroSymbol & "</div>" & vbCrLf
        End If
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Margin is shown as stored, followed by a percent sign.
        sBodyText &= "<div>" & udtCosting.Margin & "%</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The Wholesale Price label uses the textLabel class with txt-dkred, and its value uses
        ' textCost with txt-dkred, so both cells share the dark red text class.
        sBodyText &= "<div class=""textLabel txt-dkred"">Wholesale Price:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        If Not gbEuroCurrency Then
            ' WholesalePrice is shown as stored, not derived from the margin row above.
            sBodyText &= "<div class=""textCost txt-dkred"">" & FormatCurrency(udtCosting.WholesalePrice) & "</div>" & vbCrLf
        Else
            sBodyText &= "<div class=""textCost txt-dkred"">" & udtCosting.WholesalePrice & sEuroSymbol & "</div>" & vbCrLf
        End If
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</tr>"
        ' This closes the cost summary table before the company info.
        sBodyText &= "</table>"
        '  Print Company Info
        '********************
        PrintCompanyInfo(sBodyText)
        '  End the document
        '********************
        sBodyText &= "</body>"
        sBodyText &= "</html>"
        ' The finished cost sheet replaces any existing file at sHTMLName.
        Dim SW As StreamWriter = New StreamWriter(sHTMLName, False)
        Try
            Dim strText = sBodyText
            SW.WriteLine(strText)
        Finally
            SW.Dispose()
        End Try
    End Sub

    '**********************************************************************************
    '   Writes body text for the Styles Overview HTML file
    '***********************************************************************************
    Friend Sub PrintViewerHTML(ByVal sHTMLName As String)

        ' The connection string is gsStylesData. The adapter below opens and closes the
        ' connection.
        Dim vendorSqlConnection As New SqlCeConnection(gsStylesData)
        ' Set inside the Try just before the adapter is built, so a failure anywhere in the query
        ' step is handled by the same Catch.
        Dim sqlStatement As String = ""
        ' Filled by the adapter and disposed in the Finally, whether or not the query and the loop
        ' succeeded.
        Dim vendorDataTable As New DataTable
        Dim vendorDataRow As DataRow
        ' Counts the rows already written, starting at 0 to match the DataTable's zero-based row
        ' indexes.
        Dim iRow As Integer = 0
        ' Holds the Yes or No text for the Tags, Rules and Graded columns. Each is set on every
        ' pass before it is written.
        Dim sComplete As String = ""

        '  Load the Global settings
        '*****************************
        Call LoadCompanyInfo()

        '  Start the document
        '*********************
        sBodyText = ""
        ' The overview has a fixed title and no record name, because it lists every style.
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        sBodyText &= "<title>Style Viewer</title>"
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        ' The overview uses viewer.css from the HTML file's folder.
        sBodyText &= "<link href=viewer.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        ' The overview links viewer.css, so its classes can differ from the single-record reports.
        sBodyText &= "</head>" & vbCrLf
        sBodyText &= "<body>" & vbCrLf
        ' Print the header
        '******************
        sBorderImage = "images/grdBlueXLg.png"
        ' The header uses the blue XLg border through sBorderImage, and the title reads Styles
        ' Overview.
        sBodyText &= "<table>"
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        sBodyText &= "<div class=""textHeader"">Styles Overview</div>" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        '  Header row
        '************
        sBodyText &= "<table>" & vbCrLf
        ' There are fifteen headings. A data row lines up with them only if it writes fifteen
        ' cells in the same order.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Style Number<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Body Type<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Garment Type<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Season<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Schedule<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Patterns<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Tags<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Rules<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Graded<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Layout<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Specs<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Sewing<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Pattern Specs<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Costing<br /></td>" & vbCrLf
        sBodyText &= "<td class=""textHeader175"">Active<br /></td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        Try
            ' Rows come out sorted by StyleNum, which gives the order of the overview table.
            sqlStatement = "SELECT * FROM Styles ORDER BY StyleNum"
            ' Nothing is added to the query, so every row of the Styles table appears, in StyleNum
            ' order.
            Dim vendorDataAdapter As New SqlCeDataAdapter(sqlStatement, vendorSqlConnection)
            ' Fill opens the connection when it is closed and closes it again afterwards, so no
            ' Open call is needed here.
            vendorDataAdapter.Fill(vendorDataTable)
            For Each vendorDataRow In vendorDataTable.Rows
                ' iRow moves in step with the For Each, so this picks the same row For Each
                ' already supplied. It relies on the increment near the end of the loop body.
                vendorDataRow = vendorDataTable.Rows(iRow)
                ' Each style row begins here, and its cells are written in the same order as the
                ' headings.
                sBodyText &= "<tr>" & vbCrLf
                ' StyleNum, GarmentType, Season, TagsDone, RulesDone and NumPieces are read with
                ' no DBNull check. A null in any of them throws, the Catch reports it, and the
                ' overview keeps only the rows built before that one.
                sBodyText &= "<td class=""text500"">" & CStr(vendorDataRow.Item("StyleNum")) & "</td>" & vbCrLf
                ' This writes the row's body type into the global udtGlobal.BodyType so that
                ' GetBodyType can read it. A null keeps the previous row's value. After this
                ' report, udtGlobal.BodyType holds the last row's value.
                If Not DBNull.Value.Equals(vendorDataRow("BodyType")) Then udtGlobal.BodyType = CInt(vendorDataRow("BodyType"))
                ' sBodyType is overwritten for every row, so after this report the module field
                ' holds the last row's body type text.
                sBodyType = GetBodyType()
                sBodyText &= "<td class=""text100"">" & sBodyType & "</td>" & vbCrLf
                ' GarmentType and Season are converted with CStr and have no DBNull guard.
                sBodyText &= "<td class=""text100"">" & CStr(vendorDataRow.Item("GarmentType")) & "</td>" & vbCrLf
                sBodyText &= "<td class=""text100"">" & CStr(vendorDataRow.Item("Season")) & "</td>" & vbCrLf
                ' When a column is DBNull, no cell is written. The later values in that row then
                ' sit one column to the left of their headings.
                If Not DBNull.Value.Equals(vendorDataRow("Schedule")) Then sBodyText &= "<td class=""text100"">" & GetYesNo(CBool(vendorDataRow.Item("Schedule"))) & "</td>" & vbCrLf
                If Not DBNull.Value.Equals(vendorDataRow("PatternSheet")) Then sBodyText &= "<td class=""text100"">" & GetYesNo(CBool(vendorDataRow.Item("PatternSheet"))) & "</td>" & vbCrLf
                ' The cell shows Yes only when TagsDone equals NumPieces. For example, 0 of 0
                ' shows Yes, and 5 of 6 shows No.
                If CInt(vendorDataRow.Item("TagsDone")) = CInt(vendorDataRow.Item("NumPieces")) Then
                    ' Tags shows Yes or No from the comparison of the counts, not from a stored
                    ' flag.
                    sComplete = "Yes"
                Else
                    sComplete = "No"
                End If
                sBodyText &= "<td class=""text100"">" & sComplete & "</td>" & vbCrLf
                ' The Rules column uses the same rule as Tags: Yes only when RulesDone equals
                ' NumPieces. For example, 6 of 6 gives Yes and 0 of 4 gives No.
                If CInt(vendorDataRow.Item("RulesDone")) = CInt(vendorDataRow.Item("NumPieces")) Then
                    sComplete = "Yes"
                Else
                    sComplete = "No"
                End If
                sBodyText &= "<td class=""text100""><div>" & sComplete & "</td>" & vbCrLf
                ' AndAlso and OrElse stop before CBool whenever the column is DBNull. Plain And or
                ' Or would evaluate CBool(DBNull) and throw.
                If (Not DBNull.Value.Equals(vendorDataRow("CALRAFENGradingDone")) AndAlso CBool(vendorDataRow("CALRAFENGradingDone"))) OrElse (Not DBNull.Value.Equals(vendorDataRow("MGRGradingDone")) AndAlso CBool(vendorDataRow("MGRGradingDone"))) Then
                    ' Graded is Yes when either grading flag is True. Two nulls, two False values,
                    ' or a null with a False all give No.
                    sComplete = "Yes"
                Else
                    sComplete = "No"
                End If
                sBodyText &= "<td class=""text100"">" & sComplete & "</td>" & vbCrLf
                If Not DBNull.Value.Equals(vendorDataRow("LayoutSaved")) Then sBodyText &= "<td class=""text100"">" & GetYesNo(CBool(vendorDataRow.Item("LayoutSaved"))) & "</td>" & vbCrLf
                ' Each remaining flag follows the same pattern: no cell when the column is DBNull,
                ' and otherwise the text GetYesNo gives for the converted Boolean.
                If Not DBNull.Value.Equals(vendorDataRow("SpecSheet")) Then sBodyText &= "<td class=""text100"">" & GetYesNo(CBool(vendorDataRow.Item("SpecSheet"))) & "</td>" & vbCrLf
                If Not DBNull.Value.Equals(vendorDataRow("SewingSpecSheet")) Then sBodyText &= "<td class=""text100"">" & GetYesNo(CBool(vendorDataRow.Item("SewingSpecSheet"))) & "</td>" & vbCrLf
                If Not DBNull.Value.Equals(vendorDataRow("PatternSpecSheet")) Then sBodyText &= "<td class=""text100"">" & GetYesNo(CBool(vendorDataRow.Item("PatternSpecSheet"))) & "</td>" & vbCrLf
                If Not DBNull.Value.Equals(vendorDataRow("CostSheet")) Then sBodyText &= "<td class=""text100"">" & GetYesNo(CBool(vendorDataRow.Item("CostSheet"))) & "</td>" & vbCrLf
                If Not DBNull.Value.Equals(vendorDataRow("StyleActive")) Then sBodyText &= "<td class=""text100"">" & GetYesNo(CBool(vendorDataRow.Item("StyleActive"))) & "</td>" & vbCrLf
                ' This increment must stay once per pass and must run before Next. Otherwise the
                ' row index and the For Each row drift apart.
                iRow += 1
                ' The row is closed after iRow moves on, so the next pass reads the next index.
                sBodyText &= "</tr>" & vbCrLf
            Next
        Catch ex As Exception
            ' After an error, the Finally and the lines below still run. The table is closed and
            ' the partial overview is written to the file.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' GeneralError receives the name "PrintViewerHTML" through reflection, together with
            ' the exception.
            GeneralError(sProcName, ex)
        Finally
            vendorDataTable.Dispose()
        End Try
        ' This closes the style table whether or not the query loop finished.
        sBodyText &= "</table>" & vbCrLf
        '  Print Company Info
        '********************
        PrintCompanyInfo(sBodyText)
        ' The page is closed after the company info, as in every other report.
        sBodyText &= "</body>"
        sBodyText &= "</html>"
        ' The overview file is written even after a query error, holding whatever rows were built
        ' before the error.
        Dim SW As StreamWriter = New StreamWriter(sHTMLName, False)
        Try
            Dim strText As String = sBodyText
            SW.WriteLine(strText)
        Finally
            SW.Dispose()
        End Try
    End Sub

    '********************************************************************************
    '  Places the material swatch and stripe/plaid images
    '********************************************************************************
    Private Sub PlaceMaterialsSwatch(ByRef sBodyText As String)
        ' iImageWidth and iImageHeight hold divisors, where 1 means full size. They are Doubles,
        ' so a fractional factor such as 1.25 is kept.
        Dim iImageWidth As Double = 1
        Dim iImageHeight As Double = 1

        ' There are three cases: both names set, only the swatch set, or only the stripe/plaid
        ' set. With neither name set, nothing is written.
        If udtMaterial.ImageName <> "" And udtMaterial.StripePlaidName <> "" Then
            'Define the border
            '*******************
            sBodyText &= "<table>" & vbCrLf
            ' When both names are set, a border row comes first, then one heading row with a
            ' two-column cell for Material Swatch and another for Stripe/Plaid.
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "<div><img src=""images/grdGoldLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            ' Each heading cell spans two columns, so the two headings sit side by side over the
            ' two pictures below.
            sBodyText &= "<td colspan=""2"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "<div class=""textSketches"" colspan=""2"">Material Swatch</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td colspan=""2"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "<div class=""textSketches"" colspan=""2"">Stripe/Plaid</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            '  Get the file paths
            '*********************
            GetReportsFilePath("Material", sReportPath, sImagePath)
            ' The swatch file name is used as stored, with its own extension. Only the
            ' stripe/plaid name gets ".png" added.
            sImageName = sImagePath & udtMaterial.ImageName
            ' The picture row opens here, and each picture found adds one two-column cell to it.
            sBodyText &= "<tr>" & vbCrLf
            ' A missing swatch file leaves its cell out while the headings stay. The stripe
            ' picture then sits under the first heading.
            If File.Exists(sImageName) Then
                ' The Bitmap is used only for its Width and Height.
                Dim MaterialBitMap As New Bitmap(sImageName)
                ' Both divisors are reset to 1 before measuring, so a factor from an earlier
                ' picture cannot carry over.
                iImageWidth = 1
                iImageHeight = 1
                ' Each side gets its own factor, so width and height are capped at 400 separately.
                ' For example, 1000x600 gives factors of 2.5 and 1.5 and is drawn at 400x400. An
                ' 800x200 picture is drawn at 400x200.
                If MaterialBitMap.Height > 400 Then iImageHeight = ((MaterialBitMap.Height - 400) / 400) + 1
                If MaterialBitMap.Width > 400 Then iImageWidth = ((MaterialBitMap.Width - 400) / 400) + 1
                ' The swatch cell is centered and spans two columns, matching its heading above.
                sBodyText &= "<td class=""textSketches"" colspan=""2"" align=""center"">" & vbCrLf
                ' The width and height are written as Double results, so they can carry fractions.
                ' For example, 500 / 1.25 gives 400, while 700 / 1.75 also gives 400.
                sBodyText &= "<div><img src=""" & sImageName & """alt=""styles.example"" width=""" & MaterialBitMap.Width / iImageWidth & """ height=""" & MaterialBitMap.Height / iImageHeight & """ /></div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
            End If
            '  Now get the stripe/plaid image
            '*********************************
            GetReportsFilePath("Stripe", sReportPath, sImagePath)
            ' The stripe/plaid file is looked up as the name with ".png" appended, in the folder
            ' for "Stripe".
            sImageName = sImagePath & udtMaterial.StripePlaidName & ".png"
            ' The stripe picture is tested separately from the swatch, so either can be missing
            ' without affecting the other.
            If File.Exists(sImageName) Then
                ' As with the swatch, the Bitmap serves only to read the picture's size.
                Dim StripeBitMap As New Bitmap(sImageName)
                iImageWidth = 1
                iImageHeight = 1
                ' The stripe picture is scaled with the same rule as the swatch: each side is
                ' capped at 400 by its own factor.
                If StripeBitMap.Height > 400 Then iImageHeight = ((StripeBitMap.Height - 400) / 400) + 1
                If StripeBitMap.Width > 400 Then iImageWidth = ((StripeBitMap.Width - 400) / 400) + 1
                sBodyText &= "<td class=""textSketches"" colspan=""2"" align=""center"">" & vbCrLf
                sBodyText &= "<div><img src=""" & sImageName & """alt=""styles.example"" width=""" & StripeBitMap.Width / iImageWidth & """ height=""" & StripeBitMap.Height / iImageHeight & """ /></div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
            End If
            ' The row and the table are closed after both pictures, whether or not either file was
            ' found.
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>" & vbCrLf
        ElseIf udtMaterial.ImageName <> "" Then
            ' Get the file paths
            '**********************
            GetReportsFilePath("Material", sReportPath, sImagePath)
            ' In the swatch-only case, the swatch name is used as stored, extension included, and
            ' joined to the Material folder.
            sImageName = sImagePath & udtMaterial.ImageName
            ' In the swatch-only case, the whole section is skipped when the file is missing,
            ' headings included.
            If File.Exists(sImageName) Then
                ' The border, the heading and the picture are all written inside this File.Exists
                ' test, so a missing file leaves no trace in the page.
                sBodyText &= "<table>" & vbCrLf
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td colspan=""3"">" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div><img src=""images/grdGoldLg.png""class=""center""alt="""""" /></div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td colspan=""2"">" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div class=""textSketches"" colspan=""2"">Material Swatch</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                ' The swatch is measured and scaled with the same factor rule as in the
                ' two-picture case.
                Dim MaterialBitMap As New Bitmap(sImageName)
                iImageWidth = 1
                iImageHeight = 1
                ' The swatch is scaled with the same rule: each side is capped at 400 on its own.
                If MaterialBitMap.Height > 400 Then iImageHeight = ((MaterialBitMap.Height - 400) / 400) + 1
                If MaterialBitMap.Width > 400 Then iImageWidth = ((MaterialBitMap.Width - 400) / 400) + 1
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td class=""textSketches"" colspan=""2"" align=""center"">" & vbCrLf
                sBodyText &= "<div><img src=""" & sImageName & """alt=""styles.example"" width=""" & MaterialBitMap.Width / iImageWidth & """ height=""" & MaterialBitMap.Height / iImageHeight & """ /></div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
                sBodyText &= "</table>" & vbCrLf
            End If
        ElseIf udtMaterial.StripePlaidName <> "" Then
            ' Get the file paths
            '**********************
            GetReportsFilePath("Stripe", sReportPath, sImagePath)
            ' In the stripe-only case, ".png" is appended to the stripe name, which is then joined
            ' to the Stripe folder.
            sImageName = sImagePath & udtMaterial.StripePlaidName & ".png"
            ' In the stripe-only case, the whole section is skipped when the file is missing.
            If File.Exists(sImageName) Then
                '  Place the Stripe/Plaid
                '*************************
                sBodyText &= "<table>" & vbCrLf
                ' As in the swatch-only case, every part of the stripe section is written only
                ' when the file exists.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td colspan=""3"">" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div><img src=""images/grdGoldLg.png""class=""center""alt="""""" /></div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
                sBodyText &= "<td colspan=""2"">" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div class=""textSketches"" colspan=""2"">Stripe/Plaid</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
                ' For example, a 600x300 stripe gets a width factor of (600 - 400) / 400 + 1 = 1.5
                ' and is drawn at 400x300.
                Dim StripeBitMap As New Bitmap(sImageName)
                iImageWidth = 1
                iImageHeight = 1
                ' The stripe picture is scaled with the same rule: each side is capped at 400 on
                ' its own.
                If StripeBitMap.Height > 400 Then iImageHeight = ((StripeBitMap.Height - 400) / 400) + 1
                If StripeBitMap.Width > 400 Then iImageWidth = ((StripeBitMap.Width - 400) / 400) + 1
                ' The stripe cell is centered and spans two columns, matching the Stripe/Plaid
                ' heading above.
                sBodyText &= "<td class=""textSketches"" colspan=""2"" align=""center"">" & vbCrLf
                sBodyText &= "<div><img src=""" & sImageName & """alt=""styles.example"" width=""" & StripeBitMap.Width / iImageWidth & """ height=""" & StripeBitMap.Height / iImageHeight & """ /></div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
            End If
        End If
    End Sub

    '********************************************************************************
    '  Prints the style sketch(s)
    '********************************************************************************
    Private Sub PlaceStyleSketches(ByRef sBodyText As String)
        ' The sBodyText parameter is ByRef, and callers pass the module field itself, so every
        ' append here lands directly in the report being built. The two Doubles hold divisors, as
        ' in PlaceMaterialsSwatch.
        Dim iImageWidth As Double = 1
        Dim iImageHeight As Double = 1

        ' This repeats the caller's test, so calling the sub with neither name set writes nothing.
        If udtStyle.Sketch <> "" Or udtStyle.TechDrawing <> "" Then
            'Define the border
            '*******************
            sBodyText &= "<table>" & vbCrLf
            ' A border row opens the sketch table before any heading.
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "<div><img src=""images/grdGoldLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            ' The Style Sketch heading comes first, and the Technical Drawing heading follows in
            ' the same row, so the headings keep that order.
            If udtStyle.Sketch <> "" Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td colspan=""2"">" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div class=""textSketches"" colspan=""2"">Style Sketch</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
            End If
            ' The Technical Drawing heading follows the sketch heading in the same row.
            If udtStyle.TechDrawing <> "" Then
                sBodyText &= "<td colspan=""2"">" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div class=""textSketches"" colspan=""2"">Technical Drawing</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If

            ' Place the sketch
            '********************
            If udtStyle.Sketch <> "" Then
                ' sImagePath is set for the "Style" folder just before the sketch name is joined
                ' to it.
                GetReportsFilePath("Style", sReportPath, sImagePath)
                ' The sketch name is used as stored, extension included, with no suffix added.
                sImageName = sImagePath & udtStyle.Sketch
                ' The picture row opens here. The sketch cell, if its file exists, is the first
                ' cell in it.
                sBodyText &= "<tr>" & vbCrLf
                If File.Exists(sImageName) Then
                    ' The Bitmap is opened only to read the sketch's size for the width and height
                    ' attributes.
                    Dim SketchBitMap As New Bitmap(sImageName)
                    iImageWidth = 1
                    iImageHeight = 1
                    ' The sketch is scaled with the same rule: each side is capped at 400 by its
                    ' own factor. A 1200x800 sketch is drawn at 400x400.
                    If SketchBitMap.Height > 400 Then iImageHeight = ((SketchBitMap.Height - 400) / 400) + 1
                    If SketchBitMap.Width > 400 Then iImageWidth = ((SketchBitMap.Width - 400) / 400) + 1
                    ' The sketch cell spans two columns and is centered under its heading.
                    sBodyText &= "<td class=""textSketches"" colspan=""2"" align=""center"">" & vbCrLf
                    sBodyText &= "<div><img src=""" & sImageName & """alt=""styles.example"" width=""" & SketchBitMap.Width / iImageWidth & """ height=""" & SketchBitMap.Height / iImageHeight & """ /></div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                End If
            End If

            '  Get the Technical Drawing
            '****************************
            If udtStyle.TechDrawing <> "" Then
                ' The path is reset to the "Tech Drawing" folder because the sketch step above
                ' left sImagePath pointing at the "Style" folder.
                GetReportsFilePath("Tech Drawing", sReportPath, sImagePath)
                ' The technical drawing name is also used as stored and joined to the Tech Drawing
                ' folder.
                sImageName = sImagePath & udtStyle.TechDrawing
                If File.Exists(sImageName) Then
                    Dim TechBitMap As New Bitmap(sImageName)
                    iImageWidth = 1
                    iImageHeight = 1
                    ' The technical drawing is scaled with the same rule as the sketch above.
                    If TechBitMap.Height > 400 Then iImageHeight = ((TechBitMap.Height - 400) / 400) + 1
                    If TechBitMap.Width > 400 Then iImageWidth = ((TechBitMap.Width - 400) / 400) + 1
                    ' The drawing cell follows the sketch cell in the same row and also spans two
                    ' columns.
                    sBodyText &= "<td class=""textSketches"" colspan=""2"" align=""center"">" & vbCrLf
                    sBodyText &= "<div><img src=""" & sImageName & """alt=""styles.example"" width=""" & TechBitMap.Width / iImageWidth & """ height=""" & TechBitMap.Height / iImageHeight & """ /></div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                End If
                sBodyText &= "</tr>" & vbCrLf
                sBodyText &= "</table>" & vbCrLf
            End If
        End If
    End Sub

    '**********************************************************************************
    '  Gets the image files names for the spec sheets and writes the image
    '**********************************************************************************
    Private Sub PlaceSpecImages(ByVal sImage1 As String, ByVal sImage2 As String, ByVal sImage3 As String, ByVal sReportType As String, ByRef sBodyText As String)
        Dim iImageWidth As Double = 1
        Dim iImageHeight As Double = 1

        ' Landscape pages get the wider border picture.
        If gbLandscapeMode Then
            ' Portrait mode gets the Lg border, and landscape mode gets the XLg border.
            sBorderImage = "images/grdGoldXLg.png"
        Else
            sBorderImage = "images/grdGoldLg.png"
        End If
        ' Report types other than these three match no case. sImagePath then keeps whatever the
        ' last GetReportsFilePath call left in it.
        Select Case sReportType
            ' Each of the three report types maps to the folder of the same name, so all three
            ' pictures are looked up in that one folder.
            Case "Spec"
                GetReportsFilePath("Spec", sReportPath, sImagePath)
            Case "Pattern Spec"
                GetReportsFilePath("Pattern Spec", sReportPath, sImagePath)
            Case "Sewing Spec"
                GetReportsFilePath("Sewing Spec", sReportPath, sImagePath)
        End Select
        '  Check to see if any image files are specified
        '************************************************
        If sImage1 <> "" Or sImage2 <> "" Or sImage3 <> "" Then
            ' Place the three views on the page
            '************************************
            sBodyText &= "<table>" & vbCrLf
            ' The border goes in its own table before the table of headings and pictures.
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td colspan=""6"">" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            ' This is the only place where the border picked above is read. The path is relative
            ' to the saved HTML file.
            sBodyText &= "<div><img src=""" & sBorderImage & """align=""center""alt="""""" /></div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>" & vbCrLf
            ' A second table holds the heading row and the picture row.
            sBodyText &= "<table>" & vbCrLf
            ' A heading is written only when its file exists. This is the same test used for the
            ' pictures below, so headings and pictures line up by column.
            If sImage1 <> "" And File.Exists(sImagePath & sImage1) Then
                ' For an empty name, And still evaluates File.Exists, which then tests sImagePath
                ' alone. File.Exists is False for a folder, so the result stays False.
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td colspan=""2"">" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div class=""textSketches"" colspan=""2"">Front View</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
            End If
            ' The Back View heading joins the same row as Front View, if that heading was written.
            If sImage2 <> "" And File.Exists(sImagePath & sImage2) Then
                sBodyText &= "<td colspan=""2"">" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div class=""textSketches"" colspan=""2"">Back View</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
            End If
            ' The Details heading is the last of the three, and its branch also closes the heading
            ' row.
            If sImage3 <> "" And File.Exists(sImagePath & sImage3) Then
                sBodyText &= "<td colspan=""2"">" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div class=""textSketches"" colspan=""2"">Details</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If
            ' The picture row is opened here, and each view found adds its cell through
            ' GetSpecSheetImage.
            sBodyText &= "<tr>" & vbCrLf
            ' All three names are passed, and iImage picks which one is drawn: 1 is the front, 2
            ' the back and 3 the details.
            If sImage1 <> "" And File.Exists(sImagePath & sImage1) Then GetSpecSheetImage(sImage1, sImage2, sImage3, 1, sBodyText)
            ' Each call appends one picture cell. Views run in order front, back, details,
            ' matching the heading order.
            If sImage2 <> "" And File.Exists(sImagePath & sImage2) Then GetSpecSheetImage(sImage1, sImage2, sImage3, 2, sBodyText)
            If sImage3 <> "" And File.Exists(sImagePath & sImage3) Then GetSpecSheetImage(sImage1, sImage2, sImage3, 3, sBodyText)
            ' The picture row and the table are closed after all three views have been tried.
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>" & vbCrLf
        End If
    End Sub

    '**********************************************************************************
    '  Gets the image for the selected view
    '**********************************************************************************
    Private Sub GetSpecSheetImage(ByVal sImage1 As String, ByVal sImage2 As String, ByVal sImage3 As String, ByVal iImage As Integer, ByRef sBodyText As String)
        ' A single divisor is used for both width and height, so each picture keeps its shape.
        Dim iImageWidth As Double = 1

        ' Only one of the three blocks runs per call, because iImage holds a single value. Any
        ' value other than 1, 2 or 3 writes nothing.
        If iImage = 1 Then
            ' sImagePath is used as PlaceSpecImages left it, so the picture is looked up in that
            ' report's folder.
            sImageName = sImagePath & sImage1
            If File.Exists(sImageName) Then
                ' The Bitmap is opened only to read Width and Height for the img tag.
                Dim PattBitMap As New Bitmap(sImageName)
                iImageWidth = 1
                ' Any picture taller than 200 gets a factor of H/250, because ((H - 250) / 250) +
                ' 1 reduces to H / 250. Width and height are divided by the same factor, so the
                ' shape is kept. For example, 400x500 gives a factor of 2 and is drawn at 200x250.
                ' A picture 220 tall gets a factor of 0.88 and is enlarged to 250 tall. Pictures
                ' of 200 or less keep their size.
                If PattBitMap.Height > 200 Then iImageWidth = ((PattBitMap.Height - 250) / 250) + 1
                sBodyText &= "<tr>"
                sBodyText &= "<td class=""divIntro"" align=""center"">"
                sBodyText &= "<br />"
                ' The width and height are Double results, so they can carry fractions. For
                ' example, a 333x300 picture gets a factor of 1.2 and is written as width 277.5
                ' and height 250.
                sBodyText &= "<div class=""divIntro""><img src=""" & sImageName & """alt=""styles.example"" width=""" & PattBitMap.Width / iImageWidth & """ height=""" & PattBitMap.Height / iImageWidth & """ /></div>"
                sBodyText &= "<div>&nbsp;</div>"
                sBodyText &= "</td>"
            End If
        End If
        ' The back view block is the same as the front view block, except that it uses sImage2.
        If iImage = 2 Then
            ' The back view name is joined to the same folder as the front view.
            sImageName = sImagePath & sImage2
            If File.Exists(sImageName) Then
                Dim PattBitMap As New Bitmap(sImageName)
                iImageWidth = 1
                ' For example, a 300x750 picture gets a factor of 3 and is drawn at 100x250.
                If PattBitMap.Height > 200 Then iImageWidth = ((PattBitMap.Height - 250) / 250) + 1
                sBodyText &= "<tr>"
                sBodyText &= "<td class=""divIntro"" align=""center"">"
                sBodyText &= "<br />"
                sBodyText &= "<div class=""divIntro""><img src=""" & sImageName & """alt=""styles.example"" width=""" & PattBitMap.Width / iImageWidth & """ height=""" & PattBitMap.Height / iImageWidth & """ /></div>"
                sBodyText &= "<div>&nbsp;</div>"
                sBodyText &= "</td>"
            End If
        End If
        ' The details block is the third copy of the same steps and uses sImage3.
        If iImage = 3 Then
            ' The details name is joined to the same folder as the other two views.
            sImageName = sImagePath & sImage3
            If File.Exists(sImageName) Then
                Dim PattBitMap As New Bitmap(sImageName)
                iImageWidth = 1
                ' The same factor rule applies, so any picture taller than 200 is drawn 250 tall.
                If PattBitMap.Height > 200 Then iImageWidth = ((PattBitMap.Height - 250) / 250) + 1
                sBodyText &= "<tr>"
                sBodyText &= "<td class=""divIntro"" align=""center"">"
                sBodyText &= "<br />"
                sBodyText &= "<div class=""divIntro""><img src=""" & sImageName & """alt=""styles.example"" width=""" & PattBitMap.Width / iImageWidth & """ height=""" & PattBitMap.Height / iImageWidth & """ /></div>"
                sBodyText &= "<div>&nbsp;</div>"
                sBodyText &= "</td>"
            End If
        End If
    End Sub

    '********************************************************************************
    '  Prints a patterns image below
    '********************************************************************************
    Private Sub PlaceImageBelow(ByVal sImageName As String)
        ' This sub has no body-text parameter. It appends straight to the module's sBodyText, so
        ' it only works while one of the Print subs is building its report. The callers have
        ' already opened a table, and the row written here lands inside that table.
        Dim iImageWidth As Double = 1

        ' This File.Exists test repeats the callers' test, so a direct call with a missing path
        ' writes nothing.
        If File.Exists(sImageName) Then
            ' The Bitmap is opened only to read the picture's size for the img tag.
            Dim PattBitMap As New Bitmap(sImageName)
            ' Center the pattern in the body of the page
            '*********************************************
            sBodyText &= "<tr>" & vbCrLf
            ' Pictures wider than 600 get a factor of W/600, because ((W - 600) / 600) + 1 reduces
            ' to W / 600. The drawn width is therefore always 600 and the height scales by the
            ' same factor. For example, 1500x900 gives a factor of 2.5 and is drawn at 600x360.
            ' Narrower pictures keep their own size.
            If PattBitMap.Width > 600 Then iImageWidth = ((PattBitMap.Width - 600) / 600) + 1
            ' The cell spans four columns, and the picture is centered through the center class.
            sBodyText &= "<td colspan=""4"">" & vbCrLf
            ' CInt rounds to the nearest whole pixel, and an exact .5 goes to the even number. For
            ' example, 1000x333 gives a factor of 1.667 and is drawn at 600x200.
            sBodyText &= "<div><img src=""" & sImageName & """class=""center""alt="""" width=""" & CInt(PattBitMap.Width / iImageWidth) & """ height=""" & CInt(PattBitMap.Height / iImageWidth) & """ /></div>" & vbCrLf
            ' The cell and the row are closed here, and the caller closes the surrounding table.
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If
    End Sub
End Module
