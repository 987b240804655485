Option Strict Off
Option Explicit On


Module modPrintHelp
    Private sBodyText As String = ""
    Private sBorderImage As String = ""
    Private sImageName As String = ""
    Private sImagePath As String = gsSystemPath & "\Help\Images\PrintHelp\"
    Private sCaption As String = ""


    ''' <summary>
    ''' Builds the complete print help page in memory and writes it to gsPrintHelpHTML in one go.
    ''' Each topic adds a label row, then a text row, then its screenshots. The order of these
    ''' blocks is the order of the topics on the page.
    ''' </summary>
    Friend Sub GeneratePrintHelpHTML()
        Dim sw As IO.StreamWriter

        ' These fields are module-level and outlive the call, so without this reset a second call
        ' would append a whole second page to the first.
        sBodyText = ""
        ' Page-relative URL, resolved against the folder the HTML is written to, so an images
        ' folder must sit beside gsPrintHelpHTML.
        sBorderImage = "images/grdBlueLg.png"

        'BEGIN DECLARATIVE
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        sBodyText &= "<title>Cameo Print Help</title>" & vbCrLf
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        ' A StreamWriter given no encoding writes UTF-8, which matches this declaration. Change
        ' both together if either changes.
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        ' Also resolved relative to the output folder. It must define every class used below:
        ' textHeader, textLabel, textData, textFooter, center, txt-dkred and textBold.
        sBodyText &= "<link href=printhelp.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf
        sBodyText &= "<body>" & vbCrLf

        'BEGIN CONTENT TABLE
        sBodyText &= "<table>"
        'BEGIN HEADER ROW
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""2"">" & vbCrLf
        sBodyText &= "<div><img src=" & """" & sBorderImage & """" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText &= "<div class=""textHeader"">Cameo Print Help</div>" & vbCrLf
        sBodyText &= "<div><img src=" & """" & sBorderImage & """" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        'BEGIN SCALE ROW
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Scale</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        ' Text here goes into the page as raw HTML, so any markup character in new wording must be
        ' written as an entity, as with &nbsp;.
        sBodyText &= "<div class=""textData"">Set the drawing scale to full, half, quarter scale, or fit to paper from the drop down list box.  Quarter scale patterns are useful for checking the patterns prior to printing in full scale.  They allow you to see changes in ease and other design options.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        ' Screenshots go to PlaceHelpImageBelow as full file-system paths built from sImagePath.
        ' The border images, by contrast, are written straight into the markup as page-relative
        ' URLs.
        sImageName = sImagePath & "PrintScaleBefore.png"
        sCaption = "Scale Patterns Before"
        ' sImageName and sCaption are reassigned before every call, so each screenshot is paired
        ' only with the caption set just above it.
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
        sImageName = sImagePath & "PrintScaleAfter.png"
        sCaption = "Scale Patterns After"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

        'BEGIN ROTATE ROW
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        ' A gold divider opens each topic after the first. The header block uses the blue border
        ' in sBorderImage instead.
        sBodyText &= "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Rotate Patterns</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textData"">When Select Pattern is highlighted and a pattern is selected, the Rotate button becomes active.  Press the Rotate button to rotate the pattern piece 90 degrees on screen.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImagePath & "PrintRotateBefore.png"
        sCaption = "Rotate Patterns Before"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
        sImageName = sImagePath & "PrintRotateAfter.png"
        sCaption = "Rotate Patterns After"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)


        'BEGIN FLIP ROW
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Flip Patterns</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textData"">When Select Page is highlighted and a pattern is selected, the Flip buttons become active. Press the Flip Horizontal or Flip Vertical button to flip the selected pattern around a horizontal or vertical axis.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImagePath & "PrintFlipBefore.png"
        sCaption = "Flip Patterns Before"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
        sImageName = sImagePath & "PrintFlipAfter.png"
        sCaption = "Flip Patterns Afer"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

        'BEGIN  ALLTOBLACK ROW
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">All to Black</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textData"">If using a color printer, you can set to print all colors in black by checking the All to Black box.  This setting can be set as a default in the System Settings.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImagePath & "PrintAlltoBlack.png"
        sCaption = "All to Black"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)


        'BEGIN LINEWIDTH ROW
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Line Width</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textData"">Set the line width to either, normal, medium, or bold to increase or decrease the thickness of the printed lines.  This setting can be set as a default in the System Settings.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImagePath & "PrintLineWidthNormal.png"
        sCaption = "Line Width Normal"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
        sImageName = sImagePath & "PrintLineWidthBold.png"
        sCaption = "Line Width Bold"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)


        'BEGIN SELECT PATTERN ROW
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Select Pattern</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textData"">Click on a pattern to select it.  It will turn red when selected.  The pattern can now be dragged to a new location.  If a pattern is dragged outside the page grid, additional rows and columns will be added.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImagePath & "PrintSelectPatterns.png"
        sCaption = "Select Pattern"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

        'BEGIN SELECT PAGE ROW
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Select Page</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textData"">In Select Page, each sheet of paper is represented by a black line on the screen and can be selected individually by clicking inside the page.  Clicking on the page will change the page color to yellow.  When pages have been selected and turned yellow, only the yellow pages will print.  To deselect a page, click on it a second time and the page will change back to white.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImagePath & "PrintSelectPages.png"
        sCaption = "Select Page"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

        'BEGIN SETUP ROW
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Set Up</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textData"">The Print Setup button launches the properties screen for your printer driver. On the print properties screen, you can select page size, page orientation, and other functions offered by your printer driver.  Please note, we do not ship with printer drivers and cannot override the functions of the drivers installed on your computer.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImagePath & "PrintSetupButton.png"
        sCaption = "Printer Setup"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
        sImageName = sImagePath & "PrintSetupScreen.png"
        sCaption = "Printer Setup"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
        sImageName = sImagePath & "PrintSetupLegal.png"
        sCaption = "Printer Setup"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

        'BEGIN UPDATE ROW
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Update Preview</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        ' The NOTE span depends on txt-dkred and textBold in printhelp.css for its colour and
        ' weight.
        sBodyText &= "<div class=""textData"">The update preview button will remove rows or columns of blank pages.  <span class=""txt-dkred textBold"">NOTE:  </span> Update Preview will only remove blank pages when an entire row or entire column is blank.  It cannot remove blank pages inside a pattern that are necessary to creating the full size pattern.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImagePath & "PrintUpdatePreviewBefore.png"
        sCaption = "Update Print Preview"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
        sImageName = sImagePath & "PrintUpdatePreviewAfter.png"
        sCaption = "Update Print Preview"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

        'BEGIN POP UP MENU
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Pop Up Menu</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textData"">Most of the print screen functions are also available on the pop up menu.  Right mouse click to display the pop up menu.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImagePath & "PrintPopUp.png"
        sCaption = "Pop Up Menu"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

        'BEGIN MIDDLE MOUSE BUTTON
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Middle Mouse Button</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div class=""textData"">If you have a three button mouse with a middle mouse button or a scroll wheel, you can select or deselect pages to print by clicking the middle mouse button or clicking down on the scroll wheel.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sImageName = sImagePath & "MiddleMouse.png"
        sCaption = "Middle Mouse Button"
        If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

        sBodyText &= "<tr>" & vbCrLf
        ' Two blank rows pad the end of the content table before the footer.
        sBodyText &= "<td colspan=""3"">&nbsp;</td>"
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">&nbsp;</td>"
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>"    'end content table

        'BEGIN BOTTOM BORDER TABLE
        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div><img src=""images/grdGrayLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText &= "<div class=""textFooter"">Copyright: 1995-Present Example Patterns Co.  All rights reserved.</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>" & vbCrLf

        sBodyText &= "</body>"
        sBodyText &= "</html>"

        ' False opens for overwrite, so each call replaces the previous file rather than adding to
        ' it. The writer is created before the Try, so if the file cannot be opened the exception
        ' goes straight to the caller with nothing to dispose.
        sw = New IO.StreamWriter(gsPrintHelpHTML, False)
        Try
            With sw
                .WriteLine(sBodyText)
            End With
        Finally
            ' Runs even if WriteLine throws, so the file handle is released and the help file is
            ' not left locked.
            sw.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Same layout as PlacePrintHelpImageBelow, but the green divider comes above the screenshot
    ''' instead of below it, and there is no leading spacer row. Library overviews therefore open
    ''' each image with a divider. Output goes to the module-level sBodyText.
    ''' </summary>
    Friend Sub PlaceHelpImageBelow(sImageName As String, sCaption As String)

        If System.IO.File.Exists(sImageName) Then

            Dim oImage As System.Drawing.Bitmap = New Bitmap(sImageName)

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
            sBodyText = sBodyText & "<div><img src=""images/grdGreenLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
            ' The width and height come from the bitmap loaded above. The src is the path as
            ' given, and the caption below is inserted as raw HTML.
            sBodyText = sBodyText & "<div><img src=""" & sImageName & """class=""center""alt="""" width=""" & oImage.Width & """ height=""" & oImage.Height & """ /></div>" & vbCrLf
            If sCaption <> "" Then
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textCenter txt-lg textBold"">" & sCaption & "</div>" & vbCrLf
            End If
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

    End Sub

End Module
