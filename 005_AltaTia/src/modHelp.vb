' p005 added: members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports CADEngineCameo
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Commands
Imports System.IO

Partial Module modHelp

    ''' <summary>
    ''' Builds the whole print screen help page as one string and writes it to gsPrintHelpHTML. Each
    ''' option gets a label row and a description row, followed by its screenshots in the order
    ''' listed.
    ''' </summary>
    Friend Sub GeneratePrintScreenHelpHTML()

        Dim sHelpImageName As String = ""
        ' The trailing backslash is required because each file name is appended directly, for
        ' example "...\Help\Images\PrintScreen\PrintScale.png".
        Dim sHelpImagePath As String = gsSystemPath & "\Help\Images\PrintScreen\"

        ' This is relative to the folder of the written HTML file, not to gsSystemPath, so an
        ' images folder must sit beside the output file.
        sBorderImage = "images/grdBlueLg.png"

        ' Module fields keep their values between calls, so both are cleared first. sCaption is
        ' never set again in this method, so no print screenshot gets a caption.
        sBodyText = ""
        sCaption = ""

        ' Create HTML
        sBodyText = sBodyText & "<!doctype html>" & vbCrLf
        sBodyText = sBodyText & "<html>" & vbCrLf
        sBodyText = sBodyText & "<head>" & vbCrLf
        sBodyText = sBodyText & "<title>Print Help</title>" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        ' The stylesheet is also resolved relative to the output file, so printhelp.css must be in
        ' the same folder as gsPrintHelpHTML.
        sBodyText = sBodyText & "<link href=printhelp.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText = sBodyText & "</head>" & vbCrLf
        sBodyText = sBodyText & "<body>" & vbCrLf

        sBodyText = sBodyText & "<table>"

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt=""""" & """ /></div>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textHeader"">Print Screen Help</div>" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt=""""" & """ /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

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
        ' Each description row is appended before its images are placed, because the Place method
        ' appends at the current end of sBodyText. Moving a call moves the screenshot on the page.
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
        sHelpImageName = sHelpImagePath & "PrintMiddleMouse.png"
        PlacePrintHelpImageBelow(sHelpImageName, sCaption)

        'Generate the page footer
        sBodyText = sBodyText & "<table>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""images/grdGrayLg.png""class=""center""alt="""""" /></div>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textFooter"">Copyright: 1995-Present Example Software, Inc.  All rights reserved.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "</table>" & vbCrLf

        ' This closes the table opened before the header row.
        sBodyText = sBodyText & "</table>"

        sBodyText = sBodyText & "</body>"
        sBodyText = sBodyText & "</html>"

        ' Passing False overwrites any earlier file instead of appending to it. StreamWriter
        ' writes UTF-8 by default, which matches the charset declared in the page head.
        Using Writer As New StreamWriter(gsPrintHelpHTML, False)
            Writer.WriteLine(sBodyText)    ' create HTML
        End Using
    End Sub

   Private sBorderImage As String = ""
   Private sBodyText As String = ""
   Private sImageName As String = ""
   Private ReadOnly sImagePath As String = gsSystemPath + "\Help\Images\"
   Private sCaption As String = ""


    ''' <summary>
    ''' Appends a spacer row, the screenshot and an optional caption, and then a green divider, to
    ''' the module-level sBodyText. The sCaption parameter hides the module field of the same name.
    ''' </summary>
    Friend Sub PlacePrintHelpImageBelow(sImageName As String, sCaption As String)

        ' When the file is missing, nothing is added at all, so a page still builds when some
        ' screenshots are absent.
        If System.IO.File.Exists(sImageName) Then

            ' The bitmap is loaded only to read its pixel size. That size is written into the tag
            ' so the browser shows the screenshot at its native size.
            Dim oImage As System.Drawing.Bitmap = New Bitmap(sImageName)

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
            ' The src is the file path exactly as passed in, usually an absolute local path, while
            ' the divider images use paths relative to the page. The caption is inserted without
            ' encoding, so any markup characters in it take effect.
            sBodyText = sBodyText & "<div><img src=""" & sImageName & """class=""center""alt="""" width=""" & oImage.Width & """ height=""" & oImage.Height & """ /></div>" & vbCrLf
            ' An empty caption skips both the spacer and the caption line, not just the text.
            If sCaption <> "" Then
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textCenter txt-lg textBold"">" & sCaption & "</div>" & vbCrLf
            End If
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
            sBodyText = sBodyText & "<div><img src=""images/grdGreenLg.png""class=""center""alt="""""" /></div>" & vbCrLf
            sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

    End Sub

   ''' <summary>
   ''' Writes the complete help page for one topic. sModule picks the topic group and sHelpItem
   ''' picks the topic within it. An unknown sModule produces the welcome page instead.
   ''' </summary>
   Friend Sub GenerateIndexHelpHTML(ByVal sModule As String, sHelpItem As String)
      sBorderImage = "images/grdBlueLg.png"
      ' Clear the buffer first, because the module-level field would otherwise carry the page from
      ' the previous call into this one.
      sBodyText = ""
      sBodyText += "<!doctype html>" + vbCrLf
      sBodyText += "<html>" + vbCrLf
      sBodyText += "<head>" + vbCrLf
      sBodyText += "<title>Cameo Help</title>" + vbCrLf
      ' Asks Internet Explorer based renderers to use their newest document mode instead of a
      ' compatibility mode.
      sBodyText += "<meta http-equiv=" + Chr(34) + "X-UA-Compatible" + Chr(34) + " content=" + Chr(34) + "IE=edge,chrome=1" + Chr(34) + " >" + vbCrLf
      sBodyText += "<meta http-equiv=" + Chr(34) + "Content-Type" + Chr(34) + " content=" + Chr(34) + "text/html; charset=utf-8" + Chr(34) + ">" + vbCrLf
      sBodyText += "<link href=help.css rel=" + Chr(34) + "stylesheet" + Chr(34) + " type=" + Chr(34) + "text/css" + Chr(34) + ">" + vbCrLf
      sBodyText += "</head>" + vbCrLf
      sBodyText += "<body>" + vbCrLf
      sBodyText += "<table>"
      sBodyText += "<tr>" + vbCrLf
      sBodyText += "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" + vbCrLf
      ' The same border image goes above and below the title, framing the header.
      sBodyText += "<div>" + "<img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
      sBodyText += "<div class=" + Chr(34) + "textHeader" + Chr(34) + ">Cameo Help</div>" + vbCrLf
      sBodyText += "<div>" + "<img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
      sBodyText += "</td>" + vbCrLf
      sBodyText += "</tr>" + vbCrLf
      sBodyText += "<tr>" + vbCrLf
      sBodyText += "<td class=" + Chr(34) + "textStepBody" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">" + vbCrLf
      Select Case sModule
         ' The module field sBodyText is passed in, so the topic helpers append after the header
         ' written above. GetBRITELORHelpItem takes it ByRef, so its additions land in this same buffer
         ' before the closing rows are added.
         Case "SysMgr" : GetSysMgrHelpItem(sHelpItem, sBodyText)
         Case "Measures" : GetMeasuresHelpItem(sHelpItem, sBodyText)
         Case "SM" : GetStyleMgrHelpItem(sHelpItem, sBodyText)
         Case "Specs" : GetSpecsHelpItem(sHelpItem, sBodyText)
         Case "GRD" : GetGRDHelpItem(sHelpItem, sBodyText)
         Case "MTF" : GetMTFHelpItem(sHelpItem, sBodyText)
         Case "LYT" : GetLYTHelpItem(sHelpItem, sBodyText)
         Case "PRN" : GetPrintHelpItem(sHelpItem, sBodyText)
         Case "PDS" : modPDSHelp.GetPDSHelpItem(sHelpItem, sBodyText)
         Case "LIB" : modLibraryHelp.GetLibraryIndexHelpItem(sHelpItem, sBodyText)
         Case "BRITELOR" : GetBRITELORHelpItem(sHelpItem, sBodyText)
         ' This covers any module code not listed above. It shows a prompt to pick a topic,
         ' followed by the welcome screenshot.
         Case Else : sBodyText += "<div>" + "<span class=" + Chr(34) + "txt-lg" + Chr(34) + ">" + "Please select a help topic from the list." + "</span>" + "</div>" + vbCrLf
            sBodyText += "<div>&nbsp;</div>" + vbCrLf
            sBodyText += "<div>&nbsp;</div>" + vbCrLf
            sImageName = sImagePath + "SysMgrHelp\CameoWelcome.png" : sCaption = ""
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
      End Select
      sBodyText += "</td>" + vbCrLf
      sBodyText += "</tr>" + vbCrLf
      sBodyText += "<tr>" + vbCrLf
      sBodyText += "<td colspan=" + Chr(34) + "3" + Chr(34) + ">" + "&nbsp;" + "</td>"
      sBodyText += "</tr>" + vbCrLf
      sBodyText += "<tr>" + vbCrLf
      sBodyText += "<td colspan=" + Chr(34) + "3" + Chr(34) + ">" + "&nbsp;" + "</td>"
      sBodyText += "</tr>" + vbCrLf
      sBodyText += "</table>"
      sBodyText += "<table>" + vbCrLf
      sBodyText += "<tr>" + vbCrLf
      sBodyText += "<td>" + vbCrLf
      ' The footer uses the gray rule instead of the blue border used in the header.
      sBodyText += "<div>" + "<img src=" + Chr(34) + "images/grdGrayLg.png" + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
      sBodyText += "<div class=" + Chr(34) + "textFooter" + Chr(34) + ">" + "Copyright: 1995-Present Contoso Ltd.  All rights reserved." + "</div>" + vbCrLf
      sBodyText += "</td>" + vbCrLf
      sBodyText += "</tr>" + vbCrLf
      sBodyText += "</table>" + vbCrLf
      sBodyText += "</body>"
      sBodyText += "</html>"
      ' Passing False overwrites gsHelpHTML on every call rather than appending to it.
      ' StreamWriter writes UTF-8 by default, which matches the charset declared in the head. The
      ' relative help.css and images/ links resolve against that file's folder.
      Using objWriter = New StreamWriter(gsHelpHTML, False)
         objWriter.WriteLine(sBodyText)
      End Using
   End Sub

    ''' <summary>
    ''' Appends one help page for the home-screen topic sHelpItem to sBodyText and queues its
    ''' screenshots through PlaceHelpImageBelow. sBodyText is only appended to, so whatever the
    ''' caller already holds stays in front. The topic is also the page heading, so the same string
    ''' chooses the branch below and is shown to the user.
    ''' </summary>
    Friend Sub GetSysMgrHelpItem(ByVal sHelpItem As String, ByRef sBodyText As String)

        ' sImageName and sCaption are module-level, not locals. Clearing them here keeps an image
        ' or caption from an earlier call from reaching the tail check after the Select. That
        ' matters most for "Reference Card", which sets neither.
        sImageName = ""
        sCaption = ""
        ' Every page, including the fallback, starts with a blank line, a large dark-blue heading
        ' holding the topic text, and another blank line.
        sBodyText += "<div>&nbsp;</div>" & vbCrLf
        ' sHelpItem goes into the markup as given. A topic that contains HTML characters becomes
        ' part of the heading markup.
        sBodyText += "<div><span class=""txt-lg txt-dkblue""><strong>" & sHelpItem & "</strong></span></div>" & vbCrLf
        sBodyText += "<div>&nbsp;</div>" & vbCrLf

        ' Each Case lists every topic string that leads to the same page. To add a new name for an
        ' existing page, add it to that Case's list instead of copying the branch. Any string not
        ' listed, the empty string included, falls through to Case Else.
        Select Case sHelpItem
            Case "System Manager", "Home Screen"
                sBodyText += "<div>The Cameo Home screen provides links to all program functions, instruction guides, articles, videos, tutorials, technical support, and updates.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>To access a desired feature or function, simply click on it on the Home screen.  If you have not purchased Made to Fit, Grading, Marker Layout, or any of the Pattern Libraries, these modules will open in evaluation mode.  You will be able to view and use all of the functions in the module except that they will not print or save.</div>" & vbCrLf

                ' The group headings and divider images go inside this single list, so the page
                ' stays one list from Pattern Manager to Top Toolbar and closes only before the
                ' screenshot is set.
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<div><span class=""txt-med txt-dkgray""><strong>Pattern Manager</strong></span></div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Pattern Design:</strong></span> launches the Pattern Design module for creating and editing patterns.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Made to Fit:</strong></span> launches the Made to Fit module for altering styles to client measurements for custom fit.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Grading:</strong></span> launches the Grading module for creating graded nests in standard sizes.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Marker Layout:</strong></span> launches the Marker Layout mopdule to create markers, cutting guides, and determine yardage requirements.</li>" & vbCrLf

                ' The divider image path is relative. It resolves against wherever the generated
                ' page is loaded from, not against sImagePath.
                sBodyText += "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
                sBodyText += "<div><span class=""txt-med txt-dkgray""><strong>Style Manager</strong></span></div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Style Sheets:</strong></span> displays the screen for creating style sheets.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Style Pattern Sheets:</strong></span> displays the screen for creating pattern sheets.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Materials Sheets:</strong></span> displays the screen for materials and vendor records.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Specification Sheets:</strong></span> displays the screen for creating garment specifications, sewing specifications, pattern specifications, and costing sheets.</li>" & vbCrLf

                sBodyText += "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
                sBodyText += "<div><span class=""txt-med txt-dkgray""><strong>Pattern Libraries</strong></span></div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Fit Garments:</strong></span> launches the Fit Garments module for drafting fit garments for women, men, and children.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Women's Day Wear:</strong></span> provides access to the Women's Daywear library.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Women's Knit Wear:</strong></span> provides access to the Women's Knit Wear library.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Women's Body Wear:</strong></span> provides access to the Women's Body Wear library.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Men's Wear:</strong></span> provides access to the Men's Wear library.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Children's Wear:</strong></span> provides access to the Children's Wear library.</li>" & vbCrLf

                sBodyText += "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
                sBodyText += "<div><span class=""txt-med txt-dkgray""><strong>Utilities</strong></span></div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Measurements:</strong></span> launches the Measurements data entry module for storing client and base measurement charts used in Made to Fit, Grading, and the Pattern Libraries.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Client Information:</strong></span> launches the Client Information module for storing client contact information.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Settings:</strong></span> accesses the program’s settings, alerts, back up utility, garment types, seasons, company information screens, program updates, and upgrade wizard.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Activation:</strong></span> displays the program activation screen for activating new modules and libraries and deactivating your program to move it to a new computer.</li>" & vbCrLf

                sBodyText += "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
                sBodyText += "<div><span class=""txt-med txt-dkgray""><strong>Top Toolbar</strong></span></div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Reports:</strong></span>  launches the Cameo Report Editor.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Folder:</strong></span> opens the program folder C:\Cameo 7.0 where all of the program and user files reside.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Help:</strong></span> launches the Cameo Help system.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Exit:</strong></span> closes the program.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                ' sImagePath is joined directly to a subfolder name, so it must end with a path
                ' separator. For example, "...\Images\" gives
                ' "...\Images\SysMgrHelp\CameoHome.png". This page has one screenshot, placed by
                ' the shared check after the Select.
                sImageName = sImagePath & "SysMgrHelp\" & "CameoHome.png"
                sCaption = "Cameo Home Screen"


            ' The Help page places several screenshots. Each one except the last is passed to
            ' PlaceHelpImageBelow as soon as it is set. The last is only assigned, and the shared
            ' check after the Select places it. Calling PlaceHelpImageBelow for the last one here
            ' as well would place it twice.
            Case "Program Help", "Help"
                sBodyText += "<div>The Help button found on most Cameo screens launches the Cameo Help scren.  On this screen, you can access the following types of help.</div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Contents:</strong></span> displays the on screen help organized by module.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Index:</strong></span> displays the help contents organized in alphabetical order.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Learning Cameo:</strong></span> displays a list of all Cameo written step by step projects.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Pattern Classes:</strong></span> displays a list of beginning and advanced flat pattern classes.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Articles:</strong></span> displays a list of informative articles and tutorials written by our support staff.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Videos:</strong></span> displays the list of videos to help you learn to use your program.  The list of videos displayed will vary in each module.</li>" & vbCrLf
                sBodyText += "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Program Help Guide:</strong></span> opens the Cameo Help Guide in PDF format in Adobe Reader.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Settings Guide:</strong></span> opens the Cameo Pattern Libraries and Fit Garments Design and Fit Settings Guide in PDF format in Adobe Reader.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Measuring and Fit Guide:</strong></span> opens the Cameo Guide for taking body measurements and evaluating the fit of your garments in PDF format in Adobe Reader.</li>" & vbCrLf
                sBodyText += "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Support Ticket:</strong></span> opens the form for requesting technical support to provide sufficient information for assistance.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>EULA:</strong></span> displays the Cameo End User License Agreement.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                ' These notes follow the closed list, so they appear as ordinary paragraphs.
                sBodyText += "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Check the Browser setting on the toolbar to view the lessons, classes, and articles outside of the program in your default web browser (Firefox, Chrome, Edge, etc.)</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Check the WMP setting on the toolbar to view the videos outside of the program in Windows Media Player.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Press the Print button on the toolbar to print the current lesson, class, or article.</div>" & vbCrLf

                ' Screenshots are placed in the order they are assigned here: home screen, help
                ' screen, the tabs, the PDF guides, and last the videos tab.
                sImageName = sImagePath & "Learning\GettingStarted\" & "CameoHomeHelp.png"
                sCaption = "Cameo Home Screen"
                ' sImageName was just built from sImagePath plus a literal, so this test passes
                ' here. It repeats the form of the check after the Select.
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If

                sImageName = sImagePath & "Learning\GettingStarted\" & "CameoHelpScreen.png"
                sCaption = "Cameo Help Screen"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                sImageName = sImagePath & "Learning\GettingStarted\" & "CameoContentsTab.png"
                sCaption = "Cameo Contents Help"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If

                sImageName = sImagePath & "Learning\GettingStarted\" & "CameoIndexTab.png"
                sCaption = "Cameo Index Help"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If

                sImageName = sImagePath & "Learning\GettingStarted\" & "CameoLearningTab.png"
                sCaption = "Learning Cameo"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If

                sImageName = sImagePath & "Learning\GettingStarted\" & "CameoClassesTab.png"
                sCaption = "Cameo Pattern Classes"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If

                sImageName = sImagePath & "Learning\GettingStarted\" & "CameoArticlesTab.png"
                sCaption = "Cameo Articles and Tutorials"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If

                sImageName = sImagePath & "Learning\GettingStarted\" & "CameoHelpGuides.png"
                sCaption = "Cameo PDF Help Guides"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If

                ' The videos tab is the last screenshot for this topic. It is left in sImageName
                ' and sCaption for the shared check after the Select.
                sImageName = sImagePath & "Learning\GettingStarted\" & "CameoVideosTab.png"
                sCaption = "Cameo Tutorial Videos"

            ' The contact text ends before the image is assigned. The time-zone map is the only
            ' screenshot for this topic and is placed after the Select.
            Case "Technical Support", "Customer Care"
                sBodyText += "<div>As a registered user, you are entitled to technical support provided free of charge.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>We would greatly appreciate that you take the time to contact us before you become frustrated.  We can often solve the problem in a matter of minutes.  We are definitely here to help you!</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>Our telephone support is available Monday through Friday from 9:00 AM to 4:30 PM Central Time USA.</div>" & vbCrLf
                sBodyText += "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
                sBodyText += "<div>Available support methods include:</div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Telephone support: 555-0100</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">E-mail support: support@patternsoft.example </li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Website: www.patternsoft.example</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                sImageName = sImagePath & "SysMgrHelp\" & "TimeZoneMap.gif"
                sCaption = "Time Zone Map"

            ' The image and caption are set before the body text. Order does not matter here
            ' because nothing is placed until the shared check after the Select.
            Case "Technical Support Report", "Support Ticket"
                sImageName = sImagePath & "SysMgrHelp\" & "SupportTicket.png"
                sCaption = "Support Ticket Screen"
                sBodyText += "<div>A Technical Support Report Form has been provided for your convenience and to speed the support process.  Please complete the form and email to support@patternsoft.example.  Technical support is often provided on weekends and evenings through email.  Using the Technical Support Report Form will ensure that we have sufficient information to provide assistance. </div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To use this form, choose Program Help from the Cameo System Manager and then click on Technical Support.  Click the link to submit a technical support report and the the Technical Support Report screen will appear.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">The Registered User, Telephone, Email, and Customer ID fields will be filled in.  You can make changes to the Telephone and Email fields, if desired.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Enter the Cameo module that is generating the error message.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Enter any error messages in the Error Messages field.  You can open the Cameo Error Log by pressing the Log button.  Copy and paste the contents of the error log into the Error Messages field, if applicable.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Enter any additional comments that you wish to provide in the Comments field.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To email this form, press the Email button.  If you have a client-based email program such as Eudora or Thunderbird, your default E-mail program should launch with the Mail To Address and the Reply Address set.  The error information, comments, and Customer ID should appear in the body of the message.  Send the E-mail to support@patternsoft.example.  </li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">If you use web-based email such as yahoo.com, gmail.com, or hotmail.com, you will need to save the report to a Notepad .txt file.  To create a Notepad file that can be emailed or faxed, press the Export button.  Attach the text file to an email or copy and paste the contents directly into the body of an email and send to support@patternsoft.example.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf

            ' Four topic names lead to one activation page. Three screenshots follow: activating
            ' new modules, moving to a new computer, and returning the program. The first two are
            ' placed inline and the third by the shared check.
            Case "Product Activation", "Activating New Modules", "Moving to New Computer", "Return for Refund"
                sBodyText += "<div>The Product Activation screen provides access to all product activation functions including activating new modules and libraries, moving your program to a new computer, and generating an RMA # to return your program for a refund if you are within the guarantee time period.</div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Launch Cameo, click on Activation on the left side of the Home screen.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To activate new modules or libraries, enter your Product Key and press Activate.  If your computer is not connected to the internet, you will need to follow the on-screen instructions for activating manually via telephone or email.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To move Cameo to a new computer, click on the Move to New Computer tab. Enter your Product Key and press the Lock button.  Install the program on your new computer and use the Product Key to activate it.  </li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">If you are returning the product for a refund, follow the instructions that will appear upon pressing the RMA # button.  You must generate the RMA # within the guarantee time period.  NO refund will be given without an RMA #.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span> Once you have locked your program, it cannot be unlocked on the same computer without reinstalling.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf

                sImageName = sImagePath & "SysMgrHelp\" & "Activation1.png"
                sCaption = "Activating New Modules"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If

                sImageName = sImagePath & "SysMgrHelp\" & "Activation2.png"
                sCaption = "Moving Your Program to a New Computer"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If

                ' The last activation screenshot is only assigned. The shared check after the
                ' Select places it.
                sImageName = sImagePath & "SysMgrHelp\" & "Activation3.png"
                sCaption = "Return Your Program"

            ' The screenshot is assigned first and placed after the body text has been appended,
            ' through the shared check.
            Case "System Settings", "System Tools"
                sImageName = sImagePath & "SysMgrHelp\" & "SMSettings.png"
                sCaption = "System Settings"
                sBodyText += "<div>Settings provides access to global system settings, the back up utility, company information, garment types, seasons settings, program updates, and the upgrade wizard.  Choose Settings on the left side of the Cameo Home screen.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>The following settings can be made for the Cameo program on the System Settings screen.  Please note that these settings can be changed at any time.</div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                ' The text says patterns are computed in inches and centimeters are for display
                ' only. Keep this help line consistent with any change to how units are handled.
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Display Units:</strong></span> sets the default unit of measure for the program.  Units can be set to either inches or centimeters.   NOTE:  This program uses inches internally to calculate and draft patterns.  Use of centimeters is for display purposes only.  There will be some rounding and measuring differences when using centimeters.  These differences will not affect the fit of the patterns.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Body Type:</strong></span> Cameo requires you to select a Body Type for the various applications to function properly.  The Body Types are Women, Men, and Children. Although any Body Type may be chosen at any time while using the program, the Body Type chosen here will be the default item highlighted in future lists.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Program Skin:</strong></span> select the desired program skin from the drop down box.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Settings:</strong></span> ""Always run in touch screen mode"".  When enabled, Touch Screen Mode tells the program that you are using a device with a touch screen.  Additional buttons will be available for devices with touch screens.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Settings:</strong></span> ""Always include optional data on charts and summaries"".  When checked, any optional data entered and saved on the measurements chart screen will appear when printing the measurement chart and the style sumamries.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Print Settings:</strong></span> determines the settings used for printing patterns  See the section on Printing for further details of on each setting.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf

            ' This page has a single screenshot, placed by the shared check after the Select.
            Case "Program Updates", "Updates"
                sImageName = sImagePath & "SysMgrHelp\" & "SMUpdates.png"
                sCaption = "Program Updates"
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>Cameo automatically checks for new updates if you have an internet connection.  If it detects a new update, you will be prompted to download and install the update.  If you choose to install the update later, you can access the update by launching the program and choosing System Tools from the Home screen.  Click on the Updates tab.</div>" & vbCrLf

            ' The text says the backup reminder appears every tenth launch. Keep it in step with
            ' the code that shows that alert.
            Case "Program Alerts", "Alerts"
                sImageName = sImagePath & "SysMgrHelp\" & "SMAlerts.png"
                sCaption = "Program Alerts"
                sBodyText += "<div>Program alerts are useful messages and reminders that you can choose to display. Check the On/Off box next to each desired alert.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>Check the Back Up Files and Databases check box if you want to be reminded to back up databases and files.  The reminder will be displayed every tenth time the program is launched.</div>" & vbCrLf

            ' The backup page ends with four screenshots: the backup tab, then the program,
            ' Patterns and Styles folders. The first three are placed inline and the Styles folder
            ' view by the shared check.
            Case "Back Up Files"
                sBodyText += "<div>Back Up backs up the databases and folders that house your measurement charts, settings, styles, and pattern files.  We highly recommend that you back up your program files on a regular  basis. To avoid losing your data, choose System Tools from the Home screen and click on the Back Up tab.  To back up your files...</div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Click the Browse button and browse to the location where you wish to save the files.  This location can be another drive, floppy disk, or CD depending upon your computer’s capabilities.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Once you have specified the back up location, press the Back Up button.  The Databases, Patterns, and Styles folders will be copied to the specified location.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Cameo will also back up the Databases, Patterns, and Styles folders to the specified location each time you exit Cameo.  If the selected location is an external drive, make certain to connect it before exiting Cameo.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To set Auto Backup, check the Auto Backup box and specify an interval for backing up.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To restore the back up file, open Windows Explorer or My Computer and browse to the location where you saved the files.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Copy and paste the Databases, Patterns, and Styles folders into the correct Cameo folder making certain to overwrite the existing folders.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                sImageName = sImagePath & "SysMgrHelp\" & "SMBackup.png"
                sCaption = "Back Up Files"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' The "File Management" case repeats these folder screenshots and captions. Edit
                ' the two places together so the pages stay the same.
                sImageName = sImagePath & "SysMgrHelp\" & "CameoFolders1.png"
                sCaption = "Cameo Program Folder"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                sImageName = sImagePath & "SysMgrHelp\" & "CameoFolders2.png"
                sCaption = "Cameo Patterns Folder"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' The last backup screenshot is left for the shared check after the Select.
                sImageName = sImagePath & "SysMgrHelp\" & "CameoFolders3.png"
                sCaption = "Cameo Styles Folder"

            ' The text says the company details and logo appear in every HTML report. This page
            ' only describes that and does not check it.
            Case "Company Info"
                sImageName = sImagePath & "SysMgrHelp\" & "SMCompany.png"
                sCaption = "Company Information"
                sBodyText += "<div>Enter the address and telephone information for your company in the boxes provided.  A logo may be added by clicking on the Logo button.  Browse to the directory where the logo file is located.  You may open a .png, .bmp., or a .jpg for your logo.  This information will appear in all HTML reports generated by the program.</div>" & vbCrLf

            ' Each of these three settings pages, garment types, seasons and company information,
            ' has one screenshot that the shared check places.
            Case "Garment Types"
                sImageName = sImagePath & "SysMgrHelp\" & "SMGarments.png"
                sCaption = "Garment Types"
                sBodyText += "<div>Set the body type to Women, Men, or Children.  The list on the right will appear in the Style Manager drop-down boxes where garment type choices are made.  Delete any garment types that you do not produce.  You may add other garment types as needed.  Garment types for Made to Fit and Measurement Grading are preset and cannot be changed.</div>" & vbCrLf

            Case "Seasons"
                sImageName = sImagePath & "SysMgrHelp\" & "SMSeasons.png"
                sCaption = "Seasons"
                sBodyText += "<div>The list on the right will appear in Style Manager drop-down boxes where season choices are made.  You can also select to view or manipulate styles by season in other modules.  Delete any seasons that you or your company do not have.  You may add other seasons as needed.</div>" & vbCrLf

            ' The client page places the client screen inline and leaves the client report
            ' screenshot for the shared check after the Select.
            Case "Client Information", "Clients"
                sBodyText += "<div>Client Info provides a screen for entering customer information such as name, address, and telephone.  To enter customer information, press Clients on the toolbar. </div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                ' The note says client records and measurement charts are not linked. Keep it
                ' consistent with how those two modules store data.
                sBodyText += "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>  Client information is in no way connected to the Measurement Chart information. </div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Press the <span class=""txt-med txt-dkgray""><strong>New</strong></span> button to clear the screen and enter a new record.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To add a new client record, enter the client information and press the <span class=""txt-med txt-dkgray""><strong>Save</strong></span> button.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To open an existing client record, select the name from the list box and press the <span class=""txt-med txt-dkgray""><strong>Open</strong></span> button. </li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To delete a client record, select the name from the list box and press the <span class=""txt-med txt-dkgray""><strong>Delete</strong></span> button.  This command CANNOT be undone.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To print a client record, load the record and press <span class=""txt-med txt-dkgray""><strong>Print</strong></span> on the toolbar.  The selected record will open the Print Preview screen.  Choose Print to print the document.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">You can also save client records to a file in the RTF, PDF, or HTML format by clicking on <span class=""txt-med txt-dkgray""><strong>Report</strong></span> on the toolbar. The Report Editor will open.  You can edit the document using the Report Editor's built in functions.  Save the report to the desired format.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To save a photo with the client record, press the Open button below the Client Photo window.  Browse to the location of the desired image and press the Open button on the Open File dialog box.  Press the Save button to save the record.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To clear the photo, press the Clear button below the Client Photo window.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">You can also designate a client record as active or inactive by checking or unchecking the <span class=""txt-med txt-dkgray""><strong>Client Is Active</strong></span> box.  Marking a record as inactive will not delete it.  It will only hide the display of the chart when the Show All Clients box is unchecked.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Choose to display all records or only active records by checking or unchecking the <span class=""txt-med txt-dkgray""><strong>Show All Clients</strong></span> box.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Press the <span class=""txt-med txt-dkgray""><strong>Done</strong></span> button to return to the Measurement Charts screen.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf

                sImageName = sImagePath & "SysMgrHelp\" & "SMClients.png"
                sCaption = "Client Information Screen"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If

                ' Only assigned here. The shared check places this last client screenshot.
                sImageName = sImagePath & "SysMgrHelp\" & "SMClientsReport.png"
                sCaption = "Client Report"

            ' The folder list below names the installation folders. Keep it in step with the
            ' folders the installer and the backup feature actually use.
            Case "File Management"
                sBodyText += "<div>During the Cameo installation process, the following folders (directories) will be created.  DO NOT delete these folders.  Cameo will not function properly if these folders are deleted. </div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Backup - back up pattern files from Pattern Design.</li>" & vbCrLf
                ' The text names CameoStyles.sdf as the store for measurement charts. Change it if
                ' that file name changes.
                sBodyText += "<li class=""blue-marker"">Charts - measurement chart reports and  chart photos.  Measurement charts are stored in the CameoStyles.sdf file and cannot be accessed directly.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Contents - reprints and toolbar layouts.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Databases - all backup .sdf database files.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Drawings - technical drawings for pattern libraries.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Examples - Cameo tutorial project file.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Help - on-screen help and .PDF formatted files.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Movies - movie tutorials.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Patterns - patterns and symbols you create with Cameo.  All files saved from the pattern libraries will be automatically saved in the Patterns folder corresponding to the body type and selected garment type.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Styles/Images - drawings and illustrations used in the Cameo reports.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Styles/Layouts - saved layout files.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Styles/Patterns - base patterns, tagged and ruled patterns, and client and graded patterns.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Styles/Reports - client reports, material reports, rule tables, garment specifications, sewing specifications, costing reports, style reports, pattern library summaries and vendor reports.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">TechDrawings - technical drawings created in Line for Line.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>We highly recommend that you back up all Cameo  user-created files on a regular basis.  Cameo user-created files are stored in three folders - Databases, Styles, and Patterns.  Backing up the files in these three folders will prevent loss of work due to computer crashes.  You can also share  pattern files, markers, images, and reports with others in your company or transfer your entire Cameo user-created files to another computer by saving the contents of these three folders and copying them to the Cameo folder on the new computer.  See Back Up Files.</div>" & vbCrLf

                ' The same three folder screenshots as in "Back Up Files", in the same order. The
                ' Styles folder view is left for the shared check.
                sImageName = sImagePath & "SysMgrHelp\" & "CameoFolders1.png"
                sCaption = "Cameo Program Folder"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                sImageName = sImagePath & "SysMgrHelp\" & "CameoFolders2.png"
                sCaption = "Cameo Patterns Folder"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                sImageName = sImagePath & "SysMgrHelp\" & "CameoFolders3.png"
                sCaption = "Cameo Styles Folder"

            ' This page is text only and sets no image, so the check after the Select finds
            ' sImageName empty and places nothing.
            Case "Textbooks", "Patternmaking Textbooks", "Grading Textbooks"
                sBodyText += "<div>Recommended Patternmaking Texts</div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Author, A. (2016) Digital Flat Pattern: The Apparel Designer's Handbook. Pattern Software, Inc. Anytown, ST</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Armstrong, H. (2000). Patternmaking for Fashion Design, 3rd Edition. Upper Saddle River, NJ: Prentice Hall.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Handford, J. (1984) Professional Patternmaking for Designers: Womens Wear and Mens Casual Wear. Redondo Beach, CA: Plycon Press.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Hollen, N. and Kundel, C. (1993)  Patternmaking by the Flat Pattern Method. 7th Edition. New York: Macmillan Publishing Co.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Roberts, E. and Onishenko, G.(1985) Fundamentals of Men's Fashion Design: A Guide to Casual Clothes. 2nd Edition. New York: Fairchild Publications.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Kawashima, M.(1980). Fundamenals of Men's Fashion Design: A Guide to Tailored Clothes. 1st Edition. New York: Fairchild Publications.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Jaffe, H. and Rosa, R. (1990). Childrenswear Design. 2nd Edition.  New York: Fairchild Publications.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Aldrich, W.  (1997). Metric Pattern Cutting for Menswear.  3rd Edition.  Oxford, England:  Blackwell Science.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Arendse, M. (2000). Couture Bridalwear: Pattern Layout and Design.  Washington, D.C.: Brassey, Inc.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                sBodyText += "<div>Recommended Grading Texts</div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Handford, J. (1980). Professional Pattern Grading for Women's Men's and Children's Apparel.  Redondo Beach, CA: Plycon Press.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Price, J. and Zamkoff, B. (1996).Grading Techniques for Fashion Design.  New York: Fairchild Publications.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf

            ' This topic opens an external PDF instead of showing a page. The body gets only the
            ' heading and no image.
            Case "Reference Card"
                ' gsSystemPath is joined to "\Help\...", which begins with a separator. So
                ' gsSystemPath must not end with one, which is the opposite of how sImagePath is
                ' joined. If the file is missing, nothing is opened and no message is added.
                If System.IO.File.Exists(gsSystemPath & "\Help\CameoPDSRefCard.pdf") Then
                    ' Process.Start with a document path opens it in the program Windows
                    ' associates with .pdf. An exception thrown here, for example when no program
                    ' is associated, is not caught in this method.
                    System.Diagnostics.Process.Start(gsSystemPath & "\Help\CameoPDSRefCard.pdf")
                End If

            ' Two Upgrade Wizard screenshots: the tab on the Settings screen is placed inline, and
            ' the wizard itself by the shared check.
            Case "Upgrade Wizard"
                sBodyText += "<div>The Cameo Upgrade Wizard converts databases, patterns, and styles from Cameo v4 or v5 to Cameo v6.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>We highly recommend you complete the steps in the order listed below to ensure that your data is upgraded correctly.</div>" & vbCrLf
                sBodyText += "<ul>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Download and install the final Cameo v5 or v6 update.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Back up the Cameo v5 or Cameo v6 Databases, Patterns, and Styles folders as instructed in the Cameo v5 User's Guide.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Run the Cameo v7 Upgrade Wizard BEFORE adding new styles to Cameo v7.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To run the Cameo Upgrade Wizard, launch Cameo v7 and choose Settings on the left side of the Home screen..</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Click on the Upgrade Wizard tab on the Settings screen.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Click on the Launch Upgrade Wizard button.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Be certain Cameo v7 is closed prior to running the Cameo Upgrade Wizard.</strong></span></li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Browse to select the location of the Cameo v5 or Cameo v6 program, if different from C:\Cameo 5.0 or C:\Cameo 6.0.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Select the desired items and press the Upgrade button.  Depending upon the amount of data, this process may take several minutes.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">After running the Upgrade Wizard, launch Cameo v7 and review style sheets, pattern sheets, materials, clients, measurement charts, grade rule tables, layouts and markers BEFORE adding new items to Cameo v7.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Contact Technical Support if there are any issues with upgrading your data and patterns prior to adding new styles in Cameo v7.</strong></span></li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                sImageName = sImagePath & "SysMgrHelp\" & "SMUpgrade1.png"
                sCaption = "Upgrade Wizard on Setting Screen"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If

                sImageName = sImagePath & "SysMgrHelp\" & "SMUpgrade2.png"
                sCaption = "Upgrade Wizard"

            ' The Browser and WPM topics reuse the Learning and Videos tab screenshots from the
            ' Help page, with their own captions.
            Case "Browser"
                sBodyText += "<div>When selected, the Browser setting on the Cameo Help screen displays the Cameo articles and lessons in your default web browser (Firefox, Chrome, Edge, etc).</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>This setting allows you to view the articles and lessons outside of the program.</div>" & vbCrLf
                sImageName = sImagePath & "Learning\GettingStarted\" & "CameoLearningTab.png"
                sCaption = "View Articles in Web Browser"

            ' The topic string here is "WPM". A caller that asks for this page must pass exactly
            ' that label, or it will get the fallback page.
            Case "WPM"
                sBodyText += "<div>When selected, the WPM setting on the Cameo Help screen launches the Cameo tutorial videos in Windows Media Player.  </div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>This setting allows you to view the tutorial videos outside of the program.</div>" & vbCrLf
                sImageName = sImagePath & "Learning\GettingStarted\" & "CameoVideosTab.png"
                sCaption = "View Videos in Windows Media Player"

            ' The report editor page has one screenshot, placed by the shared check after the
            ' Select.
            Case "Report Editor"
                sImageName = sImagePath & "SysMgrHelp\" & "SMReportEditor.png"
                sCaption = "Cameo Report Editor"
                sBodyText += "<div>The Cameo Report Editor provides basic word processing functions for editing Cameo Client, Measurement Chart, Style, Material, and Spec Sheet reports.</div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Reports can be saved to the .RPT Cameo native format, the .DOCX Microsoft Word document format, the .RTF Word document format, the .PDF Adobe Acrobat format, and the .HTML web browser format.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">The Report Editor functions as most any word processor.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">You can cut, copy, and paste text, insert and delete images, edit fonts, font size and color, and make page changes such margins and portrait or landscape orientation.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">For more extensive editing tools, save the report to the .DOCX or .RTF Word document formats and open the report in Microsoft Word.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">The Report Editor will open when you choose Report from the Client Database, Measurement Charts, Style Sheets, Materials Records, and Spec Sheets Report menu.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">You can also access the Report Editor from the Cameo Home screen.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To open a report, choose Open from the top menu and select the report type.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Browse to the location of the report file to open and select it. </li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf

            ' The fallback page, used for any unlisted topic, shows a prompt and the welcome
            ' image.
            Case Else
                sBodyText += "<div><span class=""txt-lg"">Please select a help topic from the list.</span></div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf

                sImageName = sImagePath & "SysMgrHelp\" & "CameoWelcome.png"
                ' The welcome image is placed with an empty caption. It is the only case that sets
                ' an image without a caption.
                sCaption = ""

        End Select

        ' Shared tail check. It places whichever image each case left last in sImageName. The only
        ' case that leaves it empty is "Reference Card"; the "Textbooks" case also leaves it
        ' empty, since it sets no image. Cases that assigned nothing keep the empty values from
        ' the top of the method, so they get no image.
        If sImageName <> "" Then
            PlaceHelpImageBelow(sImageName, sCaption)
        End If

    End Sub

    ''' <summary>
    ''' Appends the heading, instructions and screenshots for one measurement help topic to the
    ''' caller's sBodyText. Inside this sub the name sBodyText means the ByRef parameter, not the
    ''' module field, so every append lands in the caller's string. Topic names must match a Case
    ''' label exactly, or the Case Else welcome text is used.
    ''' </summary>
    Friend Sub GetMeasuresHelpItem(ByVal sHelpItem As String, ByRef sBodyText As String)

        ' Reset because these fields keep their values between calls. Without this, a topic that
        ' sets no image (evaluation mode below) would re-place the previous topic's last
        ' screenshot at the end.
        sImageName = ""
        sCaption = ""

        ' Every topic starts with the same blank line, bold heading and blank line, and all topic
        ' text follows it.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
        sBodyText = sBodyText & "<div><span class=""txt-lg txt-dkblue""><strong>" & sHelpItem & "</strong></span></div>" & vbNewLine
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine

        ' Each Case calls PlaceHelpImageBelow for all its screenshots except the last one. The
        ' last one is only stored in sImageName and sCaption, and the shared call after End Select
        ' places it. Adding a direct call for that last image would place it twice.
        Select Case sHelpItem
            Case "Taking Measurements"
                sBodyText = sBodyText & "<div>Body measurements are required for women, men, and children for the Fit Garments, Made to Fit, Grading and Pattern Libraries to function.  Instructions for taking each measurement will appear on the Measurement Chart screen when you click in any measurement text box.  You can also access measuring instructions from the Measuring and Fit Guide on the menu at the top of this help screen.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>The Measuring and Fit Guide provides detailed instructions on taking measurments for women, men, and children as required by Cameo.  Access the Measurements and Fit Guide from the menu at the top of this help screen.  The guide will open in Adobe Acrobat Reader and can be printed, if desired.</div>" & vbNewLine

                ' The path is sImagePath plus a literal, so inside a Case the name is never empty
                ' and the guard on the next lines always passes. It only matters for the shared
                ' call after End Select.
                sImageName = sImagePath & "ChartsHelp\meashelp.png"
                sCaption = "Measurements Help"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ChartsHelp\cameohelpguides.png"
                sCaption = "Measurements and Fit Guide"

            ' Both labels show the same content, so either topic name from the list works.
            Case "Photos", "Chart Photos"
                sBodyText = sBodyText & "<div>Photos can be saved with measurement charts.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To save front, back, and side view photos with the measurement chart, click on the Photos tab on the Measurement Charts screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Open button next to each view you would like to open.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Browse to the location of the photo to open it. </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To clear a photo, press the Clear button next to the view.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Save the measurement chart. The photos will be included when you print the measurement chart.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

                sImageName = sImagePath & "ChartsHelp\chartphotos.png"
                sCaption = "Measurement Chart Photos"

            Case "Measurements"
                sBodyText = sBodyText & "<div>The body measurements pictured below are required for women, men, and children for the Fit Garments, Made to Fit, Grading, and Pattern Libraries to function.</div>" & vbNewLine

                sImageName = sImagePath & "ChartsHelp\measwomen.png"
                sCaption = "Women's Measurements"
                ' The calls run in the order written, which sets the order the screenshots are
                ' handed over. Here that is women, men, then children.
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ChartsHelp\measmen.png"
                sCaption = "Men's Measurements"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ChartsHelp\measchildren.png"
                sCaption = "Children's Measurements"

            ' Both topic names show this content. The screenshots follow the order of the bullet
            ' points: toolbar, chart type, then the active and inactive settings.
            Case "Chart Functions", "Measurement Charts"
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To enter a new measurement chart, press <span class=""txt-med txt-dkgray""><strong>New</strong></span> on the top menu.  Enter the first and last name for the chart.  Enter the measurements according to the measuring instructions in the <span class=""txt-med txt-dkgray""><strong>Measuring and Fit Guide</strong></span>.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the Chart Type - <span class=""txt-med txt-dkgray""><strong>Client or Base</strong></span>.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the <span class=""txt-med txt-dkgray""><strong>Save</strong></span> button to add the measurement chart to the database.  You must enter a complete and valid set of measurements.  You cannot enter zero for any of the measurements.  See also Calc Measures.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To open an existing chart, select the name from the list box on the left and press the <span class=""txt-med txt-dkgray""><strong>Open</strong></span> button OR double click on the name in the list box.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To delete an existing chart, select the name from the list box and press the <span class=""txt-med txt-dkgray""><strong>Delete</strong></span> button.  This command CANNOT be undone.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To print an existing measurement chart, select the name from the list box and press <span class=""txt-med txt-dkgray""><strong>Print</strong></span> on the toolbar.  The selected chart will open in the Print Preview window.  Make any desired print settings and press the Print button.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">You can also save charts to a file in the RTF, PDF, or HTML formats.  Press <span class=""txt-med txt-dkgray""><strong>Report</strong></span> on the toolbar.  The Report Editor will open.  You can edit the document using the Report Editor's built in functions and then save the report to the desired format.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">You can also designate a chart as active or inactive by checking or unchecking the <span class=""txt-med txt-dkgray""><strong>Chart Is Active box</strong></span>.  Marking a chart as inactive will not delete it.  It will only hide the display of the chart when the Show All Charts box is unchecked.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose to display all charts or only active records by checking or unchecking the <span class=""txt-med txt-dkgray""><strong>Show All Charts</strong></span> box.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

                sImageName = sImagePath & "ChartsHelp\meastoolbar.png"
                sCaption = "Measurement Chart Screen Toolbar"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ChartsHelp\meascharttype.png"
                sCaption = "Measurement Chart Type"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ChartsHelp\chartactive1.png"
                sCaption = "Measurement Charts Active/Inactive"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' This reuses the same caption as the previous image.
                sImageName = sImagePath & "ChartsHelp\chartactive2.png"
                sCaption = "Measurement Charts Active/Inactive"

            Case "Optional Measurements", "Optional Bra Measures"
                sBodyText = sBodyText & "<div>The Measurements screen provides several optional measurements for drafting bras for women.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>The program can calculate any or all of these measurements as desired.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li>To calculate measurements, you must enter a valid NON-zero number for ALL measurements that do not have a check box next to them.  <strong>Any measurment that does not have check box next to it is REQUIRED</strong>.</li>" & vbNewLine
                sBodyText = sBodyText & "<li>Check the boxes next to any of the optional measurements you want to enter and then enter the measurements in those boxes.</li>" & vbNewLine
                sBodyText = sBodyText & "<li>Press <strong>Save</strong> on the toolbar to calculate any bra measurements.</li>" & vbNewLine
                sBodyText = sBodyText & "<li>To make changes to any calculated measurements, check the box next to the measurement to enable it and change the data as desired.</li>" & vbNewLine
                sBodyText = sBodyText & "<li>Press <strong>Save</strong> on the toolbar to save the final chart.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

                sImageName = sImagePath & "ChartsHelp\measbra.png"
                sCaption = "Optional Bra Measurements"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ChartsHelp\measbra2.png"
                sCaption = "Optional Bra Check Boxes"

            Case "Measurement Movies"
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To access movies illustrating each measurement and how it is taken, press the Videos button on the top menu.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The video for the currently selected measurement will begin to play.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

                sImageName = sImagePath & "ChartsHelp\cameomeasvideo.png"
                sCaption = "Measurement Tutorial Videos"

            Case "Optional Data"
                sBodyText = sBodyText & "<div>To enter and save optional data with the measurement chart, click on the Optional Data tab on the Measurement Chart screen. </div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>NOTE: </strong></span> Data entered here is optional.  It is not used directly by the program and will not affect how the patterns draft.  This data can be used as a reference for making design and fit settings.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">There are several pre-set measurements that you can use as desired.  Pre-set measurements may vary among the body types and pattern libraries.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">You can also enter and save additional custom measurements.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter the measurement label and then enter the desired measurement.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Check whether to save the measurement labels as default.  If checked, the labels will appear for each measurement chart.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

                sImageName = sImagePath & "ChartsHelp\measoptionaldata.png"
                sCaption = "Optional Measurement Data"

            Case "Chart Summary"
                sBodyText = sBodyText & "<div>A summary of the measurement chart including the body measurements, optional data, and photos can be viewed by clicking on the Chart Summary tab.</div>" & vbNewLine

                sImageName = sImagePath & "ChartsHelp\ChartSummary.png"
                sCaption = "Measurement Chart Summary"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ChartsHelp\ChartPrintPreview.png"
                sCaption = "Measurement Chart Print Preview"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ChartsHelp\MeasChartReport.png"
                sCaption = "Measurement Chart Report"

            Case "Standard Meas. Charts"
                ' In evaluation mode only the notice is added. No image is set, so because of the
                ' reset at the top nothing is placed, and the PDF is not opened.
                If gbRetailMode = False Then
                    ' This branch and the next add no vbNewLine, unlike the other topics.
                    sBodyText = sBodyText & "<div>This program is running in evaluation mode.  The standard measurement charts are not available.</div>"
                Else
                    sBodyText = sBodyText & "<div>Standard measurement charts have been developed for several size ranges.</div>"

                    sImageName = sImagePath & "ChartsHelp\StandardAdolescents.png"
                    sCaption = "Adolescents"
                    If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                    sImageName = sImagePath & "ChartsHelp\StandardChildrens.png"
                    sCaption = "Childrens"
                    If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                    sImageName = sImagePath & "ChartsHelp\StandardInfants.png"
                    sCaption = "Infants"
                    If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                    sImageName = sImagePath & "ChartsHelp\StandardJuniors.png"
                    sCaption = "Juniors"
                    If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                    sImageName = sImagePath & "ChartsHelp\StandardMens.png"
                    sCaption = "Mens"
                    If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                    sImageName = sImagePath & "ChartsHelp\StandardMisses.png"
                    sCaption = "Misses"
                    If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                    sImageName = sImagePath & "ChartsHelp\StandardWomens.png"
                    ' Womens is the last chart, so the shared call after End Select places it.
                    sCaption = "Womens"

                    ' The guard stops Process.Start from being called on a missing file, which
                    ' would throw. If the file is missing, the help text and images still appear
                    ' and no PDF opens. The path adds "\Help\" directly, so gsSystemPath is
                    ' expected to have no trailing separator.
                    If System.IO.File.Exists((gsSystemPath & "\Help\CameoStandardMeasCharts.pdf")) Then
                        ' This opens the PDF in whatever program the shell links to .pdf files. It
                        ' runs every time this topic is chosen in retail mode, so picking the
                        ' topic again opens the guide again.
                        System.Diagnostics.Process.Start(gsSystemPath & "\Help\CameoStandardMeasCharts.pdf")
                    End If
                End If

            ' Any name that matches no label, including an empty string, gets the prompt to pick a
            ' topic and the welcome image.
            Case Else
                sBodyText = sBodyText & "<div><span class=""txt-lg"">Please select a help topic from the list.</span></div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine

                sImageName = sImagePath & "SysMgrHelp\CameoWelcome.png"
                ' The caption is empty, but the shared call still places the image because only
                ' sImageName is checked.
                sCaption = ""
        End Select

        ' This places the last image stored by the chosen Case. It is skipped only when no Case
        ' set a name, which here means the evaluation-mode branch.
        If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

    End Sub

    ''' <summary>
    ''' Appends the help page for one Style Manager topic to sBodyText and places its screenshots
    ''' through PlaceHelpImageBelow. sBodyText is only added to, never replaced, so anything the
    ''' caller already built stays in front. A Nothing string still works because Visual Basic
    ''' treats it as empty when concatenating. sImageName and sCaption are shared state declared
    ''' outside this method, and every screenshot for the topic passes through them.
    ''' </summary>
    Friend Sub GetStyleMgrHelpItem(ByVal sHelpItem As String, ByRef sBodyText As String)

        'Set the initial image and caption
        sImageName = ""
        ' Both are cleared before the Select. A branch that assigns no image then reaches the
        ' final check with an empty name and places nothing, instead of reusing the screenshot
        ' from the previous topic.
        sCaption = ""

        'Add the help item to the document
        sBodyText += "<div>&nbsp;</div>" & vbCrLf
        ' The heading is written before the topic is matched, so an unknown topic still shows its
        ' own name above the prompt from Case Else. ChrW(34) supplies the double quotes around the
        ' class value, because a literal quote would end the Visual Basic string.
        sBodyText += "<div>" & "<span class=" & ChrW(34) & "txt-lg txt-dkblue" & ChrW(34) & ">" & "<strong>" & sHelpItem & "</strong>" & "</span>" & "</div>" & vbCrLf
        ' An empty div holding a non-breaking space works as a blank line. Without the &nbsp; the
        ' div would have no height and the gap would collapse. The same spacer is used throughout.
        sBodyText += "<div>&nbsp;</div>" & vbCrLf
        ' Topics are matched against the literal labels below. Several cases list two labels, a
        ' short one and a longer one, so both names give the same page. If a topic is renamed in
        ' the list that supplies sHelpItem, the label here must change too, or the topic falls to
        ' Case Else.
        Select Case sHelpItem
            Case "Style Manager"
                ' Image paths are built by plain concatenation, so sImagePath must already end
                ' with a path separator. For example, sImagePath = "Help\" gives
                ' "Help\StyleMgrHelp\StyleMgrSs.png". For topics with a single screenshot the name
                ' is set at the top of the case, but it is placed only by the call after End
                ' Select.
                sImageName = sImagePath & "StyleMgrHelp\" & "StyleMgrSs.png"
                sCaption = "Style Manager on the Cameo Home Screen"
                sBodyText += "<div>The Cameo Home screen provides links to all Style Manager functions.  To access a desired feature, simply click on it on the Home screen.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                ' Every bullet repeats the same class markup. Keep the class names spelled the
                ' same in every topic so list items look alike across pages.
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<span class=" & ChrW(34) & "txt-med txt-dkgray" & ChrW(34) & ">" & "<strong>Style Sheets:</strong>" & "</span>" & " launches the Create/Edit Style Sheet screen.</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<span class=" & ChrW(34) & "txt-med txt-dkgray" & ChrW(34) & ">" & "<strong>Pattern Sheets:</strong>" & "</span>" & " launches the Create/Edit Pattern Sheet screen.</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<span class=" & ChrW(34) & "txt-med txt-dkgray" & ChrW(34) & ">" & "<strong>Materials and Vendors:</strong>" & "</span>" & " launches the Create/Edit Materials and Vendors screen.</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<span class=" & ChrW(34) & "txt-med txt-dkgray" & ChrW(34) & ">" & "<strong>Specification Sheets:</strong>" & "</span>" & " launches the Create/Edit Specification, Sewing Specification, and Costing screens.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
            Case "Style Sheets"
                sBodyText += "<div>Style Sheets are used to create and track styles throughout the Cameo system. Style sheets are REQUIRED for Made to Fit, Grading, and Marker Layout.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "<strong>" & "Style Sheets must be created first" & "</strong>" & " before Pattern Sheets and Spec Sheets can be created and before Made to Fit, Grading, and Marker Layout can be used." & "</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "The following information can be entered and tracked via a style sheet." & "  " & "<strong>" & "Asterisks denote required fields." & "</strong>" & "</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<strong>" & "Style Number*" & "</strong>" & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Style Name" & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<strong>" & "Body Type*" & "</strong>" & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<strong>" & "Garment Type*" & "</strong>" & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<strong>" & "Season*" & "</strong>" & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Date Created" & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Description" & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Milestones" & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Color Palette" & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "To create a Style Sheet, choose Style Sheets on the Cameo Home screen.  Enter and save the required information.  Enter any optional information as desired." & "</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Select the desired views. You can choose to view All Styles, Active Styles Only, or styles filtered by a date range, garment type, and season." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Enter the style information. Fields with asterisks are required. Required fields include: style number, body type, season, and garment type." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Select the Garment Type from the drop down box. Garment type selection is critical to Made to Fit and Measurement Grading. See the Garment Types topic for details." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "A color palette may be developed and saved with the Style Sheet. Information typed into the Colors field will be replaced if a color palette is chosen." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "A sketch and technical drawing may be added if desired." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press Save to save the Style Sheet and add it to the list box on the left." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To edit an existing Style Sheet, select it from the list box on the left and press Open. Make any desired changes and press Save." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press New to clear the Styles Sheet screen. This command CANNOT be undone." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To delete an existing Style Sheet, select the style number of the Style Sheet to delete and press Delete. Deleting a Style Sheet removes the style number from the database and removes the connection to the pattern files created for the style number. The original patterns are not deleted and can be added to subsequent Style Sheets. This command CANNOT be undone." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To print the Style Sheet, press Print on the toolbar. The Style Sheet will open in the Print Preview Window. Make any desired print settings and press Print to send the document to your printer." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To create a style report, press Report on the toolbar. The selected style sheet can be saved in the .RPT, .RTF, .PDF, or .HTML formats. The report can be edited using the built in Report Editor functions. Save the report to the desired file format." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "You can also set styles as active or inactive and choose to only display active styles in the styles list. Style numbers set as inactive are NOT deleted from the sytem. To deactivate a style, open the style and uncheck the Style Active box. Press Save. The style number will only be displayed if all styles are selected in the style view. When Show All Styles is selected as the view, active styles will be designated by a green check mark and inactive styles will be designated by a red X." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Milestones completed through the Cameo system will also be displayed on this screen." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press Done to return to the Home screen." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                ' A topic with more than one screenshot places every image except the last one
                ' inside its case. The last one is left in sImageName and sCaption for the call
                ' after End Select. Images therefore appear in the order they are assigned: here
                ' the Home screen shot comes first, then the Style Sheets screen.
                sImageName = sImagePath & "StyleMgrHelp\" & "CameoSsHome.png"
                sCaption = "Style Sheets on Cameo Home Screen"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' This image is not placed here; the call after End Select places it. To add
                ' another image after it, place this one first, or it is overwritten before it is
                ' shown.
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss1.png"
                sCaption = "Style Sheets Screen"
            Case "Sketches"
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss2a.png"
                sCaption = "Fashion Sketch"
                sBodyText += "<div>Fashion sketches can be saved with the Style Sheet.</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Fashion sketches can be created in any art program such as Corel Draw or Adobe Illustrator." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "File formats include the Windows bitmap (.BMP), JPEG (.JPG) and png (.PNG) formats." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press the Open button on the Sketches tab to select the desired image." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To remove a sketch, press the Clear button on the Sketches tab." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
            Case "Color Palettes"
                sBodyText += "<div>Color palettes can be created for any style and displayed on the style sheet.  Color palette are saved separately from the Style Sheet.  If a Style Sheet is deleted, the Color Palette will still exist and may be chosen for another Style Sheet.</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press the Colors button on the Style Sheets screen to create a color palette.  The Color Palettes screen will appear." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Enter a name for the color palette." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Enter the number of colors." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Select the color from the drop down box for each color." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Enter a color code and color name for each color." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press the Save button to save the color palette." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press Done to add the selected color palette to the Style Sheet." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press the Cancel button to leave Color Palettes without adding a palette to the Style Sheet." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                ' Same two-step pattern: the Colors button shot is placed now and the Color
                ' Palettes screen is left for the final call.
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss3a.png"
                sCaption = "Colors Button on Style Sheet Screen"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' Left for the call after End Select. Overwriting it before then would drop it
                ' silently.
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss3b.png"
                sCaption = "Color Palettes"
            Case "Schedules"
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss4.png"
                sCaption = "Style Schedule"
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>Relevant target and completion dates can be tracked for each style.</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Click on the Schedule tab to add schedule items to the style sheet." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Both target dates for completion of key processes and the actual completion dates can be tracked as well as the personnel responsible for each milestone." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Milestone names can also be edited as desired." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Date tracking is NOT required for Cameo to function correctly." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
            ' Both labels lead to the same page, so the short and the prefixed names in the topic
            ' list stay in step.
            Case "Patterns", "Style Sheet Patterns"
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss5.png"
                sCaption = "Patterns on Style Sheet Screen"
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "If a pattern sheet has been created and saved for the style, you can view the patterns associated with the style by loading the desired style number and clicking on the Patterns tab." & "</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Click on the Patterns tab on the Style Sheet." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "The associated patterns and pattern details will be displayed." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
            Case "Reports", "Style Reports"
                sBodyText += "<div>Report displays a report of the selected style which can be edited, printed, or exported.</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To create a style report, press Report on the Style Sheet toolbar." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Reports can be created and saved in the .RPT, .DOCX, .RTF, .PDF, or .HTML file formats." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "The report can be edited using the built in Report Editor functions." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Save the report to the desired file format." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss6a.png"
                sCaption = "Report Button on Style Sheet"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' The report screenshot is the last image, so it stays in sImageName for the final
                ' call, after the button shot placed just above.
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss6.png"
                sCaption = "Style Report"
            Case "Overview", "Styles Overview"
                sBodyText += "<div>Overview provides spreadsheet view of all styles in the program.</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To open the Overview screen, press Overview on the Style Sheet toolbar." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "The overview can be printed or exported to a report in the .RPT, .RTF, .PDF, or .HTML formats." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press Report on the Overview toolbar to create the report." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "The Overview can be edited using the built in Report Editor functions." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Save the Overview report to the desired file format." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss7a.png"
                sCaption = "Overview Button on Style Sheet Screen"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' Placed by the call after End Select, so the Overview screen follows the button
                ' screenshot.
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss7.png"
                sCaption = "Styles Overview"
            Case "Pattern Sheets"
                sImageName = sImagePath & "StyleMgrHelp\" & "CameoPsHome.png"
                sCaption = "Pattern Sheets on Cameo Home Screen"
                sBodyText += "<div>The Style Manager provides a mechanism for setting up pattern information necessary for Made to Fit, Grading, and Marker Layout to function.</div>" & vbCrLf
                ' The NOTE label pattern closes the red span and the strong tag before the message
                ' text, so only the label is coloured and bold. The same pattern is used in other
                ' topics.
                sBodyText += "<div>" & "<span class=" & ChrW(34) & "txt-dkred" & ChrW(34) & ">" & "<strong>" & "NOTE:  " & "</strong>" & "</span>" & "Patterns added to a pattern sheet CANNOT be edited.  To edit patterns for a pattern sheet, delete the Pattern Sheet, edit in Pattern Design and remake the Pattern Sheet." & "</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "In Style Manager you can create, edit, copy, and delete Pattern Sheets." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<strong>" & "A Style Sheet must first be created in the Style Manager and patterns must exist prior to creating a Pattern Sheet." & "</strong>" & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<span class=" & ChrW(34) & "txt-dkred" & ChrW(34) & ">" & "<strong>" & "NOTE:  " & "</strong>" & "</span>" & "  Once a pattern sheet has been create and saved for a style, you can make changes to the pattern information saved for the patterns but you cannot add or delete patterns for an existing pattern sheet." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
            Case "Setup", "Pattern Sheet Setup"
                sImageName = sImagePath & "StyleMgrHelp\" & "Ps1.png"
                sCaption = "Pattern Sheet Setup"
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>To create a pattern sheet, select Pattern Sheets from the Style Manager Home screen.</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "A list of Style Sheets will appear in the list box  You can change the list of styles by selecting the desired view options.  If a Pattern Sheet has already been created for a style number, a blue plus sign will appear next to the style number.  If a pattern sheet has not been saved for the style, a red minus sign will appear next to the style number." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Choose the Style Sheet for which to create the Pattern Sheet." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press the Next button." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "If an existing Pattern Sheet was selected, the patterns will open onto the Select Patterns screen and the Open and Delete buttons will be disabled." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "If no Pattern Sheet exists, the Select Patterns screen will open with a blank drawing window." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<span class=" & ChrW(34) & "txt-dkred" & ChrW(34) & ">" & "<strong>" & "NOTE:  " & "</strong>" & "</span>&nbsp;" & "&nbsp;You can make changes to the pattern information saved for the patterns in the pattern sheet but you cannot add or delete patterns for an existing pattern sheet." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
            Case "Adding Patterns", "Pattern Sheet Adding Patterns"
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press the Open button to show the Add Files screen." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Browse to the location of the desired file." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "As you select valid pattern files, they will appear in the drawing window on the right." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To add all of the patterns in the file, press the Add button or drag a selection window around each desired pattern piece and then press the Add button." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Continue adding patterns as described above until the set is complete." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "If you intend to grade these pattern pieces, space them apart from each other to allow for the graded nest.  To move the patterns apart, drag a selection window around a pattern, SNAP with the right mouse button to a point on the pattern, drag the mouse in the direction to move the pattern and CLICK down with the left mouse button to set it in its' new location." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<span class=" & ChrW(34) & "txt-med txt-dkgray" & ChrW(34) & ">" & "<strong>" & "NOTE: Patterns must NOT be grouped prior to creating the pattern sheet. The only objects that should be grouped in the file are those comprising any pattern marking symbols. If patterns are grouped, reopen the file in Pattern Design, ungroup each pattern and resave the file." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press the Next button when the pattern file is complete." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                sImageName = sImagePath & "StyleMgrHelp\" & "Ps2.png"
                sCaption = "Browse to Patterns"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' The Add Patterns screen is the last image and is placed after the Browse
                ' screenshot by the call after End Select.
                sImageName = sImagePath & "StyleMgrHelp\" & "Ps3.png"
                sCaption = "Add Patterns Screen"
            Case "Pattern Information"
                sImageName = sImagePath & "StyleMgrHelp\" & "Ps4.png"
                sCaption = "Pattern Information"
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>Specific types of information must be associated with each pattern for Made to Fit, Grading, and Marker Layout to function.  The Pattern Information screen collects and saves that information.</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Enter the total number of patterns in the drawing window." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Drag a selection window around the first pattern." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Enter a name for the selected pattern in the Pattern Name box.  Each pattern in the style must have a unique name." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Select the most appropriate pattern type for the selected pattern from the drop down list box." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Select the side of the body for which the pattern was made.  This selection will be used in Made to Fit and Grading.  See the chapters on Made to Fit and Grading for a discussion of body side and pattern arrangement." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "If a pattern has darts, select the number of each dart type from the drop down box next to the corresponding dart type." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<span class=" & ChrW(34) & "txt-dkred" & ChrW(34) & ">" & "<strong>" & "NOTE:  " & "</strong>" & "</span>" & "  Double ended darts at the waist of a garment are considered as both a dart above the waist and a dart below the waist.  Princess seams are also considered darts." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press the Apply button once you have entered the information for the selected pattern." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Select each pattern one by one, enter the information and press Apply." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Use the Change button to make changes to the information listed.  First, select the name of the pattern in the list box, enter the new information, then press Change." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press the Save button when you have completed the information for all patterns on the screen. " & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                ' This note is written after the closing ul, so it shows as a separate line below
                ' the list and not as a bullet.
                sBodyText += "<div>" & "<span class=" & ChrW(34) & "txt-dkred" & ChrW(34) & ">" & "<strong>NOTE:  " & "</strong>" & "</span>" & "Review the Learning Cameo article and watch the video on Determining Side of the Body" & "</div>" & vbCrLf
            Case "Materials Sheets", "Materials"
                sImageName = sImagePath & "StyleMgrHelp\" & "CameoMaterialsHome.png"
                sCaption = "Materials Sheets on Cameo Home Screen"
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "Materials Sheets stores data related to fabrics, notions, trims, and vendor purchasing information.  Material Sheets are required for Marker Layout to function.  All active material sheets will appear in Marker Layout Material Setup." & "</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "Purchasing information on price and units is necessary for developing cost sheets. Purchase information will be available on the Cost Sheet screen." & "</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "Materials Sheets and Vendor Records can be accessed from the Cameo Home screen." & "</div>" & vbCrLf
            Case "Create/Edit Materials", "Materials - Create/Edit"
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "To create a material or vendor record, choose Materials Sheets from the Cameo Home Screen." & "</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Enter the desired information." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Items with an asterisk are required." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Fabric width and spread type are used in Marker Layout." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Price per unit is used in developing Cost Sheets." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press the Print button to open the Material Sheet in the Print Preview window to print it." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press the Report button to open the Material Sheet in the Report Editor." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press the Save button to create and save the material record." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                sImageName = sImagePath & "StyleMgrHelp\" & "Ms1.png"
                sCaption = "Material Sheet"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' The report image is the last one and is placed by the call after End Select,
                ' after the Material Sheet shot.
                sImageName = sImagePath & "StyleMgrHelp\" & "MaterialsReport.png"
                sCaption = "Materials Report"
            Case "Swatches"
                sImageName = sImagePath & "StyleMgrHelp\" & "Swatch1.png"
                sCaption = "Material Swatch"
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To add a swatch, press the Open button on the Swatches tab." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Browse to location of the desired file." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Windows .bmp, .png, and .jpg file formats can be opened." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
            Case "Stripes/Plaids", "Stripes/Plaids - Creating"
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "Stripes and plaids can be created and associated with a material record.  The stripe or plaid can be used in Marker Layout as a guide for placing patterns." & "</div>" & vbCrLf
                sBodyText += "<ul>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To create a stripe or plaid, press the Open button on the Stripe/Plaid tab." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Enter a name for the stripe/plaid in the text box." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "View the fabric open on the table with the cut edge at the top and bottom and the selvage edges at the right and left." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Enter the width of one repeat measured from the left selvage edge of the fabric.  Include the selvage in the measurement.  " & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Enter the length of one repeat measured from the top cut edge of the fabric." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Enter the appropriate values in the Vertical and Horizontal Setups." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Carefully measure the major vertical and horizontal stripes.  Measure each vertical stripe from the LEFT selvage edge.  Measure each horizontal stripe from the TOP cut edge." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Measure the least number of stripes needed to create the representation.  The greater the number of stripes the more busy and more difficult it will be to see the patterns on the layout." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To see a preview, press the Preview button." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To add the new Stripe/Plaid  to the database, press the Save button." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                sImageName = sImagePath & "StyleMgrHelp\" & "Stripes2.png"
                sCaption = "Add Stripe/Plaid"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' Stripes2 is placed first and Stripes1 second, so the file numbers do not follow
                ' display order. If the numbering is "tidied", the order of the screenshots
                ' changes.
                sImageName = sImagePath & "StyleMgrHelp\" & "Stripes1.png"
                sCaption = "Create Stripe/Plaid"
            Case "Vendors"
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "Vendor purchasing information can be entered and stored.  Vendor information is not required for Cameo to function." & "</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To add a vendor, press the Vendor button next to the Vendors drop down box on the Materials Sheets screen." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Enter the desired vendor information." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press Save to save the record." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "All active vendor records will appear in the Vendors drop down box on the Materials Shets screen." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                ' Vendors has three screenshots. The first two are placed inside this case in
                ' order, and only the report image is left for the call after End Select.
                sImageName = sImagePath & "StyleMgrHelp\" & "Vendors1.png"
                sCaption = "Vendors Button on Materials Sheet Screen"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' Placed here before sImageName is reused. Without this call the Vendors screen
                ' would be overwritten by the report image and never shown.
                sImageName = sImagePath & "StyleMgrHelp\" & "Vendors2.png"
                sCaption = "Vendors Screen"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' Last of the three, placed by the call after End Select.
                sImageName = sImagePath & "StyleMgrHelp\" & "VendorsReport.png"
                sCaption = "Vendor Report"
            ' Any topic with no matching label ends up here, including an empty string. It still
            ' has the heading written above, followed by a prompt and the welcome image.
            Case Else
                sBodyText += "<div>" & "<span class=" & ChrW(34) & "txt-lg" & ChrW(34) & ">" & "Please select a help topic from the list." & "</span>" & "</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                ' This image comes from SysMgrHelp, not StyleMgrHelp, so both folders must exist
                ' under sImagePath. sCaption is set to empty here as well, so this branch does not
                ' depend on the reset at the top.
                sImageName = sImagePath & "SysMgrHelp\" & "CameoWelcome.png"
                sCaption = ""
        End Select

        'Place appropriate image below in the rich text box
        If sImageName <> "" Then
            ' This call places the last or only image chosen by the branch. Because of the reset
            ' at the top, it is skipped only when a branch assigns no image. Every branch shown
            ' assigns one, Case Else included, so every topic ends with at least one screenshot.
            PlaceHelpImageBelow(sImageName, sCaption)
        End If

    End Sub

    '------------------------------------------------
    '   SPEC SHEET
    '------------------------------------------------
    Friend Sub GetSpecsHelpItem(ByVal sHelpItem As String, ByRef sBodyText As String)

        ' Appends a heading and the topic's HTML to sBodyText, then places the topic's screenshots
        ' after the text. Text is appended and never replaced, so the caller's earlier content
        ' stays. A Nothing argument acts as empty because & treats Nothing as "". Image name and
        ' caption are cleared first so nothing from a previous call carries over.
        sImageName = ""
        sCaption = ""

        ' The heading is the topic name itself, framed by blank spacer divs. It is written even
        ' for an unrecognised topic, before the Select falls through to Case Else.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
        sBodyText = sBodyText & "<div><span class=""txt-lg txt-dkblue""><strong>" & sHelpItem & "</strong></span></div>" & vbNewLine
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine

        ' Matching is on the exact topic string. Aliases share one Case, so a new alias belongs in
        ' the existing Case list rather than in a copied branch.
        Select Case sHelpItem
            ' This overview repeats the opening paragraph of each individual spec topic word for
            ' word. Keep both copies in step when editing a description.
            Case "Specification Sheets"
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Garment Specification Sheets</strong></span> provide a table of garment tolerances and finished garment measurements.  Technical drawings with measurement specifications can be saved with the specification sheet.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Sewing Specification Sheets</strong></span> provide a detailed list of all garment construction operations and sequencing as well as federal seam classifications for each operation.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Pattern Specification Sheets</strong></span> also called pattern cards or cutter's musts by the apparel industry - provide a detailed list of all patterns needed to create the style including lining, interfacing, etc.  The quantity to be cut for each pattern, the material group, and the specific fabric can be specified.  Any cutting instructions such as cut face to face or right side up and miscellaneous instructions can be included.  A list of needed trims, style images, and notes can also be added to the specification sheet.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Cost sheets</strong></span> incorporate both direct and indirect materials and labor cost, indirect expenses, and gross margin to provide an overall style cost.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>All specification sheets can be accessed from the Cameo Home screen.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sImageName = sImagePath & "Specs\CameoSpecHome.png"
                sCaption = "Specification Sheets on Cameo Home Screen"

            Case "Garment Specifications"
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Garment Specification Sheets</strong></span> provide a table of garment tolerances and finished garment measurements.  Technical drawings with measurement specifications can be saved with the specification sheet.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>See Garment Specs in Learning Cameo for instructions.</div>" & vbNewLine
                sImageName = sImagePath & "Specs\GarmentSpec.png"
                sCaption = "Garment Specification Report"

            Case "Pattern Specifications"
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Pattern Specification Sheets</strong></span> also called pattern cards or cutter's musts by the apparel industry - provide a detailed list of all patterns needed to create the style including lining, interfacing, etc.  The quantity to be cut for each pattern, the material group, and the specific fabric can be specified.  Any cutting instructions such as cut face to face or right side up and miscellaneous instructions can be included.  A list of needed trims, style images, and notes can also be added to the specification sheet.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>See Pattern Specs in Learning Cameo for instructions.</div>" & vbNewLine
                sImageName = sImagePath & "Specs\PatternSpecs1.png"
                sCaption = "Pattern Specifications"
                ' Only one image fits in sImageName and sCaption at a time, so the first
                ' screenshot is placed here before the second is assigned. The shared block after
                ' the Select places the second one, Trim Specifications.
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                sImageName = sImagePath & "Specs\PatternSpecs2.png"
                sCaption = "Trim Specifications"

            Case "Sewing Specifications"
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Sewing Specification Sheets</strong></span> provide a detailed list of all garment construction operations and sequencing as well as federal seam classifications for each operation.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>See Sewing Specs in Learning Cameo for instructions.</div>" & vbNewLine
                sImageName = sImagePath & "Specs\SewSpec.png"
                sCaption = "Sewing Specifications Sheet"

            Case "Costing", "Cost Sheets"
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Cost sheets</strong></span> incorporate both direct and indirect materials and labor cost, indirect expenses, and gross margin to provide an overall style cost.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>See Cost Sheets in Learning Cameo for instructions.</div>" & vbNewLine
                sImageName = sImagePath & "Specs\CostingSpec.png"
                sCaption = "Cost Sheet"

            Case "Templates", "Spec Templates"
                sBodyText = sBodyText & "<div>The Style Manager module ships with templates for most garment types.  You can mix and match templates and add and delete template items to create custom templates for your spec sheets.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>See Templates in Learning Cameo for instructions.</div>" & vbNewLine
                sImageName = sImagePath & "Specs\Templates1.png"
                sCaption = "Template Selection"
                ' Same two-image pattern as Pattern Specifications. Template Selection is placed
                ' here and Template Creation by the block after the Select.
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                sImageName = sImagePath & "Specs\Templates2.png"
                sCaption = "Template Creation"

            Case "Federal Stitch Types"
                ' The sentence says seven classes, matching the headings 100 through 700 below.
                ' Adding or removing a class means changing this count too.
                sBodyText = sBodyText & "<div>There are seven basic classes of stitches identified by the Federal Specifications Board.  These classes are:</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>100 Single Thread Chainstitch</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">101 Single Thread Chainstitch</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">103 Single Thread Blindstitch</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">104 Saddle(Stitch)</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                ' Class 200 has no sub-list, so a spacer div follows it in place of the list
                ' before the next heading.
                sBodyText = sBodyText & "<div>200 Hand(Stitches)</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>300 Lockstitch</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">301 Lockstitch(-Hook And Bobbin)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">304 Zig Zag Lockstitch</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">306 Blind(Lockstitch)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">313 Blind(Lockstitch)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">314 Blind(Lockstitch)</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sBodyText = sBodyText & "<div>400 Multi-Thread Chainstitch</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">401 Two Thread Chainstitch</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">402 Cording(Stitch)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">404 Zig Zag Chainstitch</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">406 Coverseam(Stitch)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">407 Coverseam Elastic Stitch</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sBodyText = sBodyText & "<div>500 Overedge and Safety Stitches</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">501 Break Open Seaming (no purl, 1 thread)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">502 Bag Seams (no purl, 2 threads)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">503 Serging and Blindhemming (purl on edge, 2 threads)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">504 Serging (purl on edge, 3 threads)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">505 Serging (double purl, 3 threads)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">512 Seaming Stitch - Mock Safety (purl on edge, 4 threads)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">514 Seaming Stitch (long upper looper, 4 threads)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">515 Safety Stitch (4 threads)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">516 Safety Stitch (5 threads)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">519 Safety Stitch (6 threads)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">521 Hosiery Stitch (3 threads)</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sBodyText = sBodyText & "<div>600 Coverstitches</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">602 Coverstitch</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">605 Coverstitch</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">607 Flat Seam Stitch</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                ' Class 700 ends the topic with no sub-list and no trailing spacer.
                sBodyText = sBodyText & "<div>700 Single Thread Lockstitches</div>" & vbNewLine

            ' Unrecognised or empty topic: shows a prompt and the welcome image with an empty
            ' caption.
            Case Else
                sBodyText = sBodyText & "<div><span class=""txt-lg"">Please select a help topic from the list.</span></div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sImageName = sImagePath & "SysMgrHelp\CameoWelcome.png"
                sCaption = ""

        End Select

        ' Places the last or only image for the chosen topic. Every branch assigns a non-empty
        ' file name, so an image is placed for every topic, including Case Else.
        If sImageName <> "" Then
            PlaceHelpImageBelow(sImageName, sCaption)
        End If

    End Sub

    ''' <summary>
    ''' Appends the help section for one grading topic to sBodyText. sBodyText is ByRef and never
    ''' cleared here, so the caller passes in the page built so far and gets it back with this
    ''' section added at the end. No image markup is appended to sBodyText by this routine. Images
    ''' go through PlaceHelpImageBelow, in the order the calls are made, with paths built from the
    ''' module-level sImagePath.
    ''' </summary>
    Friend Sub GetGRDHelpItem(sHelpItem As String, ByRef sBodyText As String)
        '	Purpose:	To fill sBodyText with Help information
        '	Inputs:
        '       sHelpItem
        '	Outputs:
        '		sBodyText

        sImageName = ""
        sCaption = ""
        'NOTE - Do not reset the header color here.  It is passed from GetHelpItem in case any images appear before the first section.

        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
        ' The topic text is inserted into the markup unchanged and appears verbatim as the
        ' heading, for unknown topics too. The doubled quotes inside the literal produce the quote
        ' marks around the class attribute.
        sBodyText = sBodyText & "<div><span class=""txt-lg txt-dkblue""><strong>" & sHelpItem & "</strong></span></div>" & vbNewLine
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine

        ' Topics are matched against exact strings under the project's Option Compare setting, so
        ' the spelling and spacing must match the caller's list. Several cases accept two or three
        ' wordings so that either wording reaches the same text. A new wording belongs on the
        ' existing Case line, not in a new case.
        Select Case sHelpItem

            Case "Grading"
                sBodyText = sBodyText & "<div>Grading is the process used to stretch or shrink a sample size pattern to create another size.  The Cameo Apparel Software System provides three methods for grading patterns - Measurement, Coordinate, and Point.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                ' Image names are appended to sImagePath with no separator of their own.
                ' sImagePath therefore has to end with a path separator for the GRDHelp,
                ' SysMgrHelp and MTFHelp subfolders to resolve.
                sImageName = sImagePath & "GRDHelp\GRD1.png"
                sCaption = "Grading on the Cameo Home Screen"
                ' The test always passes here because the name was just built from a non-empty
                ' literal. The first two images are placed here, in this order. The third is left
                ' in sImageName for the call after End Select, so it comes last.
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD1b.png"
                sCaption = "Grading Home Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD1a.png"
                sCaption = "Graded Patterns"

            Case "Grading Methods"
                ' The image is only assigned here, not placed. It is placed after End Select, so
                ' it still appears below all of this topic's paragraphs.
                sImageName = sImagePath & "GRDHelp\GradingMethods.png"
                sCaption = "Grading Methods"
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Measurement Grading</strong></span> is the easiest and fastest method.  It does not require grading skills only the abilty to take accurate body measurements.  Most garments can be successfully graded using the Measurement Grading method.  Garments that have been changed dramatically from the basic slopers or body blocks such as historic garments or undergarments such as bras will be difficult to grade using the Measurement Grading method.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>  Due to the fact that you must have a set of body measurements that fit the sample pattern, patterns found in historic costume books cannot be used as is.  You must first make the patterns to fit a physical body or dress form so that measurements can be taken for the body or dress form.  This is also true for full-size stock patterns.  You must have access to the body measurements the patterns fit to use those patterns in Measurement Grading.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Coordinate Grading</strong></span> is more difficult to understand and does require grading skills and practice.  It is the far more flexible method and can be used to grade any pattern shape once a coordinate grade rule table has been developed.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Point Grading</strong></span> also uses X/Y coordinates to grade patterns and does require grading skill.  The point grade method works in conjunction with Coordinate Grading to help develop grade rules for unusual pattern shapes.</div>" & vbNewLine

            Case "Grading Tasks"
                ' No image for this topic. With sImageName set to "", the final placement is
                ' skipped.
                sImageName = ""
                sBodyText = sBodyText & "<div>The following tasks must be completed to grade a pattern using any of the grading methods:</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Create the base size patterns in Pattern Design, the Fit Garments module, or one of the Pattern Libraries.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Arrange the patterns on screen as described in Help and save the patterns.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Create a Style Sheet in the Style Manager.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Create a Pattern Sheet in the Style Manager.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Create a size range to include each size and the base size for the range.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Create a Size Table for Measurement Grading and enter the measurements or create a Grade Rule Table for Coordinate or Point Grading and enter the grade rules.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Attach tags or rules to each pattern.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Grade the patterns into a nest of sizes.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Edit patterns, if necessary.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Add pattern labels, if desired.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Save the final pattern set.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

            Case "Size Ranges"
                sImageName = sImagePath & "GRDHelp\GRD2.png"
                sCaption = "Size Ranges"
                sBodyText = sBodyText & "<div>The first step in using the any grading method is to create the size ranges used by your company.  Size ranges can be any desired format such as 2, 4, 6, 8 10 or S, M, L, XL.  You can enter up to 20 sizes per size range.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Grading from the Cameo System Manager.  The Grading screen will appear.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Size Ranges from the Grading screen.  The Set Size Ranges screen will appear.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the Body Type - women, men or children.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter a unique size range name such as Misses or Boys.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter the base or sample size for the size range.  We recommend a base or sample size that is in the middle of the complete range of sizes.  See Accuracy in Grading for an explanation.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter the complete size range produced.  Use the tab key to move between the boxes.  Sizes must be entered in a row and not a column.  " & vbTab & "We recommend a range of five sizes-- the base size, two smaller sizes, and two larger sizes.  See Accuracy in Grading for details.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To set the line color for the graded size, click in the size text box and then select the color from the drop down color box.  The text box backcolor will change to show the select color.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press  Save to add the Size Range to the Size Range Names list.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press New to clear the boxes and begin a new size range.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select a size range name from the list box and press Delete to remove the size range.  This command CANNOT be undone.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Done when finished.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

            Case "Measurement Method", "Measurement Grading"
                sImageName = sImagePath & "GRDHelp\GradeMethodMeas.png"
                sCaption = "Measurement Grading Method"
                sBodyText = sBodyText & "<div>Measurement Grading functions on the following premise:  </div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">A base pattern is created for a specific body or dress form.  The graded patterns will only fit as well as the base pattern fits this body or dress form.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Measurements from the Base size body or dress form are entered into the program.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The size range and grade increments between sizes are defined.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The patterns for the body or dress form are tagged to define the location of the bust, waist, hips, etc.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The software explodes the base size pattern into the range of sizes.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span>  Due to the fact that you must have a set of body measurements that fit the base pattern, patterns found in historic costume books cannot be used as is.  You must first make the patterns to fit a physical body or dress form so that measurements can be taken for the body or dress form.  This is also true for full-size stock patterns.  You must have access to the body measurements the patterns fit to use those patterns in Measurement Grading.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

            Case "Garment Types", "Garment Types - Grading"
                sBodyText = sBodyText & "<div>Garment types are selected when creating Style Sheets in Style Manager.  It is critical to the Measurement Grading process that you select the correct garment type.  The following garment types can be graded in Measurement Grading: </div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Blouses</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Shirts</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Dresses</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Sheaths</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Jackets</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Jumpsuits</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Coveralls</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Skirts</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Pants</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Bodysuits</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Leotards</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>For Measurement Grading, dresses are defined as a garment (bodice and skirt) attached with a waistline seam.  Sheaths are skirted garments that do not have a waistine seam.  Jumpsuits are garments (bodice and pants) attached with a waistline seam.  Coveralls are one-piece garments with a crotch and no waistline seam.</div>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GarmentTypes.png"
                sCaption = "Garment Types"
                ' This call has no guard, and it behaves the same as the guarded calls elsewhere
                ' because the path just assigned always ends in a file name. The garment type
                ' image is placed here. The Settings screen image follows from the final call.
                Call PlaceHelpImageBelow(sImageName, sCaption)
                ' This image is taken from the SysMgrHelp folder rather than GRDHelp. Renaming or
                ' moving it there affects this topic as well.
                sImageName = sImagePath & "SysMgrHelp\SMGarments.png"
                sCaption = "Garment Types on Settings Screen"

            Case "Measurements"
                sBodyText = sBodyText & "<div>Measurement Grading requires a base set of measurements to create a standard size table.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">It is important that measurements are taken accurately.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Do not add ease to the measurements.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Mark the body as instructed in the Measuring and Fit Guide.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Alteration of the patterns can only be as accurate as the base and client measurements.  For instructions and tips on taking and entering measurements, see the Measuring and Fit Guide.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkred""><strong>Important:</strong></span>  The Base measurements entered for Grading MUST be the same measurements used to draft the base patterns that will be altered to the client measurements.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD26.png"
                sCaption = "Measurement Chart Screen"

            Case "Size Tables"
                sBodyText = sBodyText & "<div>Size tables contain measurement sets for each size in the size range.  The program compares each measurement in the size to the sample size and makes the appropriate adjustment to create the new size.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>Grade increments for bust, waist, and hip measurements can be set as desired.  All other measurements will be extrapolated based on bust, waist, and hip measurements to create a set of standard size measurement charts.  These charts are based on Harbor Lane Apparel's extensive experience with body measurements.  Changes to the measurement charts can be made at any time.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose/Edit Size Tables from the Grading screen, measurement grading and press Next.  The Size Table Setup screen will appear.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the Body Type for the style to be graded.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter a new and unique name for the size table.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the desired size range from the drop down box.  (See Size Ranges)</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The size names will appear and the base size will be displayed.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the Base measurement chart from the drop-down box.  Base measurements must have been entered and saved on the Measurements Charts screen to be available in this box.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter a table description, if desired.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Once a size range is chosen, the Grade Increments boxes will appear.  Select the increment to define the bust, waist, and hip growth between each size in the range.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">If all grade increments are to be set to the same increment as the first box, check the Set All Grade Increments box at the bottom of the screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Next.  A size table grid will appear with body measurements evolved from the base measurement chart and the grade increments selected.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To make changes to any of the measurements, click on the cell to change and enter the new value. </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Save when editing is completed.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To print the size table, press Print.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To export the size table to an ASCII text file, a Word .RTF file, a PDF formatted file, an HTML formatted file, or an ASTM formatted file, press Export.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To copy a size table to a new size table, open the table to copy and press Copy.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter a new table name and press OK.  The new table will be created and the data copies from the original table.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To delete a table, highlight the table name in the list box and press Delete.  This command CANNOT be undone.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span> Measurements can be changed in the size table at any time.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD3.png"
                sCaption = "Create Measurements Size Tables"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD4.png"
                sCaption = "Size Tables"

            Case "Arrange Patterns", "Arrange Grading Patterns"
                sBodyText = sBodyText & "<div>Patterns first need to be carefully arranged on the screen to facilitate the Grading process.  Patterns can be arranged in Pattern Design or in Style Manager when creating the pattern sheet.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Place patterns on the screen with a vertical center line in the middle and pieces arranged to the right and left as they would be placed on the body. This will aid in putting the correct left or right tag on the pattern.  Make certain to allow enough space between the patterns to accommodate the new size.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Imagine standing in front of the computer screen and pulling the patterns directly off the monitor and onto your body.  All patterns on the left side of the screen will wrap around the left side of the body.  All patterns on the right side of the screen will wrap around the right side of the body.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">For symmetrical garments, work with the left side patterns only.  Patterns can be mirrored after the Grading process has been completed.  A mirror reference line is required.  Mirror lines can be designated in Pattern Design or Style Manager.  For pants, the front crotch point should be placed on the center line as shown in Figure 1.  For asymmetrical patterns, work with both left and right side patterns.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>Review the Learning Cameo article on Determining Body Side.</div>" & vbNewLine
                ' This topic shows three images. The symmetrical and asymmetrical arrangements are
                ' placed here in that order, and the article screenshot is placed last by the
                ' final call.
                sImageName = sImagePath & "GRDHelp\GRDSymm.png"
                sCaption = "Arranging Symmetrical Patterns"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRDASymm.png"
                sCaption = "Arranging Asymmetrical Patterns"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\ArrangeArticle.png"
                sCaption = "Determining Body Side Article"

            Case "Attach Tags", "Attach Grading Tags"
                sBodyText = sBodyText & "<div>Tags identify the various points on each pattern as to their location on the body.  A tag must be attached to each construction point on each pattern prior to altering.  Once tags have been attached to the patterns, the pattern file is saved and tags do not have to be attached again.  The style can be opened and altered again using any number of Client measurement charts.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>Patterns that are not altered, such as plackets, pockets, etc., must be included in the style when the pattern sheet is created.  Use the Skip function to attach a No Change tag to all points on patterns that will not be altered. </div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Attach Tags from the Grading screen.  The Tags Setup screen will appear.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The list box will fill with style numbers matching the selected views.  Styles that have not had tags attached to all patterns in the style will appear with a red minus sign next to the style number.  Styles with all tags attached will appear with a blue plus sign next to the style number.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose the desired style number from the list box and press the Next button.   If you selected a style that has not had tags attached, the Attach Tags screen will appear.  If you selected a style that has all tags attached, the Change Tags screen will appear.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The patterns will appear on the screen and the tags for the first pattern will now be visible.  The first construction point to tag will be circled and the object(s) connected to that construction point will be highlighted in red.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">If the patterns were designated for the right or left side of the body in the Style Manager, the correct option button will be selected.   If the pattern is asymmetrical and was designated for both sides of the body in the Style Manager, choose the right or left option button to indicate to which side of the body the circled construction point belongs.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">For patterns such as waistbands or pockets, the body side selection may not be relevant.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">As you proceed around the pattern, change the right and left side of the body option buttons, if needed.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the most appropriate tag for the point circled and press the Attach button.   A tag number will appear next to that point.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Proceed around the pattern until each point has a tag attached. </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Once all points on the selected pattern have been tagged, the Next button will be enabled. Press the Next button to tag the next pattern. </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Proceed attaching tags on each pattern in the style.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Save button when finished. You may press the Save button at any time to save your work and exit Attach Tags.  Make certain to finish attaching tags to the current pattern prior to saving and exiting.  You can resume attaching tags at a later date by reopening the style number in Attach Tags.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">If you make a mistaked while tagging, you can change the tag after the patterns have been saved.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span>  To speed the tagging process, you can also DOUBLE CLICK on the option button for the desired tag to set the tag.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span>  For points that do not correspond to a specific tag listed, choose the tag for a point that is closest to the currently circled point.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span>  You may not use all of the tags in the list.  Use only those that apply to your particular pattern.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span>  If the circle hits the same point more than once, you may not have trimmed lines and arcs correctly during the pattern making process.  Simply attach the same tag again and the patterns should alter correctly.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><span class=""txt-med txt-dkred""><strong>Important:</strong></span>  On patterns with seams that are actually dart equivalents, the seams must be tagged as darts.  For example, a princess bodice with one seam from the shoulder to the waist may actually be a seam replacing two darts.  See the section on Tag Recommendations in the Appendix for examples of seams  used as dart equivalents and seams used as decorative seam lines.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD5.png"
                sCaption = "Attach Tags Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD6.png"
                sCaption = "Attach Tags"

            Case "Change Tags", "Change Grading Tags"
                sBodyText = sBodyText & "<div>Tags can be edited to improve pattern grading after the tagged patterns have been saved. </div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To edit tags on patterns that have been tagged and saved, choose Attach Tags on the Grading screen.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose the desired style number from the list box.  Styles that have had tags attached to all patterns in the style will appear with a blue plus sign next to the style number.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Next button.  The Change Tags screen will appear.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the piece to change from the list of patterns in the lower right corner.  The corresponding tag screen will appear.  Use the Zoom buttons on the side menu and zoom in on the tag to change. </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Click on the tag text to select it or drag a selection window around the tag.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose the new tag and press the Change button.  The tag text will change to the new number.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Save button when finished changing tags.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD7.png"
                sCaption = "Change Tags"

            Case "Coordinate Method", "Coordinate Grading Method"
                sImageName = sImagePath & "GRDHelp\GradeMethodCoor.png"
                sCaption = "Coordinate Grading Method"
                sBodyText = sBodyText & "<div>Coordinate grading is more difficult to understand and does require grading skills and practice.  It is the far more flexible method and can be used to grade any pattern shape once the coordinate grade rules have been created.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>Coordinate Grading functions on the following premise:  </div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">A base pattern is created for a specific body or dress form.  The sample (or Base size) pattern must fit the body or dress form to your quality standards.  The graded patterns will only fit as well as the base pattern fits this body or dress form.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">A grade rule table is created describing movements in the X (width) and Y (height) direction needed to change the sample size pattern to a range of standard sizes. </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Rules are assigned to points on the Base size patterns. </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The software explodes the Base patterns into a range of sizes.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

            Case "Coordinate System"
                sBodyText = sBodyText & "<div>Cameo uses the Cartesian Coordinate System for entering precise locations for points that create a pattern.  </div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The X coordinate specifies the location of the point on the horizontal axis which changes the width of the patterns.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The Y coordinate specifies the location of the point on the vertical axis which changes the height of the patterns.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">When grading a pattern, construction points on the sample or base size become origin points with a 0 (X), 0 (Y) location on the X/Y axis.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Grade rules are developed based on movements in the X and Y directions from a selected origin point.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD25.png"
                sCaption = "Cartesian Coordinate System"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRDCartesian1.png"
                sCaption = "Grading Locations"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRDCartesian2.png"
                sCaption = "Coordinates Applied to Grading Locations"

            Case "Grade Rule Tables"
                sBodyText = sBodyText & "<div>A grade rule table is a chart or grid where the grade rules or X/Y coordinates reside.  Grade rules in the tables can be applied to any point on any pattern in any file, so you can create tables with as little repetition as possible. </div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>To simplify grade rule table development when the default working unit is set to inches, all grade rules are entered as positive or negative integers.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>Fractions or decimals are not used.  For example, if the units are set to 16ths, 1/2 inch would be entered as 8, representing 8/16ths.  If units are set to 32nds, 1/2 inch would be entered as 16, representing 16/32nds.  If units are set to 64ths, 1/2 inch would be entered as 32, representing 32/64ths.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Create/Edit Size Tables on the Grading screen.    Choose Coordinate Grading and press Next.  The Grade Rule Table Setup screen will appear.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the Body Type - women, men, or children - for the style to be graded.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter a new and unique name for the grade rule table.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the desired size range from the drop down box.  (See Size Ranges on the previous page for information on populating this drop down box.  You must have at least one Size Range for the Coordinate Grading program to function.)  The Base Size and size names will appear.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Once a size range is chosen, the Grade Increments boxes will appear.  Select the grade increment to define the bust, waist, and hip growth between each size in the range.  Grade increments will only apply if you choose to generate a rule table.  Grade increments are not relevant to blank grade rule tables.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">If all grade increments are to be set to the same increment as the first box, check the Set All Grade Increments box at the bottom of the screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose to create a blank grade rule table into which you can manually enter all grade rules or select a Table Type and Dart Types and have the program generate an initial grade rule table.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Table types include grade rules for torso garments (garments without a waistline seam), dresses, jumpsuits, pants, skirts, and leotards.  Torso, dress, jumpsuit, and leotard tables will include grade rules for sleeves.  Skirts and pants will include grade rules for waistbands.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">If working in inches, set the fractional units for the grade rule table.  This selection will not appear if the default working units are set to centimeters.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter a table description, if desired.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Save to create the new Grade Rule Table.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To copy an entire Grade Rule Table to a new, enter a new name in the Table Name box and press the Copy button.  The new table is created and ready to be edited.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To delete a Grade Rule Table, highlight the name of the table in the list box and press Delete.  This command CANNOT be undone. </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Next.  A grade rule table grid will appear.  You are now ready to enter grade rules into the table.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The first two rows of the grid will be filled in with the Zero grade.  Use this grade rule to apply to all points that do not change from the base size.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Zeros will be automatically added for the base size as this size also does not grade.  These numbers will appear in dark green.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">If you selected to generate a rule table, the appropriate grade rules will be created and appear in the grid.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">All grade rule descriptions and rules can be edited as desired.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To add a new rule, press Add Rule.  The rule number is automatically assigned for an X value and a Y value.  Enter a description for the grade rule in the Description column in the X row.  For example, Center Front at Neck.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter the X  and Y values.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The X and Y values indicate the movement from the base size on the X/Y axis to the different sizes.  Remember that movement is relative to the base size only.  Each cell must have a value in it even if that value is 0.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Negative numbers will appear in red.  Movement to the right on the X or horizontal axis will be a positive number.  Movement to the left will be a negative number.  Movement up on the Y or vertical axis will be a positive number.  Movement down on the Y axis will be a negative number.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To delete a rule, select the desired rule in the grid and press Delete.  This command CANNOT be undone.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To copy one row of grade rules to a new row, place the cursor on the row to be copied and press Copy.  Place the cursor on the new row and press the Paste button.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To reverse the signs for a row of grade rules, select the row and press the Reverse button.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To save the grade rule table, press Save.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To print the grade rule table, press Print.  The table will open as an HTML document in your web browser.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To export the grade rule table to an ASCII text file, a Word .RTF file, a .PDF formatted file, an .HTML formatted file, or an ASTM formatted file,  press Export and choose the desired file format.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Done when finished entering grade rules to return to the Grading screen.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD8.png"
                sCaption = "Coordinate Grade Rule Table Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD9.png"
                sCaption = "Coordinate Grade Rule Table"

            Case "Import Grade Rule Tables"

            Case "Attach Grade Rules"
                sBodyText = sBodyText & "<div>The Cameo grading process provides for placement of grade rules from a table onto any number of patterns.  Grade rule numbers are attached to each construction point on the pattern thus indicating which rule in the table applies to which point.   </div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> A complete grade rule table must have been created and saved before grade rules can be attached.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Attach Tags/Rules from the Grading screen, choose Coordinate Grading and press Next.  The Attach Grade Rules Set Up screen will appear.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the desired views, style number, and grade rule table.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">If grade rules have been attached for all patterns in the style, a blue plus sign will appear next to the style number.  A red minus sign will appear next to styles that have not had the rule process completed.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">If you selected a style that has not had grade rules attached, the Attach Grade Rules screen will appear.  If you selected a style that has all grade rules attached, the Change Grade Rules screen will appear.  See Change Grade Rules.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The patterns for the style will appear in the drawing window.  A circle indicating the start point for grading the first pattern will appear.  On the right will be a chart containing the available grade rules for the selected Grade Rule Table.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the desired grade rule text height.  This drop down box will be disabled once the first rule has been attached.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose the most appropriate grade rule description for the circled point from the list box and press the Attach button to attach the rule.  To speed the attach rules process, DOUBLE CLICK on the desired grade rule in the list box to attach the rule.  The corresponding rule number will be attached and the circle will move to the next point on the object. </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the grade rule description from the list box and press the Apply button or double click.  The rule number will be attached.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Proceed around the pattern until grade rules have been attached to all points.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">If the circle appears to hit the same point more than once, you may not have trimmed lines and arcs properly during the pattern making process.  In future pattern files, make certain there are no gaps or overlaps where objects meet.  Use the Intersect, Move Point, and Snap commands to make certain that the perimeter of the pattern is a closed boundary.  However, you can still proceed with attaching the grade rules.  Simply attach the same rule number to each common point, and the patterns will grade properly.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">After all points on one pattern have had a grade rule number attached, the Attach button will be disabled and Next will be enabled.  Press Next to attach grade rules on the next pattern.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Once you have started the process of attaching rules to one pattern, make certain to add all of the rules to that pattern at that time.  You can save the file and add rules to other patterns in the same file at a later date, if desired.  You can also return to the pattern at a later time and make changes to rules that were added previously.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Use the Zoom tools on notches and other short objects to determine which end point is the active point.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">A grade rule must be attached to each point even if it is the Zero rule.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To attach the zero grade rule to all points on any pattern that is not to be graded, press the Skip button when the first point on the pattern becomes circled.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Save to save the attached grade rules.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Done when finished attaching grade rules to return to the Grading screen.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD10.png"
                sCaption = "Attach Rules Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD11.png"
                sCaption = "Attach Rules"

            Case "Change Grade Rules"
                sBodyText = sBodyText & "<div>Grade rules can be changed at any time to improve the graded nest.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Attach Grade Rules from the Grading screen.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Styles that have had grade rules attached to all patterns in the style will appear with a blue plus sign next to the style number.  A red minus sign will appear next to the style number if rules have not been attached.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Next. The Change Grade Rules screen will appear and the patterns for the style will open onto the Change Grade Rules screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the rule text on the pattern to change.  Use the Zoom tools on the toolbar, if necessary.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Change button or DOUBLE CLICK on the rule in the list box to change the rule.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Save when finished.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Done to return to the Grading screen.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD12.png"
                sCaption = "Change Rules"

            Case "Point Method", "Point Grading Method"
                sImageName = sImagePath & "GRDHelp\GradeMethodPoint.png"
                sCaption = "Point Grade Method"
                sBodyText = sBodyText & "<div>The Point Grade method also uses X/Y coordinates to grade patterns and does require grading skill.  The Point Grade method works in conjunction with the Coordinate Grading method to help develop grade rules for unusual pattern shapes.  It does not work with the Measurement Grading.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>Point Grade allows you to:</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Develop grade rules one by one by entering values in a chart and applying them to a specific point on a pattern.  These rules can be committed to the grade rule table once you are satisfied with them.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose grade rules from the grade rule table to apply to a specific point.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Develop accurate grade rules using the Move Point tool to create a desired shape and then finding and saving the grade rules to be used on other patterns.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">With the Point Grade method, you will choose a style and a grade rule table.  Each line and arc will be graded one at a time.  After all the points on an object have been attached, the line or arc is graded.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

            Case "Grade Objects"
                sBodyText = sBodyText & "<div>The Point Grade method can be used to develop and test new grade rules.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Grade Patterns from the Grading Home screen, choose Point Grade and press Next.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the views to display and the style number to grade.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the coordinate grade rule table.  A coordinate grade rule table must be created prior to grading via Point Grade.  The grade rule table can be blank or can be populated with grade rules as desired.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The Point Grade screen will appear.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the first object to grade and press the Start button.  A circle will appear indicating the active point.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter X/Y values for this point directly into the chart or choose a Rule # from the drop down box and press the Attach button.  The points will stagger across the screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The circle will move to the next active point on the selected object.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">After points have been placed for all construction points on the selected object, the Grade button will be enabled.  If satisfied with the points placement, press the Grade button.  If not, satisfied, press Clear to begin again.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To add new X/Y coordinates you have entered in the chart, press the Add button.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter the description for the new grade rule.  The rule number will be automatically incremented and the values added to the grade rule table for later use.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To change X/Y coordinates for an existing grade rule, select the grade rule from the drop down list box and make the desired changes.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Save to save the patterns.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span> If the object is a line, two points must be graded.  If the object is an arc, three points will be graded.  For text, symbols, and point objects, one point will be graded.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD18.png"
                sCaption = "Point Grade Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD19.png"
                sCaption = "Point Grade"

            Case "Find Tool"
                sBodyText = sBodyText & "<div>To fine tune the shape of a graded object, use the Move Point tool.  Moving points, though, will change the grade rules for that point.  The Find tool is used to calculate and save the new grade rules created by moving points.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To find the X/Y location of any point on any object relative to the same point on the base size, first select the target size from the drop down box and press the Find button.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">SNAP to the point on the base size.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">SNAP to the same point on the target size.  The command line prompts at the top of the screen will guide you.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The corresponding X/Y coordinates will be placed into the grade rule table chart.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Add button and enter a name to add the new grade rule.  This new grade rule will appear any time you load the grade rule table.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD20.png"
                sCaption = "Find Coordinates Tool"

            Case "Rotate Tool"
                sBodyText = sBodyText & "<div>It is often difficult to determine the X/Y coordinates for points on patterns that have been rotated away from the center front or center back of the patterns using Dart Transfer, Slash/Pivot, or Rotate.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>A grade reference line can be placed parallel to the original grainline in the section of the pattern that will be rotated prior to rotating the section.  This reference line is then used to rotate the pattern prior to grading the points.  To use the Point Grade Rotate tool, both a grainline and a grade reference line are required.  These reference lines must have been added in Pattern Design prior to adding the patterns to the pattern sheet.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To rotate a pattern using the grade reference line, click to select the Grade Reference Line and press the Set button.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Drag a selection window around the pattern to select it.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select to rotate the pattern clockwise or counter clockwise such that the Grade Reference Line will be exactly vertical on the screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Rotate and the pattern will rotate such that the grade reference line is now a vertical line.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Grade the desired objects and then repeat the rotate process to return the pattern back to its original position.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD21.png"
                sCaption = "Rotate Patterns Tool"

            Case "Grade Patterns"
                sBodyText = sBodyText & "<div>Once the tags or rules have been attached and the size tables created, you can create the graded nest.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Grade Patterns from the Grading screen, choose Measurement or Coordinate Grading.  The Grading Set Up screen will appear.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the desired views to display in the list box.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To create a graded nest with line type variations, check the Grade with Line Types check box.  Each size in the nest will alternate between a solid line and a dashed line for ease of identification.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the grade rule table for coordinate grading or size table for measurement grading.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Next.  The Grade Patterns screen containing all of the patterns in the style will appear.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To view and/or edit the size table or grade rule table, click on the Grade Rule Table tab.  Make any desired changes to the table and press the Save Table button.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">For coordinate grade rule tables, you can also reverse the signs and copy a rule.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Grade button and be patient.  A graded nest will be created for each pattern.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Once the graded nest is complete, zoom and editing tools are available including Zoom All, Zoom Window, Move Point, and Construction Points.  To make minor changes use the Move Point tool.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To move a point, choose Move Point from the Tools menu.  CLICK on the object that contains the point to move.  SNAP to the point on the object to move.  Drag the point to the new location and CLICK or SNAP to set the point in its new location.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">When using the Move Point tool, it is helpful to turn on the Construction Points.  To turn on Construction Points, choose Construction Points from the Tools menu.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">You can also edit a graded nest after it has been saved by choosing Edit/Print Patterns from the Grading Home screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To reset the patterns and grade again, press the Reset button.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To hide the display of the grade rules, press the Hide Tags button.  The tags are not deleted only hidden making it easier to view and edit the graded patterns prior to saving.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Save to save the graded nest.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Graded nests are saved in the Cameo Styles\Patterns\Nests folder.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Done to return to the Grading Home screen.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                ' Four images are placed inside this case, in setup, screen, measurement table,
                ' coordinate table order. The nests folder image is left for the final call, so it
                ' always closes the section.
                sImageName = sImagePath & "GRDHelp\GRD13.png"
                sCaption = "Grade Patterns Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD14.png"
                sCaption = "Grade Patterns Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD15.png"
                sCaption = "Measurement Grading Table"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD16.png"
                sCaption = "Coordinate Grading Table"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                ' Same file and caption as the Saved Graded Nests topic. Renaming either one means
                ' changing both cases.
                sImageName = sImagePath & "GRDHelp\GRDSave1.png"
                sCaption = "Graded Nests Folder"

            Case "Saved Graded Nests"
                sBodyText = sBodyText & "<div>Graded nests are saved in the Cameo Styles\Patterns\Nests folder with the GRD file extension or with the DXF file extension if you exported to a DXF file.</div>" & vbNewLine
                ' Shares the image and caption used at the end of Grade Patterns.
                sImageName = sImagePath & "GRDHelp\GRDSave1.png"
                sCaption = "Graded Nests Folder"

            Case "Pattern Labels", "Graded Pattern Labels", "Pattern Labels - Grading"
                sBodyText = sBodyText & "<div>Pattern Labels can be added to the graded patterns after grading has been completed.  Labels can include 10 custom lines of text and the pattern names and client names, as desired.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Labels on the Edit Patterns screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter up to 10 pattern labels in the text boxes.  The first text box will contain the Style Number.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Set the font properties including font name, height, and rotation and choose the desired text justify setting.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select whether to include the Size Name as one of the labels and set whether to include the names of the patterns as labels.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select one or more patterns from the list box on the Labels screen to which to add the labels or check the Select All Patterns box.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Apply button and the press the Done button.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span> After labels have been added, you can select any of the labels and move them to a new location on the patterns.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD22.png"
                sCaption = "Pattern Labels"

            Case "Print Graded Patterns"
                sBodyText = sBodyText & "<div>Graded patterns can be viewed, edited, and printed from the Edit/Print screen.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To print graded patterns, choose Edit/Print Patterns from the Grading screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Set the desired views.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the style from the list box and press the Print button.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Print button.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the sizes to print.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To print the patterns separately, press the UnNest button.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Arrange the patterns on screen as desired.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Editing tools and zooms have been provided under theTools and Zooms menus. See the chapter on Pattern Design for instructions on using each editing tool. </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Reset button to re-nest the patterns and print them stacked.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To print the patterns, click on Print.  See the Chapter on Printing and Plotting for further information.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Save to save the edited patterns.  You can choose to save as a native Cameo file or as a standard AutoCAD DXF file.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Done to return to the Grading Home screen.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRDPrint1.png"
                sCaption = "Print Graded Nests Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRDPrint2.png"
                sCaption = "Print Graded Nests"

            Case "RePrint Graded Patterns"
                sBodyText = sBodyText & "<div>Graded patterns can be reprinted from the Grading Print screen.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>The Cameo Print screen automatically saves the layout of your patterns as seen on the Print screen each time you close the Print screen.  Reprint Patterns allows you to recall a style that has been previously printed and reprint it.  You can choose to print one or all patterns. </div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div><span class=""txt-dkred"">NOTE: </strong></span> If settings for the printer you originally selected have changed since saving the selected print layout OR you have a different printer, the printer layout CANNOT reopen exactly the same as it was saved.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To reprint graded patterns, choose Print Patterns from the Grading Home screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the <strong>RePrint</strong> button on the toolbar.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the patterns to reprint.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Print button on the Reprint screen toolbar to open the patterns onto the Cameo Print screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Delete button on the Reprint screen toolbar to delete client patterns from the Reprint list.  <strong>This command CANNOT be undone.</strong></li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Done button to return to the Grading Home screen.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

                sImageName = sImagePath & "GRDHelp\GRDReprint1.png"
                sCaption = "Reprint on Edit/Print Graded Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRDReprint2.png"
                sCaption = "Reprint Graded Nests"

            Case "Edit Patterns", "Edit Graded Patterns"
                sBodyText = sBodyText & "<div>Graded patterns can be viewed, edited, and printed from the Edit/Print screen.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To edit graded patterns, choose Edit/Print Patterns from the Grading screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Set the desired views.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the style from the list box and press the Edit button.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">On the Edit Graded Patterns screen, choose the pattern to edit from the list box.  The pattern selected will be ungrouped and ready for editing.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Editing tools and zooms have been provided under the Tools and Zooms menus.  See the chapter on Pattern Design for instructions on using each editing tool.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">You can also add style text, your company information, and company logo, if desired.  Press the Style Text button and select the desired text items.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The Style Text blocks can be selected and moved to the desired location.  You can scale your company logo using the Scale tool under the Tools menu, if desired.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To group the Styles, choose Group Style Text from the tools menu.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To regroup all patterns prior to printing, press the Reset button.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Save button to save the edited patterns.  You can choose to save as a native Cameo file or as a standard AutoCAD DXF file.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD17.png"
                sCaption = "Edit Graded Patterns Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD17a.png"
                sCaption = "Edit Graded Patterns"

            Case "Pattern Design Pattern Viewer"
                sBodyText = sBodyText & "<div>Graded patterns can be opened and edited in Pattern Design via the Pattern Viewer.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Launch Pattern Design from the Cameo Home screen Pattern Manager.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose New Design on the Pattern Design Home screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the style from the list box, choose to open Graded Patterns, and press the Open button.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Yes or No to explode the graded nest, as desired.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                ' Taken from MTFHelp rather than GRDHelp. It is placed before the viewer image,
                ' which is left for the final call.
                sImageName = sImagePath & "MTFHelp\PatternViewer2.png"
                sCaption = "Pattern Design File Menu"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\PatternViewerGRD.png"
                sCaption = "Pattern Design Pattern Viewer"

            ' Reached for an empty topic, for Nothing, and for any topic string not listed above.
            ' The heading has already been written with that text, so an unknown topic shows its
            ' own name above the prompt.
            Case Else
                sBodyText = sBodyText & "<div><span class=""txt-lg"">Please select a help topic from the list.</span></div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                ' The welcome image gets an empty caption, but its path is not empty, so the final
                ' call still places it below the prompt.
                sImageName = sImagePath & "SysMgrHelp\CameoWelcome.png"
                sCaption = ""

        End Select

        ' Every topic's last or only image is placed here, after the whole Select has run, so it
        ' always follows that topic's text and any images the case placed itself. A case that
        ' wants a closing image must leave its path in sImageName. A case that leaves it "" gets
        ' no closing image.
        If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

    End Sub

    ''' <summary>
    ''' Appends one help topic to sBodyText as HTML, and places that topic's screenshots with
    ''' captions. sBodyText is passed ByRef and is only appended to, so whatever the caller already
    ''' built stays in front of this topic. An empty or Nothing sHelpItem matches no Case and gets
    ''' the welcome page.
    ''' </summary>
    Friend Sub GetMTFHelpItem(ByVal sHelpItem As String, ByRef sBodyText As String)
        ' sImageName and sCaption are module-level and shared between calls. Clearing them here
        ' stops a topic that sets no image from placing the picture left over from the previous
        ' call.
        sImageName = ""
        sCaption = ""
        ' Every topic opens the same way: a spacer div, the heading and another spacer. This
        ' happens before the Select, so unknown topics get the heading too.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        ' The heading shows sHelpItem exactly as passed. When a topic has several names (for
        ' example "Attach Tags" and "Attach Client Tags"), the heading follows the name the caller
        ' used, not one fixed title. Chr(34) supplies the double quotes around the class attribute
        ' value.
        sBodyText = sBodyText & "<div><span class=" & Chr(34) & "txt-lg txt-dkblue" & Chr(34) & "><strong>" & sHelpItem & "</strong></span></div>" & vbCrLf
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

        ' Every Case follows one rule. All images except the last are placed inside the Case with
        ' PlaceHelpImageBelow. The last image is only stored in sImageName and sCaption, and the
        ' shared call after End Select places it. To add an image at the end of a topic, the
        ' current last one must first get its own PlaceHelpImageBelow call, or it will be
        ' overwritten and never shown.
        Select Case sHelpItem
            Case "Made to Fit"
                sBodyText = sBodyText & "<div>Made to Fit provides the ability to alter the patterns you create to any client measurements. Patterns developed to fit a Base size will grow and shrink in the correct places to fit a Client. </div>" & vbCrLf

                ' sImagePath is joined to the file name with no separator added, so it must
                ' already end with one. Otherwise "MTFHelp" runs into the last folder name.
                sImageName = sImagePath & "MTFHelp\MTF1.png"
                sCaption = "Made to Fit on Cameo HomeScreen"
                ' This condition always holds here. The appended literal is non-empty, so the
                ' joined path is non-empty even when sImagePath is empty or Nothing.
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\MTF1b.png"
                sCaption = "Made to Fit Home Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' This is the last image of the topic. It is only assigned here and is placed by
                ' the call after End Select, after the first two images.
                sImageName = sImagePath & "MTFHelp\MTF1a.png"
                sCaption = "Altered Patterns"

            ' Both names lead to the same page. Only the heading differs between them.
            Case "Garment Types", "Garment Types - Made to Fit"
                ' The image is assigned before the text, but it is still placed only after End
                ' Select. Moving these two lines does not change where it appears relative to the
                ' list below.
                sImageName = sImagePath & "MTFHelp\GarmentTypes.png"
                sCaption = "Garment TYpes"

                sBodyText = sBodyText & "<div>Garment types are selected when creating Style Sheets in Style Manager.  It is critical to the Made to Fit process that you select the correct garment type.  The following garment types can be altered in Made to Fit: </div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Blouses</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Shirts</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Dresses</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Sheaths</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Jackets</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Jumpsuits</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Coveralls</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Skirts</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Pants</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Bodysuits</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Leotards</li>" & vbCrLf

                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                sBodyText = sBodyText & "<div>For Made to Fit, dresses are defined as a garment (bodice and skirt) attached with a waistline seam.  Sheaths are skirted garments that do not have a waistine seam.  Jumpsuits are garments (bodice and pants) attached with a waistline seam.  Coveralls are one-piece garments with a crotch and no waistline seam.</div>" & vbCrLf

            Case "Made to Fit Tasks"
                sImageName = ""
                sBodyText = sBodyText & "<div>The following tasks must be completed to alter a pattern in Made to Fit:</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Create the base size patterns in Pattern Design, the Fit Garments module, or one of the Pattern Libraries.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Arrange the patterns on screen as described in Help and save the patterns.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Create a Style Sheet in the Style Manager.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Create a Pattern Sheet in the Style Manager.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Enter one or more client measurement charts.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Attach tags to each pattern.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Add pattern labels, if desired.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Alter the patterns to the selected client measurements.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Edit patterns, if necessary.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Save the final pattern set.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

            ' "Arrange Client Patterns" uses the same text and images as "Arrange Patterns".
            Case "Arrange Patterns", "Arrange Client Patterns"
                sBodyText = sBodyText & "<div>Patterns first need to be carefully arranged on the screen to facilitate the Made to Fit process.  Patterns can be arranged in Pattern Design or in Style Manager when creating the pattern sheet.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Place patterns on the screen with a vertical center line in the middle and pieces arranged to the right and left as they would be placed on the body. This will aid in putting the correct left or right tag on the pattern.  Make certain to allow enough space between the patterns to accommodate the new size.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Imagine standing in front of the computer screen and pulling the patterns directly off the monitor and onto your body.  All patterns on the left side of the screen will wrap around the left side of the body.  All patterns on the right side of the screen will wrap around the right side of the body.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">For symmetrical garments, work with the left side patterns only.  Patterns can be mirrored after the Made to Fit process has been completed.  A mirror reference line is required.  Mirror lines can be designated in Pattern Design or Style Manager.  For pants, the front crotch point should be placed on the center line as shown.  For asymmetrical patterns, work with both left and right side patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sBodyText = sBodyText & "<div><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span>Review the Learning Cameo article on Determining Body Side.</div>" & vbCrLf

                sImageName = sImagePath & "MTFHelp\SymmPatterns.png"
                sCaption = "Arranging Symmetrical Patterns"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\ASymmPatterns.png"
                sCaption = "Arranging Asymmetrical Patterns"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' This last image comes from the GRDHelp folder, not MTFHelp. Renaming or moving
                ' that file affects this page as well as the help that lives in that folder.
                sImageName = sImagePath & "GRDHelp\ArrangeArticle.png"
                sCaption = "Determining Body Side Article"

            ' "Attach Client Tags" shares this page. Two images follow the text: MTF2 is placed
            ' inside this Case, and MTF3 is left for the final call.
            Case "Attach Tags", "Attach Client Tags"
                sBodyText = sBodyText & "<div>Tags identify the various points on each pattern as to their location on the body.  A tag must be attached to each construction point on each pattern prior to altering.  Once tags have been attached to the patterns, the pattern file is saved and tags do not have to be attached again.  The style can be opened and altered again using any number of Client measurement charts.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                sBodyText = sBodyText & "<div>Patterns that are not altered, such as plackets, pockets, etc., must be included in the style when the pattern sheet is created.  Use the Skip function to attach a No Change tag to all points on patterns that will not be altered. </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Choose Attach Tags from the Made to Fit screen.  The Tags Setup screen will appear.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">The list box will fill with style numbers matching the selected views.  Styles that have not had tags attached to all patterns in the style will appear with a red minus sign next to the style number.  Styles with all tags attached will appear with a blue plus sign next to the style number.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Choose the desired style number from the list box and press the Next button.   If you selected a style that has not had tags attached, the Attach Tags screen will appear.  If you selected a style that has all tags attached, the Change Tags screen will appear.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">The patterns will appear on the screen and the tags for the first pattern will now be visible.  The first construction point to tag will be circled and the object(s) connected to that construction point will be highlighted in red.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">If the patterns were designated for the right or left side of the body in the Style Manager, the correct option button will be selected.   If the pattern is asymmetrical and was designated for both sides of the body in the Style Manager, choose the right or left option button to indicate to which side of the body the circled construction point belongs.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">For patterns such as waistbands or pockets, the body side selection may not be relevant.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">As you proceed around the pattern, change the right and left side of the body option buttons, if needed.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the most appropriate tag for the point circled and press the Attach button.   A tag number will appear next to that point.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Proceed around the pattern until each point has a tag attached. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Once all points on the selected pattern have been tagged, the Next button will be enabled. Press the Next button to tag the next pattern. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Proceed attaching tags on each pattern in the style.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Save button when finished. You may press the Save button at any time to save your work and exit Attach Tags.  Make certain to finish attaching tags to the current pattern prior to saving and exiting.  You can resume attaching tags at a later date by reopening the style number in Attach Tags.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">If you make a mistaked while tagging, you can change the tag after the patterns have been saved.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & "><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span>  To speed the tagging process, you can also DOUBLE CLICK on the option button for the desired tag to set the tag.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & "><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span>  For points that do not correspond to a specific tag listed, choose the tag for a point that is closest to the currently circled point.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & "><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span>  You may not use all of the tags in the list.  Use only those that apply to your particular pattern.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & "><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span>  If the circle hits the same point more than once, you may not have trimmed lines and arcs correctly during the pattern making process.  Simply attach the same tag again and the patterns should alter correctly.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & "><span class=" & Chr(34) & "txt-med txt-dkgray" & Chr(34) & "><span class=" & Chr(34) & "txt-med txt-dkred" & Chr(34) & "><strong>Important:</strong></span>  On patterns with seams that are actually dart equivalents, the seams must be tagged as darts.  For example, a princess bodice with one seam from the shoulder to the waist may actually be a seam replacing two darts.  See the section on Tag Recommendations in the Appendix for examples of seams  used as dart equivalents and seams used as decorative seam lines.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sImageName = sImagePath & "MTFHelp\MTF2.png"
                sCaption = "Attach Tags Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\MTF3.png"
                sCaption = "Attach Tags"

            ' "Change Client Tags" shares this page. Its single image is placed only by the final
            ' call.
            Case "Change Tags", "Change Client Tags"
                sBodyText = sBodyText & "<div>Tags can be edited to improve pattern alteration after the tagged patterns have been saved. </div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To edit tags on patterns that have been tagged and saved, choose Attach Tags on the Made to Fit screen.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Choose the desired style number from the list box.  Styles that have had tags attached to all patterns in the style will appear with a blue plus sign next to the style number.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Next button.  The Change Tags screen will appear.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the piece to change from the list of patterns in the lower right corner.  The corresponding tag screen will appear.  Use the Zoom buttons on the side menu and zoom in on the tag to change. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Click on the tag text to select it or drag a selection window around the tag.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Choose the new tag and press the Change button.  The tag text will change to the new number.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Save button when finished changing tags.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sImageName = sImagePath & "MTFHelp\MTF4.png"
                sCaption = "Change Tags"

            Case "Measurements"
                sBodyText = sBodyText & "<div>Made  to Fit requires two sets of measurements - Base measurements and Client measurements.  The base and client measurement charts are compared during the alteration to change the size of the base patterns to match the client measurements.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">It is important that measurements are taken accurately.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Do not add ease to the measurements.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Mark the body as instructed in the Measuring and Fit Guide.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Alteration of the patterns can only be as accurate as the base and client measurements.  For instructions and tips on taking and entering measurements, see the Measuring and Fit Guide.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & "><span class=" & Chr(34) & "txt-med txt-dkred" & Chr(34) & "><strong>Important:</strong></span>  The Base measurements entered for Made to Fit MUST be the same measurements used to draft the base patterns that will be altered to the client measurements.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf


                ' This is the only image for the topic, so the shared call after End Select places
                ' it.
                sImageName = sImagePath & "MTFHelp\MTF12.png"
                sCaption = "Measurement Chart Screen"

            Case "Alter Patterns"
                sBodyText = sBodyText & "<div>After tags have been attached and measurement charts entered, base patterns may be altered to fit client measurements.  Pattern files that have tags attached to points can be altered any number of times to fit any number of clients.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Choose Alter Patterns from the Made to Fit screen.  The Alter Patterns setup screen will appear.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the desired views to display in the Styles list box.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the style to alter and the Base measurement chart from which the base patterns where created. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select one or more desired Client measurement charts.  To select all of the Client measurement charts in the list, check the Select All Client Measurement Charts check box.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To delete all of the selected Client charts after the alterations are complete, check the Delete Selected Charts After Altering box.  This command CANNOT be undone.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">If more than one client chart is selected, the Batch Options will become enabled.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the desired Batch Option:  View each alteration before saving - this option will give you the opportunity to view each alteration before saving and use the Move Point tool to make minor changes in the altered patterns;  Save each alteration without viewing - This option will alter the chosen style for each client measurement chart selected and then save the style.  You will not have the opportunity to view the alteration or make any changes to the client patterns prior to saving.  You can view each client’s file in the Pattern Viewer.  If the patterns need editing, you can open and edit client patterns from the Pattern Viewer in Pattern Design.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Set the desired line width for the client patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press Next and the Alter Patterns Screen will appear.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Add the Pattern Labels, if desired.  Pattern labels need to be added prior to altering the pattern.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To view and/or edit the client and base measurement charts, click on the Measurements tab.  Make any desired changes to the measurements and press the corresponding Save Chart button.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Alter button.  The patterns developed to fit the Base size will grow and shrink in the correct places to fit the Client measurements.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Once the patterns have been altered, use the Move Point tool under the Tools menu if minor changes are needed to true the altered pattern.  For substantial changes, save the client patterns and open them in Edit/Print Client Patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To reset the patterns and alter again, press the Reset button.  You can make changes to the Client measurements prior to altering again.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To hide the display of the tags, press the Hide Tags button.  The tags are not deleted only hidden making it easier to view and edit the altered patterns prior to saving.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">If only one Client Chart was selected, press the Save button to save the patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Client patterns are saved in the Cameo Styles\Patterns\Clients folder.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">If more than one client measurement chart was selected and the View alterations before saving batch option was selected, press Save to save the client patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Next button to load the style again and the next Client Measurement Chart.  Repeat the alteration process for each chart selected.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">If more than one client measurement chart was selected and the Save alterations before viewing batch option was selected, the alteration will be completed and saved for each selected Client chart.</li>" & vbCrLf

                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' Four images are placed here in order, and MTFSave1 is left for the final call,
                ' so five images appear in total. Their order on the page is the order of these
                ' assignments.
                sImageName = sImagePath & "MTFHelp\MTF5.png"
                sCaption = "Alter Patterns Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\MTF6.png"
                sCaption = "Alter Patterns Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\MTF8.png"
                sCaption = "Base and Client Measurement Charts"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\MTF7.png"
                sCaption = "Final Altered Patterns"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' MTFSave1.png is also the only image of the "Saved Client Patterns" topic.
                ' Renaming the file or changing its caption has to be done in both places.
                sImageName = sImagePath & "MTFHelp\MTFSave1.png"
                sCaption = "Client Patterns Folder"

            ' Three names share this page.
            Case "Pattern Labels", "Client Pattern Labels", "Pattern Labels - Made to Fit"
                sBodyText = sBodyText & "<div>Pattern Labels can be added to the client patterns during the alteration process.  Labels can include 10 custom lines of text and the pattern names and client names, as desired.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press Labels on the Alter Patterns screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Labels must be specified prior to altering the style.  The Labels function will be disabled once the Alter button has been pressed.  If you forget to add labels, press the Reset button to start again and enable the Labels button.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Enter up to 10 pattern labels in the text boxes.  The first text box will contain the Style Number.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Set the font properties including font name, height, and rotation and choose the desired text justify setting.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select whether to include the Client Name as one of the labels and set whether to include the names of the patterns as labels.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select one or more patterns from the list box on the Labels screen to which to add the labels or check the Select All Patterns box.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Apply button and the press the Done button.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & "><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span> After labels have been added, you can select any of the labels and move them to a new location on the patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sImageName = sImagePath & "MTFHelp\MTF9.png"
                sCaption = "Pattern Labels"

            Case "Saved Client Patterns"
                sBodyText = sBodyText & "<div>Client patterns are saved in the Cameo Styles\Patterns\Clients folder with the MTF file extension or with the DXF file extension if you exported to a DXF file.</div>" & vbCrLf

                ' This is the same file and caption as the last image of "Alter Patterns".
                sImageName = sImagePath & "MTFHelp\MTFSave1.png"
                sCaption = "Client Patterns Folder"

            Case "Edit Client Patterns"
                sBodyText = sBodyText & "<div>Client patterns can be edited on the Made to Fit Edit screen. <strong>Only client patterns can be edited.  Base patterns cannot be edited.</strong></div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To edit client patterns, choose Edit Patterns from the Made to Fit screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Set the desired views.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the style from the list box and press the <strong>Edit</strong> button.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">On the Edit Client Patterns screen, choose the pattern to edit from the list box.  The pattern selected will be ungrouped and ready for editing.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Editing tools and zooms have been provided under the Tools and Zooms menus.  See the chapter on Pattern Design for instructions on using each editing tool.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">You can also add style text, your company information, and company logo, if desired.  Press the Style Text button and select the desired text items.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">The Style Text blocks can be selected and moved to the desired location.  You can scale your company logo using the Scale tool under the Tools menu, if desired.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To group the Styles, choose Group Style Text from the tools menu.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To regroup all patterns prior to printing, press the Reset button.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Save button to save the edited patterns.  You can choose to save as a native Cameo file or as a standard AutoCAD DXF file.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Done button to return to the Made to Fit Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' MTF10 is placed here, and MTF11 is left for the final call.
                sImageName = sImagePath & "MTFHelp\MTF10.png"
                sCaption = "Edit Client Patterns Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\MTF11.png"
                sCaption = "Edit Client Patterns"

            Case "Print Client Patterns"
                sBodyText = sBodyText & "<div>Client patterns can be printed from the Made to Fit Print screen.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To print client patterns, choose Print Patterns from the Made to Fit screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Set the desired views.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the style from the list box and press the <strong>Print</strong> button.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">On the Print Client Patterns screen, you can flip, rotate, delete, and group patterns as desired.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Editing tools and zooms have been provided under the Tools and Zooms menus.  See the chapter on Pattern Design for instructions on using each editing tool.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Save button to save the edited patterns.  You can choose to save as a native Cameo file or as a standard AutoCAD DXF file.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Print button to print the final patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Done button to return to the Made to Fit Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' MTF13 is placed here, and MTF14 is left for the final call.
                sImageName = sImagePath & "MTFHelp\MTF13.png"
                sCaption = "Print Client Patterns Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\MTF14.png"
                sCaption = "Print Client Patterns"

            Case "RePrint Client Patterns"
                sBodyText = sBodyText & "<div>Client patterns can be reprinted from the Made to Fit Print screen.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The Cameo Print screen automatically saves the layout of your patterns as seen on the Print screen each time you close the Print screen.  Reprint Patterns allows you to recall a style that has been previously printed and reprint it.  You can choose to print one or all patterns. </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span> If settings for the printer you originally selected have changed since saving the selected print layout OR you have a different printer, the printer layout CANNOT reopen exactly the same as it was saved.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To reprint client patterns, choose Print Patterns from the Made to Fit Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the <strong>RePrint</strong> button on the toolbar.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the patterns to reprint.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Print button on the Reprint screen toolbar to open the patterns onto the Cameo Print screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Delete button on the Reprint screen toolbar to delete client patterns from the Reprint list.  <strong>This command CANNOT be undone.</strong></li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Done button to return to the Made to Fit Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' MTF15 is placed here, and MTF16 is left for the final call.
                sImageName = sImagePath & "MTFHelp\MTF15.png"
                sCaption = "Reprint on Edit/Print Made to Fit Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\MTF16.png"
                sCaption = "Reprint Client Patterns"

            Case "Pattern Design Pattern Viewer"
                sBodyText = sBodyText & "<div>Client patterns can be opened and edited in Pattern Design via the Pattern Viewer.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Launch Pattern Design from the Cameo Home screen Pattern Manager.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Choose New Design on the Pattern Design Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the style from the list box, choose to open Client Patterns, and press the Open button.</li>" & vbCrLf

                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' PatternViewer2 is placed here, and PatternViewerMTF is left for the final call.
                sImageName = sImagePath & "MTFHelp\PatternViewer2.png"
                sCaption = "Pattern Design File Menu"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\PatternViewerMTF.png"
                sCaption = "Pattern Design Pattern Viewer"

            Case "Fit Models"
                sBodyText = sBodyText & "<div>If you are going to be creating patterns to use in Made to Fit or Grading, you will first need to determine who will be your fit models.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Your fit model provides the measurements for the base measurement chart that will be used to draft the initial patterns for all of your styles.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Fitting the fit garments to your fit model is <strong>ABSOLUTELY CRITICAL</strong> to the success of the patterns you alter to fit your clients or create in your standard size ranges.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Once perfected, these body measurements and fit and design settings should then be used to create the base  patterns you will alter in Made to Fit or grade in Grading.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Your fit model can be anyone appropriate for the types of patterns you wish to create.  It can be yourself, your best friend, or a dress form.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">If you wish to create patterns in a range of more than 5 sizes, you will need at least two fit models - one in the middle of the lower size range and one in the middle of the upper size range.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">For instance, if you are creating sizes 6, 8, 10, 12, 14, 16, 18, 20, 22, 24, your fit models should be the size 10 and the size 20.  This will ensure that when graded or altered, the patterns do not become too distorted.</li></li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sBodyText = sBodyText & "<div><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span>Review the article - Determining Your Fit Models - for additional details.</div>" & vbCrLf

                ' These names use forward slashes and a lowercase folder, unlike the backslash
                ' MTFHelp names. The path is handed to PlaceHelpImageBelow exactly as built.
                sImageName = sImagePath & "learning/fitmodels/fitmodels.png"
                sCaption = "Fit Models"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "learning/fitmodels/fitgarments.png"
                sCaption = "Fit Garments"

            ' This topic has no body text, only 22 screenshots. The first 21 are placed inline in
            ' the order listed, and Tags22 is placed by the final call. Inserting a new image
            ' before Tags22 needs no other change, but adding one after it does.
            Case "Suggested Tags", "Tags"
                sImageName = sImagePath & "MTFHelp\Tags1.png"
                sCaption = "Bodice Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags2.png"
                sCaption = "Shirt Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags3.png"
                sCaption = "Pants Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags4.png"
                sCaption = "Skirt Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags5.png"
                sCaption = "One Piece Sleeve Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags6.png"
                sCaption = "Two Piece Sleeve Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags7.png"
                sCaption = "Jumpsuit Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags8.png"
                sCaption = "Leotard Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags9.png"
                sCaption = "Bodysuit Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags10.png"
                sCaption = "Waistband Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags11.png"
                sCaption = "Pocket Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags12.png"
                sCaption = "Collar Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags13.png"
                sCaption = "Raglan Bodice Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags14.png"
                sCaption = "Raglan Sleeve Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags15.png"
                sCaption = "Kimono Sleeve Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags16.png"
                sCaption = "Neckline Facing Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags17.png"
                sCaption = "Waistline Facing Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags18.png"
                sCaption = "Armhole Facing Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags19.png"
                sCaption = "Yoked Seam/Dart Equivalent Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags20.png"
                sCaption = "Yoked Seam/Decorative Line Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags21.png"
                sCaption = "Princess Seams as Dart Equivalent Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' This is the last tag image. It stays in sImageName and sCaption for the shared
                ' call after End Select.
                sImageName = sImagePath & "MTFHelp\Tags22.png"
                sCaption = "Princess Seams as Styleline Tags"

            ' Any name not listed above ends up here, including misspelled names and empty
            ' strings. The heading written before the Select still shows the name that was passed.
            Case Else
                sBodyText = sBodyText & "<div><span class=" & Chr(34) & "txt-lg" & Chr(34) & ">Please select a help topic from the list.</span></div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                ' The welcome picture comes from the SysMgrHelp folder and is placed by the final
                ' call.
                sImageName = sImagePath & "SysMgrHelp\CameoWelcome.png"
                ' The empty caption means PlaceHelpImageBelow receives "" for the welcome picture.
                sCaption = ""

        End Select

        ' This places the last image each Case left behind. It is skipped only when a Case leaves
        ' sImageName empty, which in the cases shown happens only for "Made to Fit Tasks".
        If sImageName <> "" Then
            Call PlaceHelpImageBelow(sImageName, sCaption)

        End If

    End Sub

    ''' <summary>
    ''' Appends the help page for one Marker Layout topic to sBodyText and places that topic's
    ''' screenshots through PlaceHelpImageBelow. sBodyText is passed ByRef and only ever appended
    ''' to, so the caller gets its existing text back with this topic added. A Nothing value is
    ''' treated as an empty string by the &amp; operator. Image path and caption travel through the
    ''' module-level sImageName and sCaption, not through parameters.
    ''' </summary>
    Friend Sub GetLYTHelpItem(sHelpItem As String, ByRef sBodyText As String)

        ' These two fields are module-level and keep their values between calls. Clearing them
        ' first means the shared placement after the Select cannot re-place the previous topic's
        ' screenshot when the current branch sets no image.
        sImageName = ""
        sCaption = ""

        ' Every topic, including an unrecognised one, gets the same heading: a blank line, the
        ' topic text in bold, then another blank line. The vbCrLf after each fragment only breaks
        ' lines in the generated markup and does not change how it renders.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        sBodyText = sBodyText & "<div><span class=""txt-lg txt-dkblue""><strong>" & sHelpItem & "</strong></span></div>" & vbCrLf
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

        ' Each branch follows one layout rule. Any number of screenshots may be placed inside the
        ' branch with their own PlaceHelpImageBelow calls, but the branch's last screenshot is
        ' only assigned, never placed. The single call after End Select places it. Placing the
        ' last image inside the branch as well would show it twice. Labels are compared as whole
        ' strings, and text with no matching label falls through to Case Else.
        Select Case sHelpItem
            ' This branch shows three screenshots. The first two are placed here, right after the
            ' bullet list, and the third is left for the call after End Select.
            Case "Marker Layout"
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Marker Layout provides the means to determine the amount of fabric needed for making a particular garment. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Marker Layout functions by positioning patterns on a fabric rectangle of a chosen width.  The length of the layout can be calculated.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The layouts can be printed or plotted in any scale to provide a guide for cutting the patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Marker Layout can be used to create sample or production markers. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The Marker Layout Home screen provides access to all Marker Layout functions.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                ' sImagePath is joined to the relative name with no separator added, so it must
                ' end with a backslash. For example, "Images\" gives "Images\LYT1.png" under a
                ' "LYTHelp" folder, that is "Images\LYTHelp\LYT1.png".
                sImageName = sImagePath & "LYTHelp\LYT1.png"
                sCaption = "Cameo Home Screen"
                ' The literal suffix makes sImageName non-empty here, so this call always runs and
                ' places the image immediately, before any later text in this branch.
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYT1a.png"
                sCaption = "Cameo Marker Layout Home Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                ' This is the branch's last image. It stays assigned so the call after End Select
                ' places it.
                sImageName = sImagePath & "LYTHelp\LYT1b.png"
                sCaption = "Cameo Markers"

            ' The screenshot name is assigned before the text, but nothing is placed until the
            ' call after End Select. The single image therefore still comes after all of this
            ' branch's instructions.
            Case "Create Markers"
                sImageName = sImagePath & "LYTHelp\LYT2.png"
                sCaption = "Create Marker Screen"
                sBodyText = sBodyText & "<div>Prior to creating a layout, complete the following tasks:  </div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Create patterns in Pattern Design or one of the Pattern Libraries.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Create a style sheet in the Style Manager.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Create a pattern sheet in the Style Manager.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Create a materials record in the Style Manager.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Alter or grade the patterns, as desired.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "<div>To create a layout:</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Marker Layout from the Cameo System Manager.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Create Layouts from the Marker Layout screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter a name for the layout.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the views to display in the styles list box.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the pattern type for the layout - base patterns, client patterns, or graded patterns.  You can mix and match types in the same layout.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select a style number in the list box.  The patterns will be displayed in the lower right box.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the patterns to include in the layout.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If you have selected the graded pattern type, a list box displaying all of the sizes in the size range.  To change the quantity of each size, select the size in the list box, enter the quantity and press the Set Qty button.  The quanity will be displayed next to the size.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If you selected client patterns, a list box displaying all of the clients for the style number.  Select the desired clients from the list box.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Add Style.  The style will appear in the list box on the right.  Select and add as many styles as desired.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To delete a style, select the Style Number from the Selected Styles list box and press Delete style.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Once you have completed style selection, press Next.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
            ' Two topic names lead to the same page, so any list offering either name gets
            ' identical content.
            Case "Material Selection", "Marker Material Selection"
                sImageName = sImagePath & "LYTHelp\LYT3.png"
                sCaption = "Select Layout Material"
                sBodyText = sBodyText & "<div>The material selection will be used to create the initial fabric rectangle.  The width, selvages, and spread type will determine how the fabric rectangle is displayed.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the material group.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the material from the list box.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Make any changes to the material details as desired.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Next to select the material for the layout.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
            ' These paragraphs and bullets are word-for-word copies of the "Lay All Patterns" and
            ' "Align Grainlines" pages. A wording change needs to be made in all three branches to
            ' keep the pages consistent.
            Case "Review Marker Setup"
                sImageName = sImagePath & "LYTHelp\LYT4.png"
                sCaption = "Review Marker Setup"
                sBodyText = sBodyText & "<div>Review the marker setup and press Back to make any changes, if necessary.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>If you wish to lay all of the selected patterns upon the initial creation of the marker, check the Lay All Patterns checkbox.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>To align the grainline of each pattern as it is placed in the marker, check the Align Grainline on Placement checkbox.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Grainlines must have been designated in Pattern Design for this feature to function.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If a pattern has a designated grainline, the pattern will be rotated such that the grainline is parallel to the fabric selvages.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If no grainline is present the pattern will not be rotated upon initial placement but can be rotated with the Rotate tool, if desired.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
            ' This text repeats the grainline part of "Review Marker Setup". Edit both together.
            Case "Align Grainlines"
                sBodyText = sBodyText & "<div>To align the grainline of each pattern as it is placed in the marker, check the Align Grainline on Placement checkbox.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Grainlines must have been designated in Pattern Design for this feature to function.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If a pattern has a designated grainline, the pattern will be rotated such that the grainline is parallel to the fabric selvages.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If no grainline is present the pattern will not be rotated upon initial placement but can be rotated with the Rotate tool, if desired.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                ' The first screenshot is placed right after the bullet list. The second, assigned
                ' below, is placed only after End Select.
                sImageName = sImagePath & "LYTHelp\LYT4b.png"
                sCaption = "Align Grainline on Placement"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYT4c.png"
                sCaption = "Patterns Aligned by Grainline"


            ' This sentence is also used in "Review Marker Setup". Keep the two in step.
            Case "Lay All Patterns"
                sBodyText = sBodyText & "<div>If you wish to lay all of the selected patterns upon the initial creation of the marker, check the Lay All Patterns checkbox.</div>" & vbCrLf
                sImageName = sImagePath & "LYTHelp\LYT4a.png"
                sCaption = "Lay All Patterns"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                ' LYT5.png is also the only screenshot of the "Lay Marker" page, where it has a
                ' different caption. Replacing the file changes both pages.
                sImageName = sImagePath & "LYTHelp\LYT5.png"
                sCaption = "All Patterns Laid on Marker Screen"
            Case "Lay Marker"
                ' This is the same file as the second "Lay All Patterns" screenshot, shown here
                ' under its own caption.
                sImageName = sImagePath & "LYTHelp\LYT5.png"
                sCaption = "Marker Layout Screen"
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If the Lay All Patterns check box was checked, the layout screen will open with the patterns placed above the fabric rectangle.  If the Lay All Pattern check box was not checked, the layout screen will open with only the fabric rectangle.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If a top or bottom selvage was entered for the material, the selvages will be drawn on the fabric rectangle.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If a stripe or plaid has been created for the selected material, it will show on the fabric rectangle.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If the Align grainline on placement box is checked, the patterns will be rotated such that the grainline is parallel to the selvages of the fabric rectangle, IF a grainline is present on the pattern.  Grainlines must have been designated in Pattern Design for this automatic feature to function.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The list box on the right will display each style in the layout and each pattern in each style.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If you chose styles with graded patterns, a pattern for each size will also be displayed.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select each pattern and move it inside the fabric rectangle placing it in the desired location.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Click on a style in the right list box to select the corresponding pattern in the layout and display a picture of the pattern below the list.  You can double click on any pattern in the list to add another copy of it to the layout.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To PAN, hold the Alt key down, click and hold down the left mouse button and drag the mouse in the direction to pan.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To move orthogonally, hold the control key down while dragging the selected object to the desired location.  Release the Control key and click to place the patterns in their new location.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">See Placement Tools for additional instructions on laying the marker.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
            ' Two topic names share this page. Its single screenshot is placed after End Select,
            ' below the bullet list.
            Case "Marker Setup", "Change Marker Setup"
                sImageName = sImagePath & "LYTHelp\LYT8.png"
                sCaption = "Change Marker Setup"
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Change Layout Setup from the Setup menu or top toolbar.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter a new marker name, if desired.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter the fabric width in either decimal inches or centimeters.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Change the goal length, if desired.  A goal length greater than 0 must be entered.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The goal length can be used to indicate fabric yardage available if you want to determine if a particular style can be laid on yardage that you already have.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter the top and bottom selvage widths, if desired.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the type of spread - flat or folded. Flat goods are laid without being folded.  The selvage will be visible on both sides of the fabric width.  Folded  goods are folded lengthwise down the center.  The selvages are seen only on one side of the fabric width.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Once satisfied with the layout setup, press the Apply button.   A rectangle will be drawn to the specified length and width.  A RED line on the right side of the fabric rectangle will indicate the current length.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">You can change the fabric width and spread type after laying the patterns to determine which fabric width is more suitable.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
            ' Two topic names share this page. The label text inside each bullet is wrapped in its
            ' own span so it is styled apart from the description that follows.
            Case "Placement Tools", "Marker Placement Tools"
                sImageName = sImagePath & "LYTHelp\LYT7.png"
                sCaption = "Marker Layout and Placement Tools"
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Flip Horizontal and Flip Vertical:</strong></span>  places the pattern right side up or up side down around a horizontal or vertical axis.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Rotate:</strong></span>  rotates the pattern X degrees at a time.  This allows patterns to be placed on the bias, if desired.  Set the degree of rotation in Pattern Constraints.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Copy:</strong></span>  makes one copy of the selected pattern and offsets it from the original.  You can move, flip, and rotate any copy.  You can also add a copy of any pattern by double clicking the pattern name in the right side list box.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Scale Up/Scale Down:</strong></span>  Makes the selected patterns larger or smaller using the horizontal and vertical amounts set for scaling in Pattern Constraints.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Mirror:</strong></span>  makes a mirror image of the selected pattern, if the pattern contains a mirror line.  See Reference Lines in chapter on the Pattern Design for further details.  This command CANNOT be undone.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Tilt Plus and Tilt Minus:</strong></span> rotates the selected pattern(s) plus or minus one degree at a time.  To tilt a pattern, select the pattern and press the desired Tilt button.  The tilt increments are set in Pattern Constraints.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Move Left, Move Right, Move Up, Move Down:</strong></span> moves the selected patterns in the selected direction using the move increment specified on the Pattern Constraints screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Marry Patterns:</strong></span>  causes two or more selected patterns to behave as a group.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>UnMarry Patterns:</strong></span>  returns patterns in the selected group to acting as independent patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To <span class=""txt-med txt-dkgray""><strong>delete</strong></span> a pattern, click on the pattern to select it and press the Delete key or choose Delete Pattern from the Edit menu.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Use <span class=""txt-med txt-dkgray""><strong>Zoom All</strong></span> to view the entire layout and <span class=""txt-med txt-dkgray""><strong>Zoom Window</strong></span> to magnify a portion of the layout.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">See Pattern Design for additional information on zooms and editing tools.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
            ' Both the long and the short topic name open this page. The text has two separate
            ' bullet lists: setting constraints, then showing or overriding them.
            Case "Pattern Constraints", "Constraints"
                sImageName = sImagePath & "LYTHelp\LYT9.png"
                sCaption = "Pattern Contraints Setup"
                sBodyText = sBodyText & "<div>Pattern constraints are assigned to each pattern to prevent errors when laying the marker and to control the quality of the finished garment.  Pattern constraints are determined by the characteristics of the specific fabric to be cut and the quality specifications of your company. </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>Assigning pattern constraints is not required to lay a marker and pattern constraints can be overridden during the marker laying process.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>Fabric nap, one way designs, stripes, and plaids will all play a part in determining the pattern constraints necessary for the marker.  Pattern constraints include: horizontal or vertical flip, 45, 90, or 180 degree rotation, allow copies, allow scale and scale amount, allow move and move increment, and maximum tilt in degrees.  </div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose <span class=""txt-med txt-dkgray""><strong>Set Pattern Constraints</strong></span> from the Layout menu.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To allow patterns to be flipped (turned upside down or right side up), check the Allow Flip box and then select to allow flip about the horizontal and/or vertical axis.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To allow patterns to rotate, check the Allow Rotate button and choose either 45, 90 or 180 degree rotation. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Check whether to allow copies to be placed in the marker.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Check whether to allow patterns to be mirrored if a mirror line is present on the pattern.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Check whether to allow scale and then set the horizontal and vertical scale amounts.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To allow tilt (a change in degrees from the straight grain), enter a value greater than 0 in the Maximum Tilt text box.  We recommend no more than 3 to 5 degrees of tilt to maintain proper drape and hang of the fabric.  Please check your company’s quality specifications for the maximum tilt allowed.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Set whether to allow moving the patterns up/down/right/left and set the desired move increment.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Apply button once the constraints are set.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Show Constraints:</strong></span>  To view the current pattern constraints, choose Show Constraints.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Override Constraints:</strong></span>  To override the existing pattern constraints, press Override Constraints.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
            ' Both names open this page. The text comes first, then two screenshots placed here in
            ' order, with the third left for the call after End Select.
            Case "Stripes/Plaids", "Stripes/Plaids - Markers"
                sBodyText = sBodyText & "<div>If a stripe or plaid has been created in Materials Sheets, you can choose show or hide the stripe/plaid as desired.  See the section on the Materials and Vendors for creating stripes and plaids that can be displayed in Marker Layout.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Select Stripe/Plaid:</strong></span>  To select an existing stripe/plaid and display it on the fabric rectangle, choose Select Stripe/Plaid.  Select the desired stripe/plaid from the list box and press the Select button to display it.  Use the Placement tools and zooms to match patterns along stripe or plaid lines.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Show Stripe/Plaid:</strong></span>  If a stripe or plaid has been drawn inside the fabric rectangle, you can press the Hide/Show button to toggle the display of the stripe or plaid.  When the Calculate button is pressed, display of the stripe or plaid will be turned on.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Clear Stripe/Plaid:</strong></span>  To remove an existing stripe/plaid from the fabric layout, press the Clear Stripe/Plaid.  The stripe/plaid will be deleted from the layout.  This command CANNOT be undone.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sImageName = sImagePath & "LYTHelp\LYT11a.png"
                sCaption = "Select Stripes/Plaids"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYT11.png"
                sCaption = "Show/Hide Stripes/Plaids"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                ' This is the last of the three stripe/plaid images. It is placed only by the
                ' shared call after End Select.
                sImageName = sImagePath & "LYTHelp\LYT11b.png"
                sCaption = "Stripes/Plaid Layout"
            ' The guide instructions come first. The setup screenshot is placed below them, and
            ' the display screenshot is placed after End Select.
            Case "Marker Guides"
                sBodyText = sBodyText & "<div>Marker Guides can be used to section off parts of the marker rectangle.  For example, guides can be used to designate areas where patterns should not be laid if there is a flaw in the fabric to be cut.  </div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Marker Guides from the Layout menu. The Marker Guides docker will appear.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To draw a horizontal guideline, enter a value in the horizontal box.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The guide will be drawn the entire length of the marker at the designated distance UP from the bottom of the marker.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To draw a vertical guide, enter a value in the vertical box.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The guide will be drawn the entire width of the marker rectangle at the designated distance from the LEFT side of the marker rectangle.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Set the desired color and line width and press Apply.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">You can set as many guides as desired.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To hide/show marker guides, choose Hide/Show Marker Guides from the Layout menu.  If the marker guides are visible, they will be hidden but not deleted.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To delete a marker guide, select the guide on the fabric rectangle and press the DELETE key on your keyboard or choose Delete Marker Guide from the layout menu.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span>  If a vertical guide is desired to mark the current end of the marker, place the vertical guide using the Length on the status bar.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sImageName = sImagePath & "LYTHelp\LYT6.png"
                sCaption = "Marker Guides Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYT6a.png"
                sCaption = "Marker Guides Display"

            ' This page's only screenshot is placed after its paragraph by the shared call after
            ' End Select.
            Case "Layout Information"
                sImageName = sImagePath & "LYTHelp\LYTInfo.png"
                ' The caption is the incoming topic text itself, so it reads exactly as the topic
                ' was passed in, "Layout Information".
                sCaption = sHelpItem
                sBodyText = sBodyText & "<div>To display a list of all patterns placed in the layout and the number of placements, choose Layout Information from the Layout menu.  You can also view the number of placements of any pattern by selecting in the list box on the right.  The number of placements will be displayed on the bottom status bar.</div>" & vbCrLf
            ' Both names open this page. The single screenshot is placed after the list by the
            ' shared call after End Select.
            Case "Layout Text", "Marker Text"
                sBodyText = sBodyText & "<div>To add layout text including the finished length, width, spread type, etc., choose Layout Text from the Layout menu.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Check the box next to each text item you want to include.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">You can choose to print or not to print the fabric rectangle, as desired.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If you choose Company Information, your company logo will also be placed on the layout, if you have one selected.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Set the desired text settings.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Apply to place the text.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">All text items including the logo can be selected and placed on the layout in the desired location.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Group Layout Text from the Layout menu to group the text prior to printing.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sImageName = sImagePath & "LYTHelp\LYT10.png"
                sCaption = "Layout Text"

            ' Both names open this page. As in the other single-image branches, the name is set
            ' first but the image appears only after the list.
            Case "Calculate", "Calculate Marker"
                sImageName = sImagePath & "LYTHelp\LYT12.png"
                sCaption = "Calculate Marker Length"
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To calculate the current layout length, press the Calculate button on the toolbar.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The RED line on the right side of the fabric rectangle will move to reflect the position of the right most pattern in the layout.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The current length will be displayed in both inches and centimeters and yards and meters on the status bar at the bottom of the screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To increase the length of the layout, place additional patterns to the RIGHT of the RED line.  Press Calculate again to move the RED line to the right of the right most patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
            ' The second screenshot of this page, LYTMnu1.png with caption "Save or Export
            ' Marker", is also the first one shown on the "Save Marker" page.
            Case "Edit Marker"
                sBodyText = sBodyText & "<div>Existing marker layouts can be edited and printed at any time.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To edit an marker layout or update the details of an existing marker, select Edit Markers on the Marker Layouts Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the desired layout.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">You can add notes to the layout at this point and make the layout active or inactive.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Update button to save the layout record.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To edit the existing layout, press the Edit button.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Make any desired changes and choose Save from the File drop down menu.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sImageName = sImagePath & "LYTHelp\LYT13.png"
                sCaption = "Edit Marker"
                ' This places the edit screen now, below the list. The menu screenshot assigned
                ' next is placed after End Select.
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYTMnu1.png"
                sCaption = "Save or Export Marker"
            ' Both names open this page. It places three screenshots: two here in order, and the
            ' last after End Select.
            Case "Print Marker", "Print Markers"
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To print the layout, choose Print Markers on the Marker Layouts Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the layout to print and choose Print from the top toolbar on the View/Edit/Print Markers screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Print on the Marker Layout screen File drop down menu.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Print the layout in full, half, quarter scale, or fit to paper as desired.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">See the chapter on Printing/Plotting/Cutting for complete details on using the Print Files and Cut Files screens.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sImageName = sImagePath & "LYTHelp\LYT14.png"
                sCaption = "Print Marker on Edit/Print Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYTMnu2.png"
                sCaption = "Print Marker on Marker Layout Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYT14a.png"
                sCaption = "Print Marker on Print Screen"
            ' This page adds a reprint note and a bullet list, each opened and closed within this
            ' branch. The first screenshot is placed here and the second after End Select.
            Case "RePrint Marker"
                sBodyText = sBodyText & "<div>Markers can be reprinted from the Marker Layout Print screen.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The Cameo Print screen automatically saves the layout of your patterns as seen on the Print screen each time you close the Print screen.  Reprint Patterns allows you to recall a style that has been previously printed and reprint it.  You can choose to print one or all patterns. </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred"">NOTE: </strong></span> If settings for the printer you originally selected have changed since saving the selected print layout OR you have a different printer, the printer layout CANNOT reopen exactly the same as it was saved.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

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
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYTReprint2.png"
                sCaption = "Reprint Marker Layout"


            ' On this page LYTMnu1.png is placed inside the branch, as the first image. On the
            ' "Edit Marker" page the same file is the last image and is placed after End Select.
            Case "Save Marker"
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Save:</strong></span> To save the current layout in the native Cameo format, press Save.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Export to DXF:</strong></span>  To export the current layout to a standard AutoCAD DXF file, press the Export to DXF button.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Markers saved to the native Cameo LYT format or exported to DXF are saved in the Cameo Styles\Layouts folder.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                ' The same file and caption are used on the "Edit Marker" page, so changing either
                ' here changes what that page shows too.
                sImageName = sImagePath & "LYTHelp\LYTMnu1.png"
                sCaption = "Save or Export Marker"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYTSave1.png"
                sCaption = "Saved Markers"

            ' Topics with no matching label still get the bold heading, followed by a prompt to
            ' pick one from the list.
            Case Else
                ' With no image name, the shared placement after End Select is skipped, so this
                ' page shows only the heading and the prompt.
                sImageName = ""
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>Please select a help item from the list.</div>" & vbCrLf
        End Select
        ' This single call places the last screenshot of whichever branch ran. Any earlier
        ' screenshots in that branch were already placed inline. The empty-name check stops
        ' placement for Case Else and for any branch that set no image.
        If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

    End Sub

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
        sCaption = ""

        ' The spacer and the bold heading are written before the Select, so every topic starts
        ' with sHelpItem as its title, exactly as passed in. This includes a topic that falls to
        ' Case Else. Each fragment ends in vbCrLf, which keeps the built markup at one element per
        ' line.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        sBodyText = sBodyText & "<div><span class=""txt-lg txt-dkblue""><strong>" & sHelpItem & "</strong></span></div>" & vbCrLf

        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

        ' Matching is on the whole topic string. Names listed together in one Case share a single
        ' page. Any string not listed, including an empty one, falls to Case Else and gets the
        ' welcome prompt rather than an error.
        Select Case sHelpItem
            Case "Print Reports"
                sBodyText = sBodyText & "<div>Reports can be generated and printed for the following:</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Measurement charts</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Client records</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Style Sheets</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Materials sheets and vendor records</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Specification and costing sheets</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Pattern libraries and fit garments style summaries</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                sBodyText = sBodyText & "<div>To generate and print a report:</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose the Report button on the selected screen's toolbar.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred"">NOTE:  </strong></span>You can also open the Reports Editor from the Reports button at the top of the Cameo Home screen.</li>" & vbCrLf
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
                sCaption = "Charts Report"
                ' Within a branch, screenshots go to PlaceHelpImageBelow in source order, and the
                ' last one goes through the shared call after End Select. Moving a block to the
                ' end of a branch, or away from it, changes which image is left for that shared
                ' call.
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\Report1.png"
                sCaption = "Style Report"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\ReportEditor1.png"
                sCaption = "Report Editor"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                ' This is the last image of the branch, so it is only assigned here and is placed
                ' after End Select.
                sImageName = sImagePath & "PrintHelp\ReportEditor2.png"
                sCaption = "Report Editor"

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
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>PDF files can be created for pattern files created in Pattern Design, Grading, Made to Fit, Marker Layout, Fit Garments and the Pattern Libraries by PRINTING the patterns to a PDF file.  See the article <strong>Printing to PDF</strong> on the Help screen Artricles tab.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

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

                sImageName = sImagePath & "PrintHelp\FileFormats5.png"
                sCaption = "Cameo Marker Layouts File Formats"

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

                sImageName = sImagePath & "PrintHelp\PrintPreview2.png"
                sCaption = "Print Preview"

            ' Three topic names lead to this one page.
            Case "PDF Files", "Print to PDF", "PDF Patterns"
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
                sBodyText = sBodyText & "<div>Your summary can be printed from the main Cameo Library Print screen or from the Library Style Catalog screen.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> To save your Style Summary as a DOCX or RTF document that can be edited in Word, choose Save on the toolbar and follow the instructions found under Save Style.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>To print from the Cameo Library Print screen:</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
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

                sImageName = sImagePath & "PrintHelp\LIBPrintSummary.png"
                sCaption = "Print Summary on Print Screen"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\LIBSummaryPrintPreview.png"
                sCaption = "Summary Print Preview"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\LIBCatalogPrintSummary.png"
                sCaption = "Print Summary from Style Catalog"

            Case "Printing Patterns", "Print Screen", "Cameo Print Screen", "Print Patterns"
                ' The opening div closes after the first list, so the module list below sits
                ' outside it.
                sBodyText = sBodyText & "<div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The Cameo Print screen displays all patterns in a grid drawn to the selected paper size and paper orientation. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The Cameo Print Screen provides several tools for arranging your patterns to print as efficiently as possible.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Review the Print Screen topics for details on the Cameo Print Screen tools.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sBodyText = sBodyText & "</div>" & vbCrLf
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

            Case "All to Black"
                sBodyText = sBodyText & "<div>If using a color printer, you can set to print all colors in black by checking the All to Black box.  This setting can be set as a default in the System Settings.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintAlltoBlack.png"
                sCaption = "Print All to Black"

            Case "Assembling the Patterns"
                sBodyText = sBodyText & "<div>Follow the steps below to assemble your printed patterns.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>We highly recommend that you print your patterns to a PDF file first before sending them to your printer.  The PDF document will allow you to review the pages exactly as they will print including registration marks and row and column numbering to determine if there are any issues with the patterns to be printed.  Reviewing the PDF document prior to printing will help you avoid wasting paper.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Patterns will print with 1/4 pie-shaped or L-shaped registration marks in each corner. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Each page will be numbered with a row and column according to the number of pages needed to create the patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If Pie Marks are selected, overlap each page matching the pie wedges by butting the pie wedges together to form a circle. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If L Marks are selected, overlap each page matching the L-shaped markings to form a cross.</li>" & vbCrLf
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
                sImageName = sImagePath & "PrintHelp\PrintSettings.png"
                sCaption = "Default Print Settings"

            Case "Flip Patterns"
                sBodyText = sBodyText & "<div>When Select Page is highlighted and a pattern is selected, the Flip buttons become active. Press the Flip Horizontal or Flip Vertical button to flip the selected pattern around a horizontal or vertical axis.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintFlipBefore.png"
                sCaption = "Before Flip"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintFlipAfter.png"
                sCaption = "After Flip"

            Case "Line Width"
                sBodyText = sBodyText & "<div>Set the line width to either, normal, medium, or bold to increase or decrease the thickness of the printed lines.  This setting can be set as a default in the System Settings.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintLineWidthNormal.png"
                sCaption = "Print Line Width - Normal"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintLineWidthBold.png"
                sCaption = "Print Line Width - Bold"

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
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Select the default registration mark style on the System Settings screen.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Set toggle for on/off the page numbering and registration marks on the System Settings screen.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>Set a program alert on the System Settings screen to tell you when page number and registration marks have been turned off.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Registration Marks/Page Numbers can be toggled on and off on the Pattern Design and Marker Layout File menus.</div>" & vbCrLf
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

                sImageName = sImagePath & "PrintHelp\SystemSettings.png"
                sCaption = "Page Numbering on System Settings"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintMarksAlert.png"
                sCaption = "Registration Marks Alert"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintMarksToggle.png"
                sCaption = "Registration Marks on File Menu"

            Case "Printer Setup"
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
                sBodyText = sBodyText & "<div>When Select Pattern is highlighted and a pattern is selected, the Rotate button becomes active.  Press the Rotate button to rotate the pattern piece 90 degrees on screen.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintRotateBefore.png"
                sCaption = "Rotate Patterns Before"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintRotateAfter.png"
                sCaption = "Rotate Patterns After"

            Case "Scale Patterns"
                sBodyText = sBodyText & "<div>Set the drawing scale to full, half, quarter scale, or fit to paper from the drop down list box.  Quarter scale patterns are useful for checking the patterns prior to printing in full scale.  They allow you to see changes in ease and other design options.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintScaleBefore.png"
                sCaption = "Print Scale - Full Scale"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "PrintHelp\PrintScaleAfter.png"
                sCaption = "Print Scale - Quarter Scale"

            Case "Select Patterns"
                sBodyText = sBodyText & "<div>Click on a pattern to select it.  It will turn red when selected.  The pattern can now be dragged to a new location.  If a pattern is dragged outside the page grid, additional rows and columns will be added.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintSelectPatterns.png"
                sCaption = "Select Patterns"

            Case "Select Pages"
                sBodyText = sBodyText & "<div>In Select Page, each sheet of paper is represented by a black line on the screen and can be selected individually by clicking inside the page.  Clicking on the page will change the page color to yellow.  When pages have been selected and turned yellow, only the yellow pages will print.  To deselect a page, click on it a second time and the page will change back to white.</div>" & vbCrLf
                sImageName = sImagePath & "PrintHelp\PrintSelectPages.png"
                sCaption = "Select Pages"

            Case "Update Preview"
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

   ''' <summary>
   ''' Appends the heading, text and screenshots for one technical drawing topic to sBodyText. An
   ''' unmatched topic gets only the heading.
   ''' </summary>
   Friend Sub GetBRITELORHelpItem(sHelpItem As String, ByRef sBodyText As String)
      ' These fields are module-level and keep their values between calls. Without this reset, an
      ' unknown topic would show the previous topic's last screenshot here.
      sImageName = "" : sCaption = ""
      sBodyText += "<div>&nbsp;</div>" + vbCrLf
      sBodyText += "<div>" + "<span class=" + Chr(34) + "txt-lg txt-dkblue" + Chr(34) + ">" + "<strong>" + sHelpItem + "</strong>" + "</span>" + "</div>" + vbCrLf
      sBodyText += "<div>&nbsp;</div>" + vbCrLf
      ' Several names map to the same topic, so any of the spellings a caller passes opens the
      ' same page.
      Select Case sHelpItem
         Case "Technical Drawings", "Flats", "Tech Drawings"
            sBodyText += "<div>Technical drawings or flats can be saved with a Style Sheet or Specification Sheet.</div>" + vbCrLf
            sBodyText += "<ul class=" + Chr(34) + "list-body" + Chr(34) + ">" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "To save a technical drawing to a style sheet or specification sheet, press the Open button on the Tech Drawing or Front View tab to select the desired image." + "</li>" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "File formats include the Windows BMP, JPG, and PNG formats." + "</li>" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "To remove a technical drawing, press the Clear button on the Tech Drawing tab." + "</li>" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "Technical drawings can be created and edited in the Line for Line module.  See the topic Line for Line for details." + "</li>" + vbCrLf
            sBodyText += "</ul>" + vbCrLf
            ' In every case below, each screenshot is placed before the next name is assigned. If
            ' a line is reordered, that screenshot is overwritten and never shown.
            sImageName = sImagePath + "BRITELORHelp\SsTech.png" : sCaption = "Tech Drawing on Style Sheet"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
            ' This one is placed by the line after the Select.
            sImageName = sImagePath + "BRITELORHelp\SpecTech.png" : sCaption = "Tech Drawing on Specification Sheet"
         Case "Line for Line", "Create Tech Drawings"
            sBodyText += "<div>Technical drawings, flats, and floats can be created and edited in the Line for Line module.</div>" + vbCrLf
            sBodyText += "<div>&nbsp;</div>" + vbCrLf
            sBodyText += "<div>See Line for Line in Learning Cameo for instructions.</div>" + vbCrLf
            sBodyText += "<ul class=" + Chr(34) + "list-body" + Chr(34) + ">" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "Line for Line can automatically generate thousands of technical drawings for women, men, and children." + "</li>" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "Garment types include blouses, shirts, dresses, jackets, jumpsuits, pants, skirts, foundation, activewear, swimwear, and accessories." + "</li>" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "Garment components include bodices, sleeves, collars, darts, pockets and other details." + "</li>" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "Patterns generated and saved from the Fit Garments module and the Pattern Libraries will also be saved with their technical drawings - the front and back images seen in the lower right corner of any of the garment screens.  These drawings can also be edited in the Line for Line Editor." + "</li>" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "Save the technical drawing in the Line for Line Editor to an AutoCAD formatted DXF file and open and further edit the drawing in programs such as Corel Draw or Adobe Illustator." + "</li>" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "Save the technical drawing to a PNG file in the Line for Line Editor and open in art programs such as Paint or Snag It." + "</li>" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "The front and back drawings will be saved into two separate files with FRONT and BACK appended to the file name you entered." + "</li>" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "When opened directly into the Editor, they will be merged into one drawing window.  They can be edited and saved separately, if desired." + "</li>" + vbCrLf
            sBodyText += "</ul>" + vbCrLf
            sImageName = sImagePath + "\BRITELORHelp\CameoBRITELORHome.png" : sCaption = "Line for Line Home Screen"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
            sImageName = sImagePath + "\BRITELORHelp\BRITELORHome.png" : sCaption = "Line for Line Home Screen"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
            sImageName = sImagePath + "\BRITELORHelp\BRITELORGarmentsDropDown.png" : sCaption = "Line for Line Garment Types"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
            sImageName = sImagePath + "\BRITELORHelp\BRITELORFolders.png" : sCaption = "Line for Line Folders"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
            ' Left for the line after the Select to place.
            sImageName = sImagePath + "\BRITELORHelp\BRITELORLibraries.png" : sCaption = "Technical Drawings in Libraries"
         Case "Edit Tech Drawings", "Line for Line Editor"
            sBodyText += "<div>The front and back technical drawings automatically generated in Line for Line can be further edited in the Line for Line Editor.</div>" + vbCrLf
            sBodyText += "<div>&nbsp;</div>" + vbCrLf
            sBodyText += "<div>The Specification Tool found in the Create menu in the Line for Line Editor can be used to add dimensions to technical drawings for placement in Specification Sheets.</div>" + vbCrLf
            sImageName = sImagePath + "\BRITELORHelp\BRITELOREditor.png" : sCaption = "Editing Technical Drawings in Line for Line Editor"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
            ' Left for the line after the Select to place.
            sImageName = sImagePath + "\BRITELORHelp\BRITELORSpecs.png" : sCaption = "Adding Specifications"
         Case "Croquis"
            sBodyText += "<div>Full size male, female, and child croquis figures ship with Cameo.  You can open or merge these croquis with your technical drawings to aid in editing the technical drawings.  The croquis are stored in the Tech Drawings folders.</div>" + vbCrLf
            sImageName = sImagePath + "\BRITELORHelp\BRITELORCroquis.png" : sCaption = "Croquis"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
            ' Left for the line after the Select to place.
            sImageName = sImagePath + "\BRITELORHelp\BRITELORFolders.png" : sCaption = "Line for Line Folders"
         Case "File Formats"
            sBodyText += "<div>Line for Line can save technical drawings to the Cameo TDR, DXF, and PNG file formats.</div>" + vbCrLf
            sBodyText += "<ul class=" + Chr(34) + "list-body" + Chr(34) + ">" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "Save the technical drawing in the Line for Line Editor to an AutoCAD formatted DXF file and open and further edit the drawing in programs such as Corel Draw or Adobe Illustator." + "</li>" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "Save the technical drawing to a PNG file in the Line for Line Editor and open in art programs such as Paint or Snag It." + "</li>" + vbCrLf
            sBodyText += "</ul>" + vbCrLf
            sImageName = sImagePath + "\BRITELORHelp\BRITELORFileFormats.png" : sCaption = "Line for Line File Formats"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
            sImageName = sImagePath + "\BRITELORHelp\techincoreldraw.png" : sCaption = "Edit Technical Drawings in Corel Draw"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
            ' Left for the line after the Select to place.
            sImageName = sImagePath + "\BRITELORHelp\techinpaint.png" : sCaption = "Edit Technical Drawings in Windows Paint"
      End Select
      ' Each case above leaves its last screenshot set but not placed, and this line places it. A
      ' topic with no match still has the empty name from the reset at the top, so it gets only
      ' the heading and no image.
      If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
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
