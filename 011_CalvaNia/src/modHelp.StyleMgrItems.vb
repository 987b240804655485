' Builds the HTML help text for one Style Manager topic and picks the screenshots that go with it.
' GetStyleMgrHelpItem appends a spacer, a bold heading made from the topic label and a second
' spacer to the caller's sBodyText. It then appends the topic's paragraphs and bullet lists,
' chosen by a Select Case on that label. Images travel through the shared sImageName and sCaption
' variables. A topic with more than one screenshot hands all but the last one to
' PlaceHelpImageBelow inside its branch, and the last pair set is handed over once more after the
' Select.
Imports System.IO
Imports System.Text.Encoding
Imports DevExpress.XtraEditors.Controls
Imports CADEngineCameo
Imports PLUSManaged
Imports System.Reflection
Imports System.Data.SqlServerCe
Imports System.Drawing.Printing
Imports System.Reflection.Emit

Partial Module modHelp

    ''' <summary>
    ''' Appends to sBodyText rather than replacing it, so the caller owns clearing it; two calls in
    ''' a row give two topics one after the other. sImagePath must already hold the help image
    ''' folder, because every branch builds its file path from it. sImageName and sCaption are not
    ''' locals: they keep whatever the last branch set after the method returns, and the final block
    ''' reads them from there.
    ''' </summary>
    Friend Sub GetStyleMgrHelpItem(ByVal sHelpItem As String, ByRef sBodyText As String)

        'Set the initial image and caption
        sImageName = ""
        ' Clearing both values first means no image or caption left over from an earlier call can
        ' reach the final PlaceHelpImageBelow call. Only what the matched branch sets is placed.
        sCaption = ""

        'Add the help item to the document
        sBodyText += "<div>&nbsp;</div>" & vbCrLf
        ' The heading is written before the Select, so every input gets its label as a heading,
        ' unknown labels included. The label is put into the markup exactly as passed in. ChrW(34)
        ' is a double quote, used to wrap the class attribute value inside the VB string.
        sBodyText += "<div>" & "<span class=" & ChrW(34) & "txt-lg txt-dkblue" & ChrW(34) & ">" & "<strong>" & sHelpItem & "</strong>" & "</span>" & "</div>" & vbCrLf
        ' An empty div holding a non-breaking space works as a blank line. Without the &nbsp; the
        ' div would have no height and the gap would collapse. The same spacer is used throughout.
        sBodyText += "<div>&nbsp;</div>" & vbCrLf
        ' A label must equal one of the case strings, as compared under the project's Option
        ' Compare setting. Several cases list two labels, such as a short name and a longer one
        ' with a prefix, so either label shows the same text. Any other label falls to Case Else.
        Select Case sHelpItem
            ' Single-image topic: the file and caption are set before the text and then left
            ' alone, so only the final block after End Select places them. For a single image it
            ' makes no difference whether the assignment comes before or after the text.
            Case "Style Manager"
                ' The path is a plain string join, so sImagePath must end with a separator. For
                ' example, "Images\" gives "Images\StyleMgrHelp\StyleMgrSs.png".
                sImageName = sImagePath & "StyleMgrHelp\" & "StyleMgrSs.png"
                sCaption = "Style Manager on the Cameo Home Screen"
                sBodyText += "<div>The Cameo Home screen provides links to all Style Manager functions.  To access a desired feature, simply click on it on the Home screen.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                ' Each bullet has the same shape: a li with class blue-marker, then a bold label
                ' in a span, then plain text, inside a ul with class list-body. Copy this pattern
                ' when adding an entry so the new line is styled like the others.
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<span class=" & ChrW(34) & "txt-med txt-dkgray" & ChrW(34) & ">" & "<strong>Style Sheets:</strong>" & "</span>" & " launches the Create/Edit Style Sheet screen.</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<span class=" & ChrW(34) & "txt-med txt-dkgray" & ChrW(34) & ">" & "<strong>Pattern Sheets:</strong>" & "</span>" & " launches the Create/Edit Pattern Sheet screen.</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<span class=" & ChrW(34) & "txt-med txt-dkgray" & ChrW(34) & ">" & "<strong>Materials and Vendors:</strong>" & "</span>" & " launches the Create/Edit Materials and Vendors screen.</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<span class=" & ChrW(34) & "txt-med txt-dkgray" & ChrW(34) & ">" & "<strong>Specification Sheets:</strong>" & "</span>" & " launches the Create/Edit Specification, Sewing Specification, and Costing screens.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
            ' Two-image topic. The first screenshot is placed inside this branch once the text is
            ' written. The second is left in sImageName and sCaption for the final block, so the
            ' two are handed over in that order.
            Case "Style Sheets"
                sBodyText += "<div>Style Sheets are used to create and track styles throughout the Cameo system. Style sheets are REQUIRED for Made to Fit, Grading, and Marker Layout.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "<strong>" & "Style Sheets must be created first" & "</strong>" & " before Pattern Sheets and Spec Sheets can be created and before Made to Fit, Grading, and Marker Layout can be used." & "</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "The following information can be entered and tracked via a style sheet." & "  " & "<strong>" & "Asterisks denote required fields." & "</strong>" & "</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                ' Required fields are wrapped in strong and end with an asterisk, which matches
                ' the rule stated in the sentence just above. If a field becomes required or
                ' optional, change both its bold tags and its asterisk.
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
                ' A second list follows the field list, separated by a spacer, and gives the steps
                ' for working with the screen.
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
                ' The Home screen shot is set only now, after all of this topic's text has been
                ' appended, and is handed over right away below.
                sImageName = sImagePath & "StyleMgrHelp\" & "CameoSsHome.png"
                sCaption = "Style Sheets on Cameo Home Screen"
                ' sImageName was just built by joining sImagePath with a non-empty file name, so
                ' this test passes whenever this branch runs.
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' Overwriting sImageName after the first image is placed keeps the first image
                ' from being placed twice. This second screenshot reaches PlaceHelpImageBelow only
                ' through the final block after End Select.
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss1.png"
                sCaption = "Style Sheets Screen"
            ' Single-image topic, set up front like the Style Manager case and placed only by the
            ' final block.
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
            ' Unlike most topics, this text follows the heading spacer directly, with no extra
            ' blank line.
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
                ' Same two-step handover as Style Sheets. The Colors button shot is placed now,
                ' and the Color Palettes screen shot is placed last by the final block.
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss3a.png"
                sCaption = "Colors Button on Style Sheet Screen"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' Replaces the first file name so the final block places this image rather than
                ' the button shot again.
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss3b.png"
                sCaption = "Color Palettes"
            ' Adds one more spacer after the heading spacer, so two blank lines come before the
            ' text. The single image is set up front.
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
            ' Two labels map to this topic, so the short label and the label prefixed with the
            ' sheet name show the same text and image.
            Case "Patterns", "Style Sheet Patterns"
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss5.png"
                sCaption = "Patterns on Style Sheet Screen"
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "If a pattern sheet has been created and saved for the style, you can view the patterns associated with the style by loading the desired style number and clicking on the Patterns tab." & "</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Click on the Patterns tab on the Style Sheet." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "The associated patterns and pattern details will be displayed." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
            ' Text first, then two images: the Report button shot is placed inside the branch and
            ' the report view is left for the final block.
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
                ' Left for the final block; if this assignment were removed, the Report button
                ' image would be placed a second time there.
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss6.png"
                sCaption = "Style Report"
            ' Both labels lead here. This topic follows the same text-then-two-images order as
            ' Reports.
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
                ' Deferred image for the final block, which follows the Overview button shot
                ' placed just above.
                sImageName = sImagePath & "StyleMgrHelp\" & "Ss7.png"
                sCaption = "Styles Overview"
            ' Single image set before the text. The NOTE line below has no spacer before it, so it
            ' sits directly under the opening paragraph.
            Case "Pattern Sheets"
                sImageName = sImagePath & "StyleMgrHelp\" & "CameoPsHome.png"
                sCaption = "Pattern Sheets on Cameo Home Screen"
                sBodyText += "<div>The Style Manager provides a mechanism for setting up pattern information necessary for Made to Fit, Grading, and Marker Layout to function.</div>" & vbCrLf
                ' The NOTE label gets its own span with class txt-dkred and a strong tag, apart
                ' from the plain sentence after it. The same markup is reused for every NOTE in
                ' this method.
                sBodyText += "<div>" & "<span class=" & ChrW(34) & "txt-dkred" & ChrW(34) & ">" & "<strong>" & "NOTE:  " & "</strong>" & "</span>" & "Patterns added to a pattern sheet CANNOT be edited.  To edit patterns for a pattern sheet, delete the Pattern Sheet, edit in Pattern Design and remake the Pattern Sheet." & "</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "In Style Manager you can create, edit, copy, and delete Pattern Sheets." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<strong>" & "A Style Sheet must first be created in the Style Manager and patterns must exist prior to creating a Pattern Sheet." & "</strong>" & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<span class=" & ChrW(34) & "txt-dkred" & ChrW(34) & ">" & "<strong>" & "NOTE:  " & "</strong>" & "</span>" & "  Once a pattern sheet has been create and saved for a style, you can make changes to the pattern information saved for the patterns but you cannot add or delete patterns for an existing pattern sheet." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
            ' Both labels give the pattern sheet setup text. The single image is placed by the
            ' final block.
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
                ' HTML collapses runs of ordinary spaces into one, so the two &nbsp; entities keep
                ' a visible double gap between the NOTE label and the sentence.
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<span class=" & ChrW(34) & "txt-dkred" & ChrW(34) & ">" & "<strong>" & "NOTE:  " & "</strong>" & "</span>&nbsp;" & "&nbsp;You can make changes to the pattern information saved for the patterns in the pattern sheet but you cannot add or delete patterns for an existing pattern sheet." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
            ' No introductory paragraph: the list follows the heading spacer directly. Two images
            ' follow the list, and only the second is left for the final block.
            Case "Adding Patterns", "Pattern Sheet Adding Patterns"
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press the Open button to show the Add Files screen." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Browse to the location of the desired file." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "As you select valid pattern files, they will appear in the drawing window on the right." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To add all of the patterns in the file, press the Add button or drag a selection window around each desired pattern piece and then press the Add button." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Continue adding patterns as described above until the set is complete." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "If you intend to grade these pattern pieces, space them apart from each other to allow for the graded nest.  To move the patterns apart, drag a selection window around a pattern, SNAP with the right mouse button to a point on the pattern, drag the mouse in the direction to move the pattern and CLICK down with the left mouse button to set it in its' new location." & "</li>" & vbCrLf
                ' This whole bullet sits inside one span and strong pair, so the entire warning is
                ' bold, not just a label.
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "<span class=" & ChrW(34) & "txt-med txt-dkgray" & ChrW(34) & ">" & "<strong>" & "NOTE: Patterns must NOT be grouped prior to creating the pattern sheet. The only objects that should be grouped in the file are those comprising any pattern marking symbols. If patterns are grouped, reopen the file in Pattern Design, ungroup each pattern and resave the file." & "</strong>" & "</span>" & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press the Next button when the pattern file is complete." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                ' Browse screen shot, placed inside the branch before the Add Patterns screen shot
                ' set a few lines below.
                sImageName = sImagePath & "StyleMgrHelp\" & "Ps2.png"
                sCaption = "Browse to Patterns"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' Left in the shared variables so the final block places it as the last image for
                ' this topic.
                sImageName = sImagePath & "StyleMgrHelp\" & "Ps3.png"
                sCaption = "Add Patterns Screen"
            ' Single image set up front, followed by a spacer, a lead paragraph, the step list and
            ' a closing NOTE paragraph outside the list.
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
                ' This NOTE is a div after the closing ul, so it appears as a separate paragraph
                ' below the list rather than as one more bullet.
                sBodyText += "<div>" & "<span class=" & ChrW(34) & "txt-dkred" & ChrW(34) & ">" & "<strong>NOTE:  " & "</strong>" & "</span>" & "Review the Learning Cameo article and watch the video on Determining Side of the Body" & "</div>" & vbCrLf
            ' Either label shows this overview. It has only paragraphs separated by spacers, with
            ' no list, and its single image is placed by the final block.
            Case "Materials Sheets", "Materials"
                sImageName = sImagePath & "StyleMgrHelp\" & "CameoMaterialsHome.png"
                sCaption = "Materials Sheets on Cameo Home Screen"
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "Materials Sheets stores data related to fabrics, notions, trims, and vendor purchasing information.  Material Sheets are required for Marker Layout to function.  All active material sheets will appear in Marker Layout Material Setup." & "</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "Purchasing information on price and units is necessary for developing cost sheets. Purchase information will be available on the Cost Sheet screen." & "</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "Materials Sheets and Vendor Records can be accessed from the Cameo Home screen." & "</div>" & vbCrLf
            ' Both labels lead here. The text comes first, then the sheet shot is placed inside
            ' the branch and the report shot is left for the final block.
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
                ' Deferred to the final block, after the Material Sheet image placed just above.
                sImageName = sImagePath & "StyleMgrHelp\" & "MaterialsReport.png"
                sCaption = "Materials Report"
            ' Single image set up front, with a short three-item list and no lead paragraph.
            Case "Swatches"
                sImageName = sImagePath & "StyleMgrHelp\" & "Swatch1.png"
                sCaption = "Material Swatch"
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To add a swatch, press the Open button on the Swatches tab." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Browse to location of the desired file." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Windows .bmp, .png, and .jpg file formats can be opened." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
            ' Both labels lead here. Two images follow the text, and the second one listed
            ' (Stripes1) is the one left for the final block.
            Case "Stripes/Plaids", "Stripes/Plaids - Creating"
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "Stripes and plaids can be created and associated with a material record.  The stripe or plaid can be used in Marker Layout as a guide for placing patterns." & "</div>" & vbCrLf
                ' This list has no list-body class, unlike the other lists in this method.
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
                ' Placed first, inside the branch, so the Add Stripe/Plaid shot comes before the
                ' Create Stripe/Plaid shot.
                sImageName = sImagePath & "StyleMgrHelp\" & "Stripes2.png"
                sCaption = "Add Stripe/Plaid"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' Left in the shared variables for the final block, which places it last.
                sImageName = sImagePath & "StyleMgrHelp\" & "Stripes1.png"
                sCaption = "Create Stripe/Plaid"
            ' This topic has three screenshots. The button shot and the Vendors screen are placed
            ' inside the branch in that order, and the report is left for the final block, so
            ' three PlaceHelpImageBelow calls happen in all.
            Case "Vendors"
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>" & "Vendor purchasing information can be entered and stored.  Vendor information is not required for Cameo to function." & "</div>" & vbCrLf
                sBodyText += "<ul class=" & ChrW(34) & "list-body" & ChrW(34) & ">" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "To add a vendor, press the Vendor button next to the Vendors drop down box on the Materials Sheets screen." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Enter the desired vendor information." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "Press Save to save the record." & "</li>" & vbCrLf
                sBodyText += "<li class=" & ChrW(34) & "blue-marker" & ChrW(34) & ">" & "All active vendor records will appear in the Vendors drop down box on the Materials Shets screen." & "</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                sImageName = sImagePath & "StyleMgrHelp\" & "Vendors1.png"
                sCaption = "Vendors Button on Materials Sheet Screen"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' Reassigned before the second call, so each PlaceHelpImageBelow call gets a
                ' different file and caption.
                sImageName = sImagePath & "StyleMgrHelp\" & "Vendors2.png"
                sCaption = "Vendors Screen"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' Third and last image, placed only by the final block after End Select.
                sImageName = sImagePath & "StyleMgrHelp\" & "VendorsReport.png"
                sCaption = "Vendor Report"
            ' Any label not listed above ends here. It still gets the heading from the top of the
            ' method, followed by a prompt to choose a topic and two spacers.
            Case Else
                sBodyText += "<div>" & "<span class=" & ChrW(34) & "txt-lg" & ChrW(34) & ">" & "Please select a help topic from the list." & "</span>" & "</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                ' The fallback picture comes from the SysMgrHelp folder, not StyleMgrHelp, so it
                ' depends on that folder being under sImagePath as well.
                sImageName = sImagePath & "SysMgrHelp\" & "CameoWelcome.png"
                ' The caption is set to empty, and it is passed as empty to the final
                ' PlaceHelpImageBelow call.
                sCaption = ""
        End Select

        'Place appropriate image below in the rich text box
        If sImageName <> "" Then
            ' Hands over the last image the matched branch chose. A topic's single image, or the
            ' final image of a multi-image topic, is placed only here. The test skips the call
            ' only when the branch set no image.
            PlaceHelpImageBelow(sImageName, sCaption)
        End If

    End Sub

End Module
