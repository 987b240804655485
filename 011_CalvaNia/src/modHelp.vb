' Builds a complete help page as one HTML string and saves it to the file named by gsHelpHTML,
' replacing any earlier page. GenerateIndexHelpHTML writes the head and title banner, then picks a
' topic writer by module key. That writer appends to the shared sBodyText buffer, after which the
' table is closed, the footer is added and the file is written. GetBRITELORHelpItem is one such
' writer: it uses the module-level sImageName and sCaption as scratch state, and it leaves its
' final image to be placed after its Select Case ends.
Imports System.IO
Partial Module modHelp
   ''' <summary>
   ''' Page-relative path of the banner image drawn above and below the title; it is set again on
   ''' every call to GenerateIndexHelpHTML.
   ''' </summary>
   Private sBorderImage As String = ""
   Private sBodyText As String = ""
   Private sImageName As String = ""
   ''' <summary>
   ''' This ReadOnly initializer runs once, when the module is first initialized, so every page uses
   ''' the value gsSystemPath had at that moment. The path ends with a backslash, so a relative file
   ''' name can be appended directly.
   ''' </summary>
   Private ReadOnly sImagePath As String = gsSystemPath + "\Help\Images\"
   Private sCaption As String = ""

   ''' <summary>
   ''' sModule picks the topic family, and sHelpItem is handed unchanged to that family's writer,
   ''' which picks the topic. The whole page is rebuilt on each call, in this order: header, topic
   ''' body, footer, file write.
   ''' </summary>
   Friend Sub GenerateIndexHelpHTML(ByVal sModule As String, sHelpItem As String)
      sBorderImage = "images/grdBlueLg.png"
      ' The buffer has to be cleared because sBodyText is a module field that keeps its text
      ' between calls. Without this line, the previous page would sit in front of the new one.
      sBodyText = ""
      sBodyText += "<!doctype html>" + vbCrLf
      sBodyText += "<html>" + vbCrLf
      sBodyText += "<head>" + vbCrLf
      sBodyText += "<title>Cameo Help</title>" + vbCrLf
      sBodyText += "<meta http-equiv=" + Chr(34) + "X-UA-Compatible" + Chr(34) + " content=" + Chr(34) + "IE=edge,chrome=1" + Chr(34) + " >" + vbCrLf
      sBodyText += "<meta http-equiv=" + Chr(34) + "Content-Type" + Chr(34) + " content=" + Chr(34) + "text/html; charset=utf-8" + Chr(34) + ">" + vbCrLf
      sBodyText += "<link href=help.css rel=" + Chr(34) + "stylesheet" + Chr(34) + " type=" + Chr(34) + "text/css" + Chr(34) + ">" + vbCrLf
      sBodyText += "</head>" + vbCrLf
      sBodyText += "<body>" + vbCrLf
      sBodyText += "<table>"
      sBodyText += "<tr>" + vbCrLf
      sBodyText += "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" + vbCrLf
      sBodyText += "<div>" + "<img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
      sBodyText += "<div class=" + Chr(34) + "textHeader" + Chr(34) + ">Cameo Help</div>" + vbCrLf
      sBodyText += "<div>" + "<img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
      sBodyText += "</td>" + vbCrLf
      sBodyText += "</tr>" + vbCrLf
      sBodyText += "<tr>" + vbCrLf
      sBodyText += "<td class=" + Chr(34) + "textStepBody" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">" + vbCrLf
      ' Only the listed keys reach a topic writer. Each writer gets the same sHelpItem and appends
      ' into the cell opened just above.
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
         ' Any key not listed, including an empty string, falls to this branch, so the body cell
         ' always gets content: a prompt to choose a topic, two spacer lines and the welcome
         ' image.
         Case Else : sBodyText += "<div>" + "<span class=" + Chr(34) + "txt-lg" + Chr(34) + ">" + "Please select a help topic from the list." + "</span>" + "</div>" + vbCrLf
            sBodyText += "<div>&nbsp;</div>" + vbCrLf
            sBodyText += "<div>&nbsp;</div>" + vbCrLf
            ' The welcome image is passed with an empty caption.
            sImageName = sImagePath + "SysMgrHelp\CameoWelcome.png" : sCaption = ""
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
      End Select
      ' Closes the body cell and row opened before the Select Case, whatever the topic writer
      ' appended inside them.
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
      sBodyText += "<div>" + "<img src=" + Chr(34) + "images/grdGrayLg.png" + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " />" + "</div>" + vbCrLf
      sBodyText += "<div class=" + Chr(34) + "textFooter" + Chr(34) + ">" + "Copyright: 1995-Present Contoso Ltd.  All rights reserved." + "</div>" + vbCrLf
      sBodyText += "</td>" + vbCrLf
      sBodyText += "</tr>" + vbCrLf
      sBodyText += "</table>" + vbCrLf
      sBodyText += "</body>"
      sBodyText += "</html>"
      ' Passing False to StreamWriter overwrites the file rather than appending to it. The Using
      ' block disposes the writer, which flushes the text and releases the file even if WriteLine
      ' throws.
      Using objWriter = New StreamWriter(gsHelpHTML, False)
         objWriter.WriteLine(sBodyText)
      End Using
   End Sub

   ''' <summary>
   ''' Appends a heading with the topic name, then that topic's text and screenshots. Several topic
   ''' names can share one Case, so aliases such as "Flats" and "Tech Drawings" produce the same
   ''' page. In each Case, every image but the last is placed at once, and the last one is only
   ''' stored in sImageName and sCaption for the call after End Select.
   ''' </summary>
   Friend Sub GetBRITELORHelpItem(sHelpItem As String, ByRef sBodyText As String)
      ' Both fields persist between calls, so they must be reset here. An unmatched topic then
      ' places no image at the end; without the reset, it would repeat the last image left over
      ' from an earlier call.
      sImageName = "" : sCaption = ""
      sBodyText += "<div>&nbsp;</div>" + vbCrLf
      ' The heading is written before the topic is matched, so an unknown topic name still gets a
      ' heading with nothing under it.
      sBodyText += "<div>" + "<span class=" + Chr(34) + "txt-lg txt-dkblue" + Chr(34) + ">" + "<strong>" + sHelpItem + "</strong>" + "</span>" + "</div>" + vbCrLf
      sBodyText += "<div>&nbsp;</div>" + vbCrLf
      Select Case sHelpItem
         Case "Technical Drawings", "Flats", "Tech Drawings"
            sBodyText += "<div>Technical drawings or flats can be saved with a Style Sheet or Specification Sheet.</div>" + vbCrLf
            sBodyText += "<ul class=" + Chr(34) + "list-body" + Chr(34) + ">" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "To save a technical drawing to a style sheet or specification sheet, press the Open button on the Tech Drawing or Front View tab to select the desired image." + "</li>" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "File formats include the Windows BMP, JPG, and PNG formats." + "</li>" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "To remove a technical drawing, press the Clear button on the Tech Drawing tab." + "</li>" + vbCrLf
            sBodyText += "<li class=" + Chr(34) + "blue-marker" + Chr(34) + ">" + "Technical drawings can be created and edited in the Line for Line module.  See the topic Line for Line for details." + "</li>" + vbCrLf
            sBodyText += "</ul>" + vbCrLf
            ' Example for "Flats": SsTech.png is placed on the next line, while SpecTech.png is
            ' only stored by the line after that and is placed by the final call below End Select.
            sImageName = sImagePath + "BRITELORHelp\SsTech.png" : sCaption = "Tech Drawing on Style Sheet"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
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
            ' Line for Line has the most screenshots: four are placed within this Case, and
            ' BRITELORLibraries.png is stored as the fifth for the closing call.
            sImageName = sImagePath + "\BRITELORHelp\CameoBRITELORHome.png" : sCaption = "Line for Line Home Screen"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
            sImageName = sImagePath + "\BRITELORHelp\BRITELORHome.png" : sCaption = "Line for Line Home Screen"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
            sImageName = sImagePath + "\BRITELORHelp\BRITELORGarmentsDropDown.png" : sCaption = "Line for Line Garment Types"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
            sImageName = sImagePath + "\BRITELORHelp\BRITELORFolders.png" : sCaption = "Line for Line Folders"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
            sImageName = sImagePath + "\BRITELORHelp\BRITELORLibraries.png" : sCaption = "Technical Drawings in Libraries"
         ' Two screenshots: the editor view is placed here, and the specification view is left for
         ' the closing call.
         Case "Edit Tech Drawings", "Line for Line Editor"
            sBodyText += "<div>The front and back technical drawings automatically generated in Line for Line can be further edited in the Line for Line Editor.</div>" + vbCrLf
            sBodyText += "<div>&nbsp;</div>" + vbCrLf
            sBodyText += "<div>The Specification Tool found in the Create menu in the Line for Line Editor can be used to add dimensions to technical drawings for placement in Specification Sheets.</div>" + vbCrLf
            sImageName = sImagePath + "\BRITELORHelp\BRITELOREditor.png" : sCaption = "Editing Technical Drawings in Line for Line Editor"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
            sImageName = sImagePath + "\BRITELORHelp\BRITELORSpecs.png" : sCaption = "Adding Specifications"
         ' The croquis screenshot is placed here, and the folders screenshot, which is also used
         ' under Line for Line, is left pending.
         Case "Croquis"
            sBodyText += "<div>Full size male, female, and child croquis figures ship with Cameo.  You can open or merge these croquis with your technical drawings to aid in editing the technical drawings.  The croquis are stored in the Tech Drawings folders.</div>" + vbCrLf
            sImageName = sImagePath + "\BRITELORHelp\BRITELORCroquis.png" : sCaption = "Croquis"
            If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
            sImageName = sImagePath + "\BRITELORHelp\BRITELORFolders.png" : sCaption = "Line for Line Folders"
         ' The DXF and PNG bullet items repeat text from the Line for Line case. Of the three
         ' images, the first two are placed here and the Paint one is placed after End Select.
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
            sImageName = sImagePath + "\BRITELORHelp\techinpaint.png" : sCaption = "Edit Technical Drawings in Windows Paint"
      End Select
      ' This single call places the last image of whichever Case matched. Because of the reset at
      ' the top, it is skipped when no Case matched. A new Case must follow the same pattern:
      ' assign its last image without placing it, or that image is never shown.
      If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
   End Sub
End Module
