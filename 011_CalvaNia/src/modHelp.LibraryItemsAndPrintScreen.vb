' Builds HTML help text as strings. One routine appends a heading, description paragraphs and a
' screenshot for a named pattern-library topic, and another assembles a complete print screen help
' page and writes it to disk. Both add their markup to the module-level sBodyText and share the
' module-level sCaption and image-name fields with the rest of the partial module, so the order of
' calls matters: each append lands after whatever the previous call left. Two image helpers load a
' picture only to read its pixel size, emit it as table rows, and quietly skip files that do not
' exist.
Option Strict Off
Option Explicit On

Imports CADEngineCameo
Imports System.IO
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraRichEdit.API.Native

Partial Module modHelp

    ''' <summary>
    ''' Appends a blank line, the topic name as a bold dark-blue heading and another blank line to
    ''' the caller's text, then the paragraphs for the matching topic. A topic with a screenshot
    ''' also sets sImageName and sCaption so the shared image helper can add it. The heading is
    ''' written for every label, even one that matches no case.
    ''' </summary>
    Private Sub GetLibraryHelpItem(ByVal sHelpItem As String, ByRef sBodyText As String)

        ' Cleared first so that a name or caption left by an earlier call cannot trigger an image
        ' for a topic that sets none; with both empty, the check at the end adds nothing.
        sImageName = ""
        sCaption = ""
        ' Each fragment ends in a CRLF so the generated HTML keeps one element per line, and a div
        ' holding only &nbsp; renders as a visible blank line.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        ' sHelpItem is concatenated into the markup unchanged, so any HTML characters in it are
        ' rendered as markup rather than as text.
        sBodyText = sBodyText & "<div><span class=""txt-lg txt-dkblue""><strong>" & sHelpItem & "</strong></span></div>" & vbCrLf
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        ' Labels must equal a Case string exactly, apostrophes and spacing included; for example,
        ' "Men's Wear" selects that branch and sets the CYVERAHome.png screenshot with its
        ' caption.
        Select Case sHelpItem
            Case "Pattern Libraries"
                sBodyText = sBodyText & "<div>The Cameo Pattern Libraries include Women's Day Wear, Women's Knit Wear, Women's Body Wear, Men's Wear, and Children's Wear.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The Pattern Libraries for Women, Men, and Children automatically draft pattern components for blouses, skirts, pants, sheaths, jumpsuits, jackets, activewear, swimwear, lingerie, historical costumes, and foundation garments. Each pattern set is complete with facings, collars, pockets, sleeves, cuffs, and plackets as appropriate for the selected style.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Cameo Help screen in each library for instructions on how to use the libraries.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>The Fit Garments module ships free with the Pattern Design module.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>All Pattern Libraries REQUIRE the Pattern Design module.</div>" & vbCrLf
                ' sImagePath is joined directly to "LIBHelp\", so it must end with a path
                ' separator for the result to point inside a LIBHelp folder; the full path is
                ' checked with File.Exists before it is used.
                sImageName = sImagePath & "LIBHelp\CameoLibHome.png"
                sCaption = "Pattern Libraries on the Cameo Home Screen"
            Case "Fit Garments"
                sBodyText = sBodyText & "<div>The Cameo Fit Garments module drafts custom-sized fit garments for women, men, and children.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Cameo Help screen in the Fit Garments module for detailed instructions.</div>" & vbCrLf
                sImageName = sImagePath & "LIBHelp\FGHome.png"
                sCaption = "Cameo Fit Garments Home Screen"
            Case "Women's Day Wear"
                sBodyText = sBodyText & "<div>The Cameo Women's Day Wear Library drafts patterns for day, casual, formal, maternity and business wear historic costume, and accessories.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Cameo Help screen in each library for detailed instructions.</div>" & vbCrLf
                sImageName = sImagePath & "LIBHelp\VELROVEXHome.png"
                sCaption = "Cameo Women's Day Wear Library Home Screen"
            Case "Women's Knit Wear"
                sBodyText = sBodyText & "<div>The Cameo Women's Knit Wear Library drafts patterns for tops, dresses, pants, skirts, and jumpsuits specifically created for knit fabrics.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Cameo Help screen in each library for detailed instructions.</div>" & vbCrLf
                sImageName = sImagePath & "LIBHelp\FENTEVEXHome.png"
                sCaption = "Cameo Women's Knit Wear Library Home Screen"
            Case "Women's Body Wear"
                sBodyText = sBodyText & "<div>The Cameo Women's Body Library drafts patterns for active wear, swim wear, lingerie, and foundation garments and accessories.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Cameo Help screen in each library for detailed instructions.</div>" & vbCrLf
                sImageName = sImagePath & "LIBHelp\BLBHome.png"
                sCaption = "Cameo Women's Body Wear Library Home Screen"
            Case "Men's Wear"
                sBodyText = sBodyText & "<div>The Cameo Men's Wear Library drafts patterns for day, casual, business, active, formal, under wear, historic costume, and accessories.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Cameo Help screen in each library for detailed instructions.</div>" & vbCrLf
                sImageName = sImagePath & "LIBHelp\CYVERAHome.png"
                sCaption = "Cameo Men's Wear Library Home Screen"
            Case "Children's Wear"
                sBodyText = sBodyText & "<div>The Cameo Children's Wear Library drafts patterns for day, casual, formal, sleep, swim, and active wear, and accessories.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Cameo Help screen in each library for detailed instructions.</div>" & vbCrLf
                sImageName = sImagePath & "LIBHelp\VELSANIAHome.png"
                sCaption = "Cameo Children's Wear Library Home Screen"
            ' The heading above has already been appended, and sImageName stays empty, so no image
            ' rows follow.
            Case Else
                'If the help command is not found just return the body text unchanged.
        End Select

        ' PlaceHelpImageBelow appends to the module-level sBodyText rather than through this
        ' method's ByRef parameter, so the image rows land in the caller's text only when the
        ' caller passed that same field; a path whose file is missing adds nothing.
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

    End Sub

    ''' <summary>
    ''' Regenerates the print screen help page from scratch. It resets the shared buffer, appends a
    ''' full HTML document built as one outer table of label, description and screenshot rows, and
    ''' writes the result over the file named by gsPrintHelpHTML. Any screenshot that is missing is
    ''' left out without error.
    ''' </summary>
    Friend Sub GeneratePrintScreenHelpHTML()

        Dim sHelpImageName As String = ""
        ' For example, a gsSystemPath of C:\App gives C:\App\Help\Images\PrintScreen\, and each
        ' section then appends a file name such as PrintScale.png.
        Dim sHelpImagePath As String = gsSystemPath & "\Help\Images\PrintScreen\"

        ' This is a relative path, which the browser resolves against the folder of the written
        ' HTML file, as it does printhelp.css and the divider images; sBorderImage is module-level
        ' and stays set after this call.
        sBorderImage = "images/grdBlueLg.png"

        ' Both shared fields are reset because the helpers append to sBodyText and would otherwise
        ' extend text left over from an earlier help page. sCaption stays empty for the whole
        ' page, so no screenshot here gets a caption line.
        sBodyText = ""
        sCaption = ""

        ' Create HTML
        sBodyText = sBodyText & "<!doctype html>" & vbCrLf
        sBodyText = sBodyText & "<html>" & vbCrLf
        sBodyText = sBodyText & "<head>" & vbCrLf
        sBodyText = sBodyText & "<title>Print Help</title>" & vbCrLf
        ' The X-UA-Compatible hint selects the newest rendering mode in browsers that honor it;
        ' the utf-8 charset below matches the UTF-8 that StreamWriter writes by default.
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        sBodyText = sBodyText & "<link href=printhelp.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText = sBodyText & "</head>" & vbCrLf
        sBodyText = sBodyText & "<body>" & vbCrLf

        ' Outer table holding every section. It stays open until its closing tag after the footer,
        ' and every helper call adds its own rows to it.
        sBodyText = sBodyText & "<table>"

        ' The header row spans two columns and frames the page title between two copies of the
        ' blue border image.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt=""""" & """ /></div>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textHeader"">Print Screen Help</div>" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt=""""" & """ /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Each section follows the same pattern: a label row, a description row, then one or more
        ' screenshot rows added by PlacePrintHelpImageBelow in the order of the calls.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Scale</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">Set the drawing scale to full, half, quarter scale, or fit to paper from the drop down list box.  Quarter scale patterns are useful for checking the patterns prior to printing in full scale.  They allow you to see changes in ease and other design options.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        ' Scale has two screenshots, so the path variable is reassigned and the helper is called
        ' twice; the order of the calls sets the order of the images on the page.
        sHelpImageName = sHelpImagePath & "PrintScale.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)
        sHelpImageName = sHelpImagePath & "PrintScaleDropDown.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Rotate Patterns</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">When Select Pattern is highlighted and a pattern is selected, the Rotate button becomes active.  Press the Rotate button to rotate the pattern piece 90 degrees on screen.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        ' A single screenshot; if PrintRotate.png is absent, the section shows only its label and
        ' text.
        sHelpImageName = sHelpImagePath & "PrintRotate.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Flip Patterns</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">When Select Page is highlighted and a pattern is selected, the Flip buttons become active. Press the Flip Horizontal or Flip Vertical button to flip the selected pattern around a horizontal or vertical axis.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sHelpImageName = sHelpImagePath & "PrintFlip.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">All to Black</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">If using a color printer, you can set to print all colors in black by checking the All to Black box.  This setting can be set as a default in the System Settings.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sHelpImageName = sHelpImagePath & "PrintAlltoBlack.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Line Width</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">Set the line width to either, normal, medium, or bold to increase or decrease the thickness of the printed lines.  This setting can be set as a default in the System Settings.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sHelpImageName = sHelpImagePath & "PrintLineWidth.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)
        sHelpImageName = sHelpImagePath & "PrintLineWidthDropDown.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Select Pattern</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">Click on a pattern to select it.  It will turn <span class=""textRed"">RED</span> when selected.  The pattern can now be dragged to a new location.  If a pattern is dragged outside the page grid, additional rows and columns will be added.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        ' Three screenshots, each placed only if its file exists, so this section can show
        ' anywhere from zero to three images.
        sHelpImageName = sHelpImagePath & "PrintSelectPattern.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)
        sHelpImageName = sHelpImagePath & "PrintSelectPattern1.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)
        sHelpImageName = sHelpImagePath & "PrintSelectDropDown.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Select Page</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">In Select Page, each sheet of paper is represented by a black line on the screen and can be selected individually by clicking inside the page.  Clicking on the page will change the page color to yellow.  When pages have been selected and turned yellow, only the yellow pages will print.  To deselect a page, click on it a second time and the page will change back to white.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sHelpImageName = sHelpImagePath & "PrintSelectPage.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)
        sHelpImageName = sHelpImagePath & "PrintSelectPage1.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Set Up</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">The Print Setup button launches the properties screen for your printer driver. On the print properties screen, you can select page size, page orientation, and other functions offered by your printer driver.  Please note, we do not ship with printer drivers and cannot override the functions of the drivers installed on your computer.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sHelpImageName = sHelpImagePath & "PrintSetup.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)
        sHelpImageName = sHelpImagePath & "PrintSetup1.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Update Preview</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' The inline span relies on the txt-dkred and textBold classes from printhelp.css to make
        ' the note stand out from the description text.
        sBodyText = sBodyText & "<div class=""textData"">The update preview button will remove rows or columns of blank pages.  <span class=""txt-dkred textBold"">NOTE:  </span> Update Preview will only remove blank pages when an entire row or entire column is blank.  It cannot remove blank pages inside a pattern that are necessary to creating the full size pattern.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sHelpImageName = sHelpImagePath & "PrintUpdatePreview.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Print Patterns</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">Press the Prnit button to send the patterns to your printer or PDF driver.  The program will display the drawing name, the number of pages to print, the selected printer driver, and the paper size.  Press Yes to print the patterns.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sHelpImageName = sHelpImagePath & "PrintButton.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)
        sHelpImageName = sHelpImagePath & "PrintButton1.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Pop Up Menu</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">Most of the print screen functions are also available on the pop up menu.  Right mouse click to display the pop up menu.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sHelpImageName = sHelpImagePath & "PrintPopUp.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Middle Mouse Button</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">If you have a three button mouse with a middle mouse button or a scroll wheel, you can select or deselect pages to print by clicking the middle mouse button or clicking down on the scroll wheel.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        ' This is the last section, so the footer follows directly after its screenshot rows.
        sHelpImageName = sHelpImagePath & "PrintMiddleMouse.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)

        'Generate the page footer
        sBodyText = sBodyText & "<table>" & vbCrLf
        ' The footer table opened just above sits inside the still-open outer table, so it is
        ' closed first and the outer table is closed after it.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""images/grdGrayLg.png""class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textFooter"">Copyright: 1995-Present Example Software, Inc.  All rights reserved.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "</table>" & vbCrLf

        ' Closes the outer table opened before the header row.
        sBodyText = sBodyText & "</table>"

        sBodyText = sBodyText & "</body>"
        sBodyText = sBodyText & "</html>"

        ' Append is False so each run replaces the previous file rather than adding a second
        ' document to it; the Using block closes the stream even if the write throws.
        Using Writer As New StreamWriter(gsPrintHelpHTML, False)
            ' WriteLine adds one trailing line break after the closing html tag.
            Writer.WriteLine(sBodyText)    ' create HTML
        End Using
    End Sub

    ''' <summary>
    ''' Appends a spacer row, then a row with the screenshot sized to its pixel dimensions and an
    ''' optional caption, then a green divider row, all to the module-level sBodyText. It does
    ''' nothing when the file does not exist. The sCaption parameter hides the module field of the
    ''' same name.
    ''' </summary>
    Friend Sub PlacePrintHelpImageBelow(sImageName As String, sCaption As String)

        ' A missing screenshot is skipped rather than producing a broken image link; an existing
        ' file that cannot be decoded as an image makes the Bitmap constructor throw.
        If System.IO.File.Exists(sImageName) Then

            ' Loaded only to read Width and Height; for example, a 640 by 480 picture produces
            ' width="640" height="480" in the tag.
            Dim oImage As System.Drawing.Bitmap = New Bitmap(sImageName)

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            sBodyText = sBodyText & "<tr>" & vbCrLf
            ' colspan 3 lets the image span the full row even though the section rows use a single
            ' cell.
            sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
            ' sImageName is the full file system path and goes into src unchanged.
            sBodyText = sBodyText & "<div><img src=""" & sImageName & """class=""center""alt="""" width=""" & oImage.Width & """ height=""" & oImage.Height & """ /></div>" & vbCrLf
            ' Disposed as soon as the size is read, because a Bitmap loaded from a file keeps that
            ' file locked until it is disposed.
            oImage.Dispose()
            ' The caption line is added only for a non-empty caption; GeneratePrintScreenHelpHTML
            ' always passes an empty one.
            If sCaption <> "" Then
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textCenter txt-lg textBold"">" & sCaption & "</div>" & vbCrLf
            End If
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            ' The green divider comes after the image here, closing each screenshot block before
            ' the next section's label.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
            sBodyText = sBodyText & "<div><img src=""images/grdGreenLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Emits an image the same way as PlacePrintHelpImageBelow, but the green divider row comes
    ''' before the picture and there is no spacer row, so a library topic's text is separated from
    ''' its screenshot by the divider. It appends to the module-level sBodyText and skips files that
    ''' do not exist.
    ''' </summary>
    Friend Sub PlaceHelpImageBelow(sImageName As String, sCaption As String)

        If System.IO.File.Exists(sImageName) Then

            ' Opened only for its dimensions and disposed right after the tag is built, which
            ' releases the lock on the file.
            Dim oImage As System.Drawing.Bitmap = New Bitmap(sImageName)

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
            sBodyText = sBodyText & "<div><img src=""images/grdGreenLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
            sBodyText = sBodyText & "<div><img src=""" & sImageName & """class=""center""alt="""" width=""" & oImage.Width & """ height=""" & oImage.Height & """ /></div>" & vbCrLf
            oImage.Dispose()
            ' GetLibraryHelpItem sets a caption with each image name it sets, so for its topics
            ' the caption line is written under the picture.
            If sCaption <> "" Then
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textCenter txt-lg textBold"">" & sCaption & "</div>" & vbCrLf
            End If
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

    End Sub

End Module
