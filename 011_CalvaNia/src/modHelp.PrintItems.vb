' Builds one help page about printing as markup text. GetPrintHelpItem takes a topic name, appends
' a spacer, a bold title and a spacer to the caller's string, and then adds the divs and bulleted
' lists for that topic. Screenshots for the topic go to PlaceHelpImageBelow one at a time. The
' topic is matched whole against a single Select Case, several names may share one page, and an
' unlisted name gets a prompt and a welcome image. Each screenshot path joins a shared sImagePath
' prefix to a subfolder and file name, and the current path and caption travel through the shared
' sImageName and sCaption, which are reset on entry. In every topic, each screenshot except the
' last is placed as soon as it is assigned, and the last is placed by one call after End Select.
Partial Module modHelp

    '##################################################################################################################################################################
    '                      PRINT HELP
    '##################################################################################################################################################################
    Friend Sub GetPrintHelpItem(ByVal sHelpItem As String, ByRef sBodyText As String)

        ' Appends one help page for sHelpItem to sBodyText, which is ByRef and only ever extended
        ' here, never cleared, so any markup the caller already put in it stays in front.
        ' sImageName and sCaption are not declared in this Sub and keep their values between
        ' calls. They are cleared first so that a branch that sets no image is skipped by the
        ' empty-name check after End Select, instead of placing a screenshot left over from an
        ' earlier call.
        sImageName = ""
        ' Every assignment to sImageName in the branches joins sImagePath to a non-empty literal,
        ' and in Visual Basic both "" & "x" and Nothing & "x" give "x". So each branch as written
        ' leaves a non-empty name by End Select. This reset therefore only shows its effect for a
        ' branch that is given no image assignment at all. In that case the guard after End Select
        ' sees an empty name and places nothing. Without the reset, such a branch would place the
        ' last screenshot of whichever topic ran before it.
        sCaption = ""

        ' The spacer and the bold heading are written before the Select, so every topic starts
        ' with sHelpItem as its title, exactly as passed in. This includes a topic that falls to
        ' Case Else. Each fragment ends in vbCrLf, which keeps the built markup at one element per
        ' line.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        ' The class names here, and list-body, blue-marker, txt-dkred, txt-med and txt-dkgray
        ' further down, are plain attribute text. The look comes from style rules keyed to those
        ' names wherever the markup is displayed. Renaming a class in one literal makes that
        ' element drop out of its style, while the other copies of the same class keep it.
        sBodyText = sBodyText & "<div><span class=""txt-lg txt-dkblue""><strong>" & sHelpItem & "</strong></span></div>" & vbCrLf

        ' With the spacer written first, every page opens with spacer, title, spacer before any
        ' topic text, Case Else included. Branch text is therefore written straight after a spacer
        ' and doesn't start with one of its own. A branch that added a leading spacer would show
        ' two blank lines under its title where the others show one.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

        ' Matching is on the whole topic string. Names listed together in one Case share a single
        ' page. Any string not listed, including an empty one, falls to Case Else and gets the
        ' welcome prompt rather than an error.
        Select Case sHelpItem
            ' Each Case label is compared with the whole of sHelpItem. A trailing space, as in
            ' "Print Reports ", makes the name fall through to Case Else. Under Option Compare
            ' Binary, the Visual Basic default, the comparison is also case-sensitive, so "print
            ' reports" doesn't land here either. That is why the two reprint spellings further
            ' down need separate labels. Select Case takes the first matching Case only, so a name
            ' listed twice is served by its earlier Case.
            Case "Print Reports"
                ' This page has two lists, each introduced by a plain div and closed by its own
                ' </ul>, followed by four screenshots. Traced through: three PlaceHelpImageBelow
                ' calls run inside the branch (Charts Report, Style Report, Report Editor) and one
                ' runs after End Select (the second Report Editor). That makes four calls for this
                ' topic.
                sBodyText = sBodyText & "<div>Reports can be generated and printed for the following:</div>" & vbCrLf
                ' Every <ul class="list-body"> opened in any branch is closed by a matching </ul>
                ' before the next block starts. A new bullet has to be inserted as an <li> line
                ' between the two. Written after the </ul>, it would be a list item outside any
                ' list.
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Measurement charts</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Client records</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Style Sheets</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Materials sheets and vendor records</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Specification and costing sheets</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Pattern libraries and fit garments style summaries</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' The only separation between the two lists is a spacer div. Neither list has a
                ' heading element of its own, so each is introduced by the plain div written just
                ' before its <ul>.
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                sBodyText = sBodyText & "<div>To generate and print a report:</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose the Report button on the selected screen's toolbar.</li>" & vbCrLf
                ' The NOTE label is built the same way in every branch: a txt-dkred span around a
                ' bold "NOTE:" with two trailing spaces, and the note text follows inside the same
                ' element. Here the element is an <li>, so the note is one of the bullets. In most
                ' other branches it is a standalone div.
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span>You can also open the Reports Editor from the Reports button at the top of the Cameo Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If you opened a report from the Measurement Charts, Client Info, Style Sheets, Materials Sheets, Vendor Records, or Specification Sheets screen, the Report Editor will open and display the selected report.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If you opened the Report Editor from the Cameo Home screen, the Report Editor will open blank.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Open on the Report Editor toolbar and browse to the location of the report you wish to view.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Make any desired changes to the report.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Print button to open the Print Preview screen.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' Image paths are built by plain concatenation, so sImagePath has to end with a
                ' backslash. With "Help\" this gives "Help\PrintHelp\Report1.png", but with "Help"
                ' it gives "HelpPrintHelp\Report1.png".
                sImageName = sImagePath & "PrintHelp\Report1.png"
                ' Name and caption are always assigned as a pair, name first, before the guarded
                ' call. PlaceHelpImageBelow receives whatever both variables hold at the moment of
                ' the call. A new block that set only sImageName would therefore be placed with
                ' the caption of the image before it.
                sCaption = "Charts Report"
                ' Within a branch, screenshots go to PlaceHelpImageBelow in source order, and the
                ' last one goes through the shared call after End Select. Moving a block to the
                ' end of a branch, or away from it, changes which image is left for that shared
                ' call.
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\Report1.png"
                sCaption = "Style Report"
                ' The assignment just before each guard joins sImagePath to a non-empty literal,
                ' so sImageName can't be empty at that point. Each in-branch guard therefore
                ' always passes. It would only ever skip a call if the assignment before it were
                ' changed to take the name from a variable that can be empty.
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                ' ReportEditor1.png and ReportEditor2.png both carry the caption "Report Editor".
                ' The two editor screenshots on this page are told apart only by their file names.
                sImageName = sImagePath & "PrintHelp\ReportEditor1.png"
                sCaption = "Report Editor"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                ' This is the last image of the branch, so it is only assigned here and is placed
                ' after End Select.
                sImageName = sImagePath & "PrintHelp\ReportEditor2.png"
                ' Falling out of the branch with both variables set is what hands this last pair
                ' to the shared call after End Select. An Exit Sub or Return added anywhere inside
                ' a branch would skip that call, so the topic would lose its last screenshot.
                sCaption = "Report Editor"

            ' Five screenshots, FileFormats1.png to FileFormats5.png, all from PrintHelp. Four are
            ' placed inside the branch and FileFormats5.png after End Select, so five
            ' PlaceHelpImageBelow calls run for this topic in numeric order.
            Case "File Formats"
                sBodyText = sBodyText & "<div>The following file formats are supported in Cameo:</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>Pattern Design:</strong> PAT, DXF, TDR, PDF, and PNG</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>Grading:</strong> GRD, PDF, and DXF</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>Made to Fit:</strong> MTF, PDF, and DXF</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>Marker Layout:</strong> LYT, PDF, and DXF</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>Line for Line:</strong> TDR, PNG, DXF, and PDF</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>Fit Garments and Libraries Patterns:</strong> PAT and PDF</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>Fit Garments and Libraries Summaries:</strong> DOCX</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>Reports:</strong> RPT, DOCX, RTF, PDF, and HTML</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                ' This note is written straight after the closing </ul>, outside the list, and is
                ' followed by a spacer. The two subsection lists below are each introduced by a
                ' bold div.
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>PDF files can be created for pattern files created in Pattern Design, Grading, Made to Fit, Marker Layout, Fit Garments and the Pattern Libraries by PRINTING the patterns to a PDF file.  See the article <strong>Printing to PDF</strong> on the Help screen Artricles tab.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                ' The subsection labels are plain divs with a <strong>, without the txt-lg and
                ' txt-dkblue classes of the page title. This keeps them visually below the title
                ' written before the Select.
                sBodyText = sBodyText & "<div><strong>Pattern Formats</strong></div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>PAT</strong> - Cameo native Pattern Design format</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>DXF</strong> - standard AutoCAD format</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>MTF</strong> - native Cameo client patterns format</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>GRD</strong> - native Cameo graded nests format</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>LYT</strong> - native Cameo Marker Layout format</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sBodyText = sBodyText & "<div><strong>Document Formats</strong></div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>RPT</strong> - native Cameo report format</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>DOCX</strong> - Microsoft Word document</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>RTF</strong> - Microsoft Rich Text Format document</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>PDF</strong> - Adobe Reader document</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>HTML</strong> - native markup language for web browsers</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>PNG, BMP, JPEG</strong> - standard raster formats</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' The captions name the module each format screenshot belongs to, and the file
                ' number gives their order on the page. Reordering the screenshots means moving
                ' whole name-and-caption blocks. The guarded calls themselves stay where they are.
                sImageName = sImagePath & "PrintHelp\FileFormats1.png"
                sCaption = "Cameo Report Editor File Formats"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\FileFormats2.png"
                sCaption = "Cameo Pattern Design File Formats"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\FileFormats3.png"
                sCaption = "Cameo Graded File Formats"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\FileFormats4.png"
                sCaption = "Cameo Made to Fit File Formats"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                ' FileFormats5.png is the last pair, so it is the one left to the shared call.
                ' Adding a sixth screenshot means giving this pair its own guarded
                ' PlaceHelpImageBelow call and making the new pair the last one in the branch.
                sImageName = sImagePath & "PrintHelp\FileFormats5.png"
                sCaption = "Cameo Marker Layouts File Formats"

            ' The three introductory divs and their spacers come before the list. So the sentence
            ' about items "listed below" is followed by two more sentences before the <ul> begins.
            Case "Print Preview"
                sBodyText = sBodyText & "<div>Reports can be generated and printed for the items listed below.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>Press the Print button on the Report Editor screen to open the Print Preview window.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>Make any desired print settings and press Print to send the report to your printer.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Measurement charts</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Client records</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Style Sheets</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Materials sheets and vendor records</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Specification and costing sheets</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Pattern libraries and fit garments style summaries</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                ' ReportEditor2.png is also the last image of "Print Reports", so replacing that
                ' file changes both pages.
                sImageName = sImagePath & "PrintHelp\ReportEditor2.png"
                sCaption = "Report Editor"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                ' Two calls run for this topic in total. ReportEditor2.png is placed inside the
                ' branch and PrintPreview2.png by the shared call after End Select.
                sImageName = sImagePath & "PrintHelp\PrintPreview2.png"
                sCaption = "Print Preview"

            ' Three topic names lead to this one page.
            Case "PDF Files", "Print to PDF", "PDF Patterns"
                ' All three names listed on this Case produce the same body, and only the title
                ' differs, because the heading written before the Select echoes whatever was
                ' passed. For example, "PDF Patterns" and "Print to PDF" give pages that differ in
                ' their bold title alone.
                sBodyText = sBodyText & "<div>PDF files are most typically opened by Adobe Reader or programs such as Word. Patterns and Cameo Reports can be saved to the PDF file format.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>Patterns from all modules and libraries can be PRINTED to a PDF file.  Reports can be saved to PDF.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                ' This PDF-first note is repeated word for word in "Assembling the Patterns",
                ' "Registration Marks" and "Print Numbering", and with one extra sentence in
                ' "Printer Setup". Each copy is a separate literal, so a wording change has to be
                ' made in all of them.
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>We highly recommend that you print your patterns to a PDF file first before sending them to your printer.  The PDF document will allow you to review the pages exactly as they will print including registration marks and row and column numbering to determine if there are any issues with the patterns to be printed.  Reviewing the PDF document prior to printing will help you avoid wasting paper.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>If you are unfamiliar with printing to PDF, see the article Printing to PDF on the Articles tab on the Cameo Help screen. </div>" & vbCrLf

                ' Three screenshots: PDFFile.png and PrintPDFDriver.png are placed inside the
                ' branch, and PrintToPDF.png by the shared call, so three calls run for this
                ' topic.
                sImageName = sImagePath & "PrintHelp\PDFFile.png"
                sCaption = "PDF Document"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                ' PrintPDFDriver.png is reused under "Printer Setup" with a different caption.
                sImageName = sImagePath & "PrintHelp\PrintPDFDriver.png"
                sCaption = "PDF Printer Driver"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintToPDF.png"
                sCaption = "Printing to PDF Article"

            Case "Print Summary", "Print Summaries"
                ' Two names, singular and plural, share this page. It has two numbered procedures
                ' written as separate lists, one for each screen the summary can be printed from,
                ' and each list is introduced by its own div.
                sBodyText = sBodyText & "<div>Your summary can be printed from the main Cameo Library Print screen or from the Library Style Catalog screen.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> To save your Style Summary as a DOCX or RTF document that can be edited in Word, choose Save on the toolbar and follow the instructions found under Save Style.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>To print from the Cameo Library Print screen:</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                ' A command or button name inside a bullet is wrapped in a txt-med txt-dkgray span
                ' around a <strong>. The same pattern is used for Style Catalog and Print Summary
                ' in the second list.
                sBodyText = sBodyText & "<li class=""blue-marker"">To view and print your summary, create your style and choose <span class=""txt-med txt-dkgray""><strong>Print</strong></span> on the top toolbar.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Click on the Summary tab on the Print screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Print Summary button on the Print Style screen toolbar.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The Print Preview screen will appear.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Make any desired paper and print settings and press the Print button.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sBodyText = sBodyText & "<div>To print from the Style Catalog screen:</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To view and print your summary, choose <span class=""txt-med txt-dkgray""><strong>Style Catalog</strong></span> on the Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the style for the summary you wish to print.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose <span class=""txt-med txt-dkgray""><strong>Print Summary</strong></span> on the Print drop down menu on the toolbar.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The Print Preview screen will appear.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Make any desired paper and print settings and press the Print button.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' These LIB-prefixed screenshots are read from the PrintHelp folder, while the
                ' library reprint topic further down takes LIBReprint1.png from LIBHelp. The
                ' file-name prefix doesn't decide the folder; only the literal path does. Three
                ' calls run for this topic: two inside the branch and LIBCatalogPrintSummary.png
                ' after End Select.
                sImageName = sImagePath & "PrintHelp\LIBPrintSummary.png"
                sCaption = "Print Summary on Print Screen"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\LIBSummaryPrintPreview.png"
                sCaption = "Summary Print Preview"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\LIBCatalogPrintSummary.png"
                sCaption = "Print Summary from Style Catalog"

            ' All four names share this page. A further alias should be added to this list. Placed
            ' in a second Case further down, it would still reach this page if it is one of these
            ' four names, because Select Case stops at the first match, and the later Case would
            ' never run.
            Case "Printing Patterns", "Print Screen", "Cameo Print Screen", "Print Patterns"
                ' The opening div closes after the first list, so the module list below sits
                ' outside it.
                sBodyText = sBodyText & "<div>" & vbCrLf
                ' This list is nested inside the div opened just before it. Its closing </ul> has
                ' to come before that div's closing </div>, or the elements would overlap.
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The Cameo Print screen displays all patterns in a grid drawn to the selected paper size and paper orientation. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The Cameo Print Screen provides several tools for arranging your patterns to print as efficiently as possible.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Review the Print Screen topics for details on the Cameo Print Screen tools.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "</div>" & vbCrLf
                ' The module list below is introduced by its own div and a spacer. It is a second,
                ' separate <ul> rather than a continuation of the first one.
                sBodyText = sBodyText & "<div>Patterns can be printed from the following Cameo modules:</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf

                sBodyText = sBodyText & "<li class=""blue-marker"">Pattern Design</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Made to Fit</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Grading</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Marker Layout</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Fit Garments</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Pattern Libraries</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                ' This branch has a single screenshot, which is only assigned here and is placed
                ' by the call after End Select.
                sImageName = sImagePath & "PrintHelp\PrintScreen.png"
                sCaption = "Cameo Print Screen"

            ' Short topics like this one write a single div and assign one screenshot without
            ' placing it. The only PlaceHelpImageBelow call for them is the shared one after End
            ' Select. The same holds for Default Print Settings, Middle Mouse Button, Pop Up Menu,
            ' Select Patterns, Select Pages and the Printing Patterns group.
            Case "All to Black"
                sBodyText = sBodyText & "<div>If using a color printer, you can set to print all colors in black by checking the All to Black box.  This setting can be set as a default in the System Settings.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintAlltoBlack.png"
                sCaption = "Print All to Black"

            Case "Assembling the Patterns"
                ' Three screenshots: PrintMarks.png and PrinterNumbers.png are placed inside the
                ' branch, and PageLayout.png after End Select. The PDF-first note here comes
                ' straight after the intro spacer and isn't followed by a spacer of its own before
                ' the list.
                sBodyText = sBodyText & "<div>Follow the steps below to assemble your printed patterns.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>We highly recommend that you print your patterns to a PDF file first before sending them to your printer.  The PDF document will allow you to review the pages exactly as they will print including registration marks and row and column numbering to determine if there are any issues with the patterns to be printed.  Reviewing the PDF document prior to printing will help you avoid wasting paper.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                ' The bullets about pie and L marks repeat, word for word, bullets written under
                ' Registration Marks. Each copy is its own literal, so both pages have to be
                ' edited for a wording change.
                sBodyText = sBodyText & "<li class=""blue-marker"">Patterns will print with 1/4 pie-shaped or L-shaped registration marks in each corner. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Each page will be numbered with a row and column according to the number of pages needed to create the patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If Pie Marks are selected, overlap each page matching the pie wedges by butting the pie wedges together to form a circle. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If L Marks are selected, overlap each page matching the L-shaped markings to form a cross.</li>" & vbCrLf
                ' This bullet opens with "The pages MUST overlap." before the sentence that
                ' Registration Marks and Print Numbering carry on its own. So the three overlap
                ' bullets aren't identical copies of one another.
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>The pages MUST overlap.  The amount of overlap may vary depending upon how the printer pulls the paper through the machine.  We have no control over this behavior.</strong></li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To reduce the number of pages to assemble, try legal size or banner paper. You can create inexpensive banner paper from dot-matrix style paper by tearing the holes off the sides.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                ' PrintMarks.png, PrinterNumbers.png and PageLayout.png are shared with
                ' "Registration Marks" and "Print Numbering". Editing one of these files changes
                ' every page that uses it.
                sImageName = sImagePath & "PrintHelp\PrintMarks.png"
                sCaption = "Print Marks"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrinterNumbers.png"
                sCaption = "Row and Column and Page Numbering"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PageLayout.png"
                sCaption = "Page Layout"

            ' Of the four listed settings, All to Black and Line Width have Cases of their own in
            ' this Select. Registration Mark Style is mentioned in the notes under Registration
            ' Marks. Suppress Print Marks and Numbering is explained only in the div that follows
            ' the list.
            Case "Default Print Settings"
                sBodyText = sBodyText & "<div>The following settings can be set as defaults on the System Tools Settings screen.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Line Width</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">All to Black</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Registration Mark Style</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Suppress Print Marks and Numbering</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>Suppress Print Marks and Numbering turns off the printing of the registration marks and the row and column numbers at the bottom of the page.  This is useful if you are printing to a plotter or large format printer.</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                ' PrintSettings.png is the single screenshot of this topic. It is assigned here
                ' and placed only by the shared call after End Select.
                sImageName = sImagePath & "PrintHelp\PrintSettings.png"
                sCaption = "Default Print Settings"

            ' Before-and-after pairs keep their order through the split between the in-branch call
            ' and the shared call. The Before image is placed inside the branch, and the After
            ' image later, after End Select. Line Width, Rotate Patterns and Scale Patterns use
            ' the same two-step pattern.
            Case "Flip Patterns"
                sBodyText = sBodyText & "<div>When Select Page is highlighted and a pattern is selected, the Flip buttons become active. Press the Flip Horizontal or Flip Vertical button to flip the selected pattern around a horizontal or vertical axis.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintFlipBefore.png"
                sCaption = "Before Flip"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintFlipAfter.png"
                sCaption = "After Flip"

            Case "Line Width"
                ' Two calls run for this topic. PrintLineWidthNormal.png is placed inside the
                ' branch and PrintLineWidthBold.png by the shared call.
                sBodyText = sBodyText & "<div>Set the line width to either, normal, medium, or bold to increase or decrease the thickness of the printed lines.  This setting can be set as a default in the System Settings.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintLineWidthNormal.png"
                sCaption = "Print Line Width - Normal"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintLineWidthBold.png"
                sCaption = "Print Line Width - Bold"

            ' This topic and Pop Up Menu each write one div and assign one screenshot that only
            ' the shared call places. Here the caption matches the topic name, so the title and
            ' the caption read the same.
            Case "Middle Mouse Button"
                sBodyText = sBodyText & "<div>If you have a three button mouse with a middle mouse button or a scroll wheel, you can select or deselect pages to print by clicking the middle mouse button or clicking down on the scroll wheel.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\MiddleMouse.png"
                sCaption = "Middle Mouse Button"

            Case "Pop Up Menu"
                sBodyText = sBodyText & "<div>Most of the print screen functions are also available on the pop up menu.  Right mouse click to display the pop up menu.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintPopUp.png"
                sCaption = "Right Mouse Button Pop Up Menu"

            ' Both names get this page. Its last screenshot, PrintMarksToggle.png, is placed by
            ' the call after End Select.
            Case "Registration Marks", "Print Registration Marks"
                ' Six screenshots in all. PrintMarks.png, PrintPieMarks.png, PrintLMarks.png,
                ' SystemSettings.png and PrintMarksAlert.png are placed inside the branch, and
                ' PrintMarksToggle.png by the shared call. That gives six PlaceHelpImageBelow
                ' calls in that order.
                sBodyText = sBodyText & "<div>Registration marks are placed on all four corners of each page to provide a method for accurately taping the pages together.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Patterns will print with 1/4 pie-shaped or L-shaped registration marks in each corner. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If Pie Marks are selected, overlap each page matching the pie wedges by butting the pie wedges together to form a circle. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If L Marks are selected, overlap each page matching the L-shaped markings to form a cross.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>The amount of overlap may vary depending upon how the printer pulls the paper through the machine.  We have no control over this behavior.</strong></li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>We highly recommend that you print your patterns to a PDF file first before sending them to your printer.  The PDF document will allow you to review the pages exactly as they will print including registration marks and row and column numbering to determine if there are any issues with the patterns to be printed.  Reviewing the PDF document prior to printing will help you avoid wasting paper.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                ' Each NOTE div in this run is followed by a spacer except the last one. So the
                ' first screenshot call comes directly after the File menu note.
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Select the default registration mark style on the System Settings screen.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Set toggle for on/off the page numbering and registration marks on the System Settings screen.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>Set a program alert on the System Settings screen to tell you when page number and registration marks have been turned off.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Registration Marks/Page Numbers can be toggled on and off on the Pattern Design and Marker Layout File menus.</div>" & vbCrLf
                ' The same PrintMarks.png file is captioned "Registration Marks" here and "Print
                ' Marks" under Assembling the Patterns. The caption comes from each branch, not
                ' from the file.
                sImageName = sImagePath & "PrintHelp\PrintMarks.png"
                sCaption = "Registration Marks"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintPieMarks.png"
                sCaption = "Pie Registration Marks"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintLMarks.png"
                sCaption = "L-Shaped Registration Marks"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                ' SystemSettings.png, PrintMarksAlert.png and PrintMarksToggle.png also appear on
                ' "Print Numbering", with the same or a similar caption.
                sImageName = sImagePath & "PrintHelp\SystemSettings.png"
                sCaption = "Registration Marks on System Settings"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintMarksAlert.png"
                sCaption = "Registration Marks Alert"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintMarksToggle.png"
                sCaption = "Registration Marks on File Menu"

            ' Both names get this page, which repeats the three settings notes from "Registration
            ' Marks" with small wording changes; the two copies are edited separately.
            Case "Print Numbering", "Page Numbering"
                ' Five screenshots: four are placed inside the branch, and PrintMarksToggle.png
                ' after End Select. Both names on this Case produce the same body under their own
                ' title.
                sBodyText = sBodyText & "<div>Each page will be numbered with a row and column according to the number of pages needed to create the patterns.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Arrange the pages in the order of the row and column numbers.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Overlap each page to match the registration marks in each corner.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><strong>The amount of overlap may vary depending upon how the printer pulls the paper through the machine.  We have no control over this behavior.</strong></li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>We highly recommend that you print your patterns to a PDF file first before sending them to your printer.  The PDF document will allow you to review the pages exactly as they will print including registration marks and row and column numbering to determine if there are any issues with the patterns to be printed.  Reviewing the PDF document prior to printing will help you avoid wasting paper.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Set toggle for on/off the page numbers and registration marks on the System Settings screen.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>Set a program alert on the System Settings screen to tell you when page numbering and registration marks have been turned off.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Registration Marks/Page Numbers can be toggled on and off on the Pattern Design and Marker Layout File menus.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrinterNumbers.png"
                sCaption = "Row and Column and Page Numbering"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PageLayout.png"
                sCaption = "Page Layout"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                ' For the same SystemSettings.png, this page's caption says "Page Numbering" where
                ' the Registration Marks page says "Registration Marks". The alert and File menu
                ' captions that follow are word for word the same on both pages.
                sImageName = sImagePath & "PrintHelp\SystemSettings.png"
                sCaption = "Page Numbering on System Settings"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintMarksAlert.png"
                sCaption = "Registration Marks Alert"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintMarksToggle.png"
                sCaption = "Registration Marks on File Menu"

            Case "Printer Setup"
                ' Four screenshots in all: PrintSetupScreen.png, PrintSetupLegal.png and
                ' PrintPDFDriver.png are placed inside the branch, and PrintSetupButton.png after
                ' End Select.
                sBodyText = sBodyText & "<div>When you first press Print Patterns, the properties screen for your current printer driver will appear.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the printer name, paper size, paper orientation, and all other printer settings.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Once on the print screen, you can return to the Printer Properties screen by pressing the Print Setup button.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select a PDF driver on the Print Properties screen to create a PDF file of the patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                ' This literal holds a typographic apostrophe (’), so the file has to be saved in
                ' an encoding that keeps it.
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> If you are installing the printer or plotter driver for the first time, it is helpful to print the test page during the driver installation process.  If your printer or plotter does not work in Windows, it will not work in Cameo.  Printer functions are solely determined by your printer’s device driver.  For example, if your driver does not have a Custom Paper Size option, we cannot provide one.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                ' Each of the four NOTE divs on this page is separated from the next by a spacer.
                ' The last, longer PDF note is followed straight by the screenshot calls.
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Be certain your printer name can be selected in the first drop down box in the Print Setup screen.  If not, you will need to install the proper driver through the Windows/Add Printer icon.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> The Print Setup screens for your printer driver may look different than those pictured here.  Print Setup screens and properties will vary with your version of Windows. Your printer manual and manufacturer can guide you further.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>We highly recommend that you print your patterns to a PDF file first before sending them to your printer.  The PDF document will allow you to review the pages exactly as they will print including registration marks and row and column numbering to determine if there are any issues with the patterns to be printed.  Reviewing the PDF document prior to printing will help you avoid wasting paper.  If you are unfamiliar with printing to PDF, review the article on the Articles tab on the Home screen.</div>" & vbCrLf

                sImageName = sImagePath & "PrintHelp\PrintSetupScreen.png"
                sCaption = "Printer Properties Screen"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintSetupLegal.png"
                sCaption = "Printer Properties"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintPDFDriver.png"
                sCaption = "PDF Printer Driver Selection"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintSetupButton.png"
                sCaption = "Print Setup Button on Print Screen"

            Case "Rotate Patterns"
                ' Two calls: PrintRotateBefore.png is placed inside the branch and
                ' PrintRotateAfter.png by the shared call, so the before image comes first.
                sBodyText = sBodyText & "<div>When Select Pattern is highlighted and a pattern is selected, the Rotate button becomes active.  Press the Rotate button to rotate the pattern piece 90 degrees on screen.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintRotateBefore.png"
                sCaption = "Rotate Patterns Before"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintRotateAfter.png"
                sCaption = "Rotate Patterns After"

            Case "Scale Patterns"
                ' Two calls: PrintScaleBefore.png (full scale) inside the branch and
                ' PrintScaleAfter.png (quarter scale) after End Select. The file names say before
                ' and after, while the captions name the scale shown.
                sBodyText = sBodyText & "<div>Set the drawing scale to full, half, quarter scale, or fit to paper from the drop down list box.  Quarter scale patterns are useful for checking the patterns prior to printing in full scale.  They allow you to see changes in ease and other design options.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintScaleBefore.png"
                sCaption = "Print Scale - Full Scale"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintScaleAfter.png"
                sCaption = "Print Scale - Quarter Scale"

            Case "Select Patterns"
                ' The page text is a single div. PrintSelectPatterns.png is the only screenshot
                ' and is placed by the shared call.
                sBodyText = sBodyText & "<div>Click on a pattern to select it.  It will turn red when selected.  The pattern can now be dragged to a new location.  If a pattern is dragged outside the page grid, additional rows and columns will be added.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintSelectPatterns.png"
                sCaption = "Select Patterns"

            Case "Select Pages"
                ' PrintSelectPages.png, captioned "Select Pages", is the single screenshot here.
                ' It is also the last screenshot of Update Preview, with the same caption, so
                ' replacing the file changes both pages.
                sBodyText = sBodyText & "<div>In Select Page, each sheet of paper is represented by a black line on the screen and can be selected individually by clicking inside the page.  Clicking on the page will change the page color to yellow.  When pages have been selected and turned yellow, only the yellow pages will print.  To deselect a page, click on it a second time and the page will change back to white.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintSelectPages.png"
                sCaption = "Select Pages"

            Case "Update Preview"
                ' Three screenshots: the before and after layouts are placed inside the branch,
                ' and the Select Pages image by the shared call. The page therefore ends with the
                ' image that the second note points to.
                sBodyText = sBodyText & "<div>Update Preview will remove rows or columns of blank pages.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Update Preview will only remove blank pages when an entire row or entire column is blank.  It cannot remove blank pages inside a pattern that are necessary to creating the full size pattern.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>If there are blank pages OUTSIDE of the patterns, use Select Page to select only those pages needed to complete all patterns.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintUpdatePreviewBefore.png"
                sCaption = "Layout Before Update Preview"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintUpdatePreviewAfter.png"
                sCaption = "Layout After Update Preview"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintSelectPages.png"
                sCaption = "Select Pages"

            ' Both spellings lead to the same page.
            Case "RePrint Patterns", "Reprint Patterns"
                ' Each sentence is its own div followed by a spacer, the NOTE included. Two calls
                ' run for this topic: PrintScreen.png inside the branch and ReprintScreen.png
                ' after End Select.
                sBodyText = sBodyText & "<div>The Cameo Print screen automatically saves the layout of your patterns as seen on the Print screen each time you close the Print screen.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>Reprint Patterns allows you to recall a style that has been previously printed and reprint it.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>You can choose to print one or all patterns. </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> If settings for the printer you originally selected have changed since saving the selected print layout OR you have a different printer, the printer layout CANNOT reopen exactly the same as it was saved.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                ' PrintScreen.png is also the only screenshot of the "Printing Patterns" group of
                ' topics.
                sImageName = sImagePath & "PrintHelp\PrintScreen.png"
                sCaption = "Cameo Print Screen"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\ReprintScreen.png"
                sCaption = "Reprint Patterns"

            Case "Reprint Pattern Design Patterns"
                ' Two calls: PDSReprint1.png inside the branch and PDSReprint2.png after End
                ' Select, both from PDSHelp.
                sBodyText = sBodyText & "<div>Pattern Design patterns can be reprinted from the File/Reprint Patterns menu</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To reprint Pattern Design patterns, choose New Design on the Pattern Design Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose <strong>RePrint</strong> on the File drop down menu.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the patterns to reprint.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Print button on the Reprint screen toolbar to open the patterns onto the Cameo Print screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Delete button on the Reprint screen toolbar to delete client patterns from the Reprint list.  <strong>This command CANNOT be undone.</strong></li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Done button to return to the Made to Fit Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' The reprint topics for each module take their screenshots from that module's own
                ' folder under sImagePath: PDSHelp, MTFHelp, GRDHelp, LYTHelp or LIBHelp, not
                ' PrintHelp. Those folders have to sit beside PrintHelp.
                sImageName = sImagePath & "PDSHelp\PDSReprint1.png"
                sCaption = "Reprint on Pattern Design File Menu"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PDSHelp\PDSReprint2.png"
                sCaption = "Reprint Pattern Design Patterns"

            Case "Reprint Client Patterns"
                ' Two calls, both from MTFHelp: MTF15.png inside the branch and MTF16.png after
                ' End Select. Unlike the other module folders, these files are numbered rather
                ' than named after reprinting.
                sBodyText = sBodyText & "<div>Client patterns can be reprinted from the Made to Fit Print screen.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To reprint client patterns, choose Print Patterns from the Made to Fit Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the <strong>RePrint</strong> button on the toolbar.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the patterns to reprint.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Print button on the Reprint screen toolbar to open the patterns onto the Cameo Print screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Delete button on the Reprint screen toolbar to delete client patterns from the Reprint list.  <strong>This command CANNOT be undone.</strong></li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Done button to return to the Made to Fit Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sImageName = sImagePath & "MTFHelp\MTF15.png"
                sCaption = "Reprint on Edit/Print Made to Fit Screen"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\MTF16.png"
                sCaption = "Reprint Client Patterns"

            Case "Reprint Graded Patterns"
                ' Two calls, both from GRDHelp: GRDReprint1.png inside the branch and
                ' GRDReprint2.png after End Select.
                sBodyText = sBodyText & "<div>Graded patterns can be reprinted from the Grading Print screen.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To reprint graded patterns, choose Print Patterns from the Grading Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the <strong>RePrint</strong> button on the toolbar.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the patterns to reprint.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Print button on the Reprint screen toolbar to open the patterns onto the Cameo Print screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Delete button on the Reprint screen toolbar to delete client patterns from the Reprint list.  <strong>This command CANNOT be undone.</strong></li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Done button to return to the Grading Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sImageName = sImagePath & "GRDHelp\GRDReprint1.png"
                sCaption = "Reprint on Edit/Print Graded Screen"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "GRDHelp\GRDReprint2.png"
                sCaption = "Reprint Graded Nests"

            Case "Reprint Marker Layouts"
                ' Two calls, both from LYTHelp: LYTReprint1.png inside the branch and
                ' LYTReprint2.png after End Select.
                sBodyText = sBodyText & "<div>Markers can be reprinted from the Marker Layout Print screen.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To reprint graded patterns, choose Print Markers on the Marker Layout Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the <strong>RePrint</strong> button on the toolbar.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the marker to reprint.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Print button on the Reprint screen toolbar to open the patterns onto the Cameo Print screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Delete button on the Reprint screen toolbar to delete client patterns from the Reprint list.  <strong>This command CANNOT be undone.</strong></li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Done button to return to the Marker Layout Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sImageName = sImagePath & "LYTHelp\LYTReprint1.png"
                sCaption = "Reprint on Edit/Print Markers"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "LYTHelp\LYTReprint2.png"
                sCaption = "Reprint Marker Layout"

            Case "Reprint Library Patterns"
                ' Two calls: LIBReprint1.png from LIBHelp inside the branch, and PDSReprint2.png
                ' from PDSHelp after End Select. This page therefore needs both folders present
                ' under sImagePath.
                sBodyText = sBodyText & "<div>Patterns saved and printed in the Fit Garments module or any of the Pattern Libraries can be reprinted from the Style Catalog Print drop down menu.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Open the Fit Garments module or desired Pattern Library from the Cameo Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To reprint patterns, choose Style Catalog on the Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose <strong>Reprint Patterns</strong> on the Print drop down menu.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">A list of saved print layouts will appear.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the desired layout from the list box to view it.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the <strong>Reprint Patterns</strong> button on the toolbar and the Print screen will open.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To delete the selected layout, press the Delete Print Layout button on the Print screen toolbar.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sImageName = sImagePath & "LIBHelp\LIBReprint1.png"
                sCaption = "Reprint on Style Catalog Screen"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                ' The library page reuses the Pattern Design reprint screenshot from PDSHelp.
                ' Replacing PDSReprint2.png changes both pages.
                sImageName = sImagePath & "PDSHelp\PDSReprint2.png"
                sCaption = "Reprint Library Patterns"

            Case Else
                ' Reached for any topic not listed above. The heading written before the Select
                ' still shows sHelpItem, even when it is empty.
                sBodyText = sBodyText & "<div><span class=""txt-lg"">Please select a help topic from the list.</span></div>" & vbCrLf
                ' Two spacer divs follow the prompt. That is one more than appears between any two
                ' blocks inside a topic branch, where a single spacer always separates them.
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                ' This image comes from SysMgrHelp, not PrintHelp, so that folder has to exist
                ' under sImagePath as well.
                sImageName = sImagePath & "SysMgrHelp\CameoWelcome.png"
                ' Case Else is the only branch whose image is passed with an empty caption.
                sCaption = ""
        End Select

        ' Every branch leaves its last screenshot in sImageName without placing it, and this
        ' single call places it after the branch text. Adding a PlaceHelpImageBelow call for that
        ' last image inside a branch would show it twice. Dropping this line would lose one image
        ' from every topic, including the welcome image from Case Else.
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
    End Sub

End Module
