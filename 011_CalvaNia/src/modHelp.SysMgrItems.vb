' Builds the HTML body of a help page for system-level topics. GetSysMgrHelpItem appends a heading
' and then topic-specific markup to the caller's string, picking the markup by matching the topic
' name against case labels that each accept one or more alias names. Pictures travel separately
' through the module-level variables sImageName and sCaption. A topic with several pictures hands
' all but the last to PlaceHelpImageBelow inside its branch, and a single call after the Select
' block places whatever picture is left. The two variables are shared across the partial module,
' so they are cleared on entry; one topic opens a PDF with the associated program instead of
' adding text.
Imports System.IO
Partial Module modHelp

    ''' <summary>
    ''' Appends the page for sHelpItem to sBodyText. sBodyText is ByRef, so the caller sees the
    ''' longer string, and anything it already held is kept in front of the new page. The steps run
    ''' in a fixed order: spacer, bold heading, spacer, the topic's markup and picture calls, then
    ''' the shared picture call. Example: calling with "Updates" on an empty string appends the
    ''' heading "Updates", a spacer and the update paragraph. The shared call then places
    ''' SMUpdates.png with the caption "Program Updates".
    ''' </summary>
    Friend Sub GetSysMgrHelpItem(ByVal sHelpItem As String, ByRef sBodyText As String)

        ' Cleared first because the final check after End Select treats an empty sImageName as
        ' meaning no picture. Without this reset, branches that assign no picture (the textbook
        ' list and the reference card) would place the picture left over from an earlier call.
        ' sCaption is cleared alongside so a stale caption cannot pair with a new picture.
        sImageName = ""
        sCaption = ""
        ' Appended before the Select block, so every topic, including unknown ones, starts with
        ' the same spacer, heading and spacer, whatever the branch does afterwards.
        sBodyText += "<div>&nbsp;</div>" & vbCrLf
        ' The heading shows the topic string exactly as the caller passed it, not a name fixed per
        ' branch. Aliases that share a page therefore get different headings: "Home Screen" and
        ' "System Manager" produce the same body under two different titles. A Nothing topic
        ' concatenates as an empty string, giving an empty bold heading.
        sBodyText += "<div><span class=""txt-lg txt-dkblue""><strong>" & sHelpItem & "</strong></span></div>" & vbCrLf
        sBodyText += "<div>&nbsp;</div>" & vbCrLf

        ' Each Case lists the literal topic names that share one page. A name must equal one of
        ' these strings under the Option Compare setting in effect to be recognised. No branch
        ' returns early, so every path reaches the shared picture call after End Select.
        Select Case sHelpItem
            ' Home-screen page. One unordered list holds every entry, split into groups by
            ' sub-heading divs, with the separator picture between groups. Only one screenshot,
            ' CameoHome.png, is assigned, and it is placed by the shared call at the end rather
            ' than inside the branch.
            Case "System Manager", "Home Screen"
                sBodyText += "<div>The Cameo Home screen provides links to all program functions, instruction guides, articles, videos, tutorials, technical support, and updates.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                ' The wording about modules opening without print or save is fixed prose here;
                ' this routine does not check which modules are licensed.
                sBodyText += "<div>To access a desired feature or function, simply click on it on the Home screen.  If you have not purchased Made to Fit, Grading, Marker Layout, or any of the Pattern Libraries, these modules will open in evaluation mode.  You will be able to view and use all of the functions in the module except that they will not print or save.</div>" & vbCrLf

                ' The list opened here stays open across all five groups and is closed only after
                ' the last toolbar entry. The sub-heading divs and separator pictures therefore
                ' sit inside it, and a new group must be inserted before the closing tag to stay
                ' in the same list.
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<div><span class=""txt-med txt-dkgray""><strong>Pattern Manager</strong></span></div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Pattern Design:</strong></span> launches the Pattern Design module for creating and editing patterns.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Made to Fit:</strong></span> launches the Made to Fit module for altering styles to client measurements for custom fit.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Grading:</strong></span> launches the Grading module for creating graded nests in standard sizes.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Marker Layout:</strong></span> launches the Marker Layout mopdule to create markers, cutting guides, and determine yardage requirements.</li>" & vbCrLf

                ' Separator between groups. It points at grdGoldLg.png by a path relative to the
                ' rendered page, whereas screenshots are built from sImagePath and go through
                ' PlaceHelpImageBelow. Changing sImagePath therefore moves the screenshots but not
                ' these separators.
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
                ' The folder path in this sentence is literal text. It is not taken from
                ' gsSystemPath or sImagePath, so it does not follow a different install location.
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Folder:</strong></span> opens the program folder C:\Cameo 7.0 where all of the program and user files reside.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Help:</strong></span> launches the Cameo Help system.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Exit:</strong></span> closes the program.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                ' sImagePath is joined straight to the subfolder name, so it must already end with
                ' a path separator. For example, a value ending in "Images\" yields
                ' "...Images\SysMgrHelp\CameoHome.png". The assignment only records the picture;
                ' the shared call after End Select places it.
                sImageName = sImagePath & "SysMgrHelp\" & "CameoHome.png"
                sCaption = "Cameo Home Screen"


            ' Program Help page. It appends its list and three notes, then places eight
            ' screenshots one after another inside the branch. The ninth, CameoVideosTab.png, is
            ' left for the shared call, so nine pictures are handed over in total, in assignment
            ' order: home, help screen, contents, index, learning, classes, articles, guides,
            ' videos.
            Case "Program Help", "Help"
                sBodyText += "<div>The Help button found on most Cameo screens launches the Cameo Help scren.  On this screen, you can access the following types of help.</div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Contents:</strong></span> displays the on screen help organized by module.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Index:</strong></span> displays the help contents organized in alphabetical order.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Learning Cameo:</strong></span> displays a list of all Cameo written step by step projects.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Pattern Classes:</strong></span> displays a list of beginning and advanced flat pattern classes.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Articles:</strong></span> displays a list of informative articles and tutorials written by our support staff.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Videos:</strong></span> displays the list of videos to help you learn to use your program.  The list of videos displayed will vary in each module.</li>" & vbCrLf
                ' Separator pictures inside this list split the entries into three groups: the
                ' help tabs, the PDF guides, and the support and licence items.
                sBodyText += "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Program Help Guide:</strong></span> opens the Cameo Help Guide in PDF format in Adobe Reader.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Settings Guide:</strong></span> opens the Cameo Pattern Libraries and Fit Garments Design and Fit Settings Guide in PDF format in Adobe Reader.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Measuring and Fit Guide:</strong></span> opens the Cameo Guide for taking body measurements and evaluating the fit of your garments in PDF format in Adobe Reader.</li>" & vbCrLf
                sBodyText += "<div><img src=""images/grdGoldLg.png""" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Support Ticket:</strong></span> opens the form for requesting technical support to provide sufficient information for assistance.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>EULA:</strong></span> displays the Cameo End User License Agreement.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                ' The three notes come after the closed list as separate divs. A spacer follows
                ' the first two but not the last.
                sBodyText += "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Check the Browser setting on the toolbar to view the lessons, classes, and articles outside of the program in your default web browser (Firefox, Chrome, Edge, etc.)</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Check the WMP setting on the toolbar to view the videos outside of the program in Windows Media Player.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Press the Print button on the toolbar to print the current lesson, class, or article.</div>" & vbCrLf

                ' Each picture is assigned and passed on straight away because the next assignment
                ' overwrites sImageName. Only the value left after the last assignment in the
                ' branch reaches the shared call. Moving one of these blocks changes the order in
                ' which the pictures are handed over.
                sImageName = sImagePath & "Learning\GettingStarted\" & "CameoHomeHelp.png"
                sCaption = "Cameo Home Screen"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If

                ' The caption is set together with its picture each time, because
                ' PlaceHelpImageBelow receives both values as a pair and sCaption would otherwise
                ' carry the previous caption.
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

                ' Left without its own PlaceHelpImageBelow call because the shared call after End
                ' Select places it. An extra call here would place the videos picture twice, once
                ' here and once at the end.
                sImageName = sImagePath & "Learning\GettingStarted\" & "CameoVideosTab.png"
                sCaption = "Cameo Tutorial Videos"

            ' Support-contact page: fixed contact lines inside one list, plus a single picture.
            ' TimeZoneMap.gif is the only GIF among the pictures this routine assigns; every other
            ' one is a PNG.
            Case "Technical Support", "Customer Care"
                sBodyText += "<div>As a registered user, you are entitled to technical support provided free of charge.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>We would greatly appreciate that you take the time to contact us before you become frustrated.  We can often solve the problem in a matter of minutes.  We are definitely here to help you!</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                ' The support hours are literal text; no clock or time-zone logic is involved.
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

            ' The picture is assigned before the text is appended. That order makes no difference,
            ' because the picture is placed only by the shared call after the Select block, and
            ' this branch assigns just one.
            Case "Technical Support Report", "Support Ticket"
                sImageName = sImagePath & "SysMgrHelp\" & "SupportTicket.png"
                sCaption = "Support Ticket Screen"
                ' The paragraph and list make up the whole page; the screen they describe is
                ' represented only by SupportTicket.png.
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

            ' Product-activation page, reached by four aliases, so each alias gets the same body
            ' under its own heading. Three pictures in all: Activation1.png and Activation2.png
            ' are placed inside the branch, and Activation3.png is left for the shared call.
            Case "Product Activation", "Activating New Modules", "Moving to New Computer", "Return for Refund"
                sBodyText += "<div>The Product Activation screen provides access to all product activation functions including activating new modules and libraries, moving your program to a new computer, and generating an RMA # to return your program for a refund if you are within the guarantee time period.</div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Launch Cameo, click on Activation on the left side of the Home screen.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To activate new modules or libraries, enter your Product Key and press Activate.  If your computer is not connected to the internet, you will need to follow the on-screen instructions for activating manually via telephone or email.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To move Cameo to a new computer, click on the Move to New Computer tab. Enter your Product Key and press the Lock button.  Install the program on your new computer and use the Product Key to activate it.  </li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">If you are returning the product for a refund, follow the instructions that will appear upon pressing the RMA # button.  You must generate the RMA # within the guarantee time period.  NO refund will be given without an RMA #.</li>" & vbCrLf
                ' This note is written as a list item inside the open list, not as a separate div
                ' after it as the Program Help notes are, so it renders as part of the list.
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

                ' Last picture of the branch. It is assigned but not placed here, so the shared
                ' call after End Select places it with the caption "Return Your Program".
                sImageName = sImagePath & "SysMgrHelp\" & "Activation3.png"
                sCaption = "Return Your Program"

            ' Settings page under two aliases. It has one picture, SMSettings.png, assigned before
            ' the text and placed by the shared call.
            Case "System Settings", "System Tools"
                sImageName = sImagePath & "SysMgrHelp\" & "SMSettings.png"
                sCaption = "System Settings"
                sBodyText += "<div>Settings provides access to global system settings, the back up utility, company information, garment types, seasons settings, program updates, and the upgrade wizard.  Choose Settings on the left side of the Cameo Home screen.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>The following settings can be made for the Cameo program on the System Settings screen.  Please note that these settings can be changed at any time.</div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                ' The sentence about inches and centimetres is static help text; no unit
                ' conversion happens here.
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Display Units:</strong></span> sets the default unit of measure for the program.  Units can be set to either inches or centimeters.   NOTE:  This program uses inches internally to calculate and draft patterns.  Use of centimeters is for display purposes only.  There will be some rounding and measuring differences when using centimeters.  These differences will not affect the fit of the patterns.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Body Type:</strong></span> Cameo requires you to select a Body Type for the various applications to function properly.  The Body Types are Women, Men, and Children. Although any Body Type may be chosen at any time while using the program, the Body Type chosen here will be the default item highlighted in future lists.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Program Skin:</strong></span> select the desired program skin from the drop down box.</li>" & vbCrLf
                ' Inside a VB string literal, a doubled quote yields one quote character. The
                ' rendered text therefore shows the setting name between ordinary double quotes.
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Settings:</strong></span> ""Always run in touch screen mode"".  When enabled, Touch Screen Mode tells the program that you are using a device with a touch screen.  Additional buttons will be available for devices with touch screens.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Settings:</strong></span> ""Always include optional data on charts and summaries"".  When checked, any optional data entered and saved on the measurements chart screen will appear when printing the measurement chart and the style sumamries.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Print Settings:</strong></span> determines the settings used for printing patterns  See the section on Printing for further details of on each setting.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf

            ' Updates page: a spacer, one paragraph, and SMUpdates.png placed by the shared call.
            ' Because the heading block already ends with a spacer, this page starts its text
            ' after two blank lines.
            Case "Program Updates", "Updates"
                sImageName = sImagePath & "SysMgrHelp\" & "SMUpdates.png"
                sCaption = "Program Updates"
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>Cameo automatically checks for new updates if you have an internet connection.  If it detects a new update, you will be prompted to download and install the update.  If you choose to install the update later, you can access the update by launching the program and choosing System Tools from the Home screen.  Click on the Updates tab.</div>" & vbCrLf

            ' Alerts page: two paragraphs and one picture, SMAlerts.png, placed by the shared
            ' call.
            Case "Program Alerts", "Alerts"
                sImageName = sImagePath & "SysMgrHelp\" & "SMAlerts.png"
                sCaption = "Program Alerts"
                sBodyText += "<div>Program alerts are useful messages and reminders that you can choose to display. Check the On/Off box next to each desired alert.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                ' The launch count mentioned here is help prose only; no counter is read or
                ' updated in this routine.
                sBodyText += "<div>Check the Back Up Files and Databases check box if you want to be reminded to back up databases and files.  The reminder will be displayed every tenth time the program is launched.</div>" & vbCrLf

            ' Back-up page with four pictures. SMBackup.png, CameoFolders1.png and
            ' CameoFolders2.png are placed inside the branch, and CameoFolders3.png is left for
            ' the shared call. The three folder screenshots and captions are the same ones the
            ' File Management branch assigns, but each branch holds its own copies of the strings,
            ' so editing one leaves the other unchanged.
            Case "Back Up Files"
                sBodyText += "<div>Back Up backs up the databases and folders that house your measurement charts, settings, styles, and pattern files.  We highly recommend that you back up your program files on a regular  basis. To avoid losing your data, choose System Tools from the Home screen and click on the Back Up tab.  To back up your files...</div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Click the Browse button and browse to the location where you wish to save the files.  This location can be another drive, floppy disk, or CD depending upon your computer’s capabilities.</li>" & vbCrLf
                ' The folder names listed for backup (Databases, Patterns, Styles) are the same
                ' three that the File Management text names as holding user-created files.
                sBodyText += "<li class=""blue-marker"">Once you have specified the back up location, press the Back Up button.  The Databases, Patterns, and Styles folders will be copied to the specified location.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Cameo will also back up the Databases, Patterns, and Styles folders to the specified location each time you exit Cameo.  If the selected location is an external drive, make certain to connect it before exiting Cameo.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To set Auto Backup, check the Auto Backup box and specify an interval for backing up.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To restore the back up file, open Windows Explorer or My Computer and browse to the location where you saved the files.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Copy and paste the Databases, Patterns, and Styles folders into the correct Cameo folder making certain to overwrite the existing folders.</li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf
                ' From here the branch follows the same assign-then-place pattern as the other
                ' multi-picture topics, with the final assignment handed to the shared call.
                sImageName = sImagePath & "SysMgrHelp\" & "SMBackup.png"
                sCaption = "Back Up Files"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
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

            ' Company-information page: one paragraph and SMCompany.png, assigned before the text
            ' and placed by the shared call.
            Case "Company Info"
                sImageName = sImagePath & "SysMgrHelp\" & "SMCompany.png"
                sCaption = "Company Information"
                sBodyText += "<div>Enter the address and telephone information for your company in the boxes provided.  A logo may be added by clicking on the Logo button.  Browse to the directory where the logo file is located.  You may open a .png, .bmp., or a .jpg for your logo.  This information will appear in all HTML reports generated by the program.</div>" & vbCrLf

            ' Garment-types page: one paragraph and SMGarments.png, placed by the shared call.
            Case "Garment Types"
                sImageName = sImagePath & "SysMgrHelp\" & "SMGarments.png"
                sCaption = "Garment Types"
                sBodyText += "<div>Set the body type to Women, Men, or Children.  The list on the right will appear in the Style Manager drop-down boxes where garment type choices are made.  Delete any garment types that you do not produce.  You may add other garment types as needed.  Garment types for Made to Fit and Measurement Grading are preset and cannot be changed.</div>" & vbCrLf

            ' Seasons page: one paragraph and SMSeasons.png, placed by the shared call.
            Case "Seasons"
                sImageName = sImagePath & "SysMgrHelp\" & "SMSeasons.png"
                sCaption = "Seasons"
                sBodyText += "<div>The list on the right will appear in Style Manager drop-down boxes where season choices are made.  You can also select to view or manipulate styles by season in other modules.  Delete any seasons that you or your company do not have.  You may add other seasons as needed.</div>" & vbCrLf

            ' Client-information page under two aliases. One screenshot, SMClients.png, is placed
            ' inside the branch after the list, and the report picture, SMClientsReport.png, is
            ' left for the shared call, giving two pictures.
            Case "Client Information", "Clients"
                sBodyText += "<div>Client Info provides a screen for entering customer information such as name, address, and telephone.  To enter customer information, press Clients on the toolbar. </div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                ' The note sits between the intro and the list as its own div, followed by no
                ' spacer, so the list starts directly under it.
                sBodyText += "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>  Client information is in no way connected to the Measurement Chart information. </div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                ' The button names inside the list items use the same sub-heading span styling as
                ' the entry labels on the home page, so they render in the same style.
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

                ' Assigned without a call here; the shared call after the Select block places it
                ' with the caption "Client Report".
                sImageName = sImagePath & "SysMgrHelp\" & "SMClientsReport.png"
                sCaption = "Client Report"

            ' File-management page. It lists the install folders, adds a paragraph, then gives
            ' three pictures: CameoFolders1.png and CameoFolders2.png are placed in the branch,
            ' and CameoFolders3.png goes through the shared call. These are the same three files
            ' and captions the back-up branch uses.
            Case "File Management"
                sBodyText += "<div>During the Cameo installation process, the following folders (directories) will be created.  DO NOT delete these folders.  Cameo will not function properly if these folders are deleted. </div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Backup - back up pattern files from Pattern Design.</li>" & vbCrLf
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
                ' This paragraph refers readers to the back-up page by its topic name, "Back Up
                ' Files". That is the exact string the back-up Case matches, so a link built from
                ' this name would reach that page.
                sBodyText += "<div>We highly recommend that you back up all Cameo  user-created files on a regular basis.  Cameo user-created files are stored in three folders - Databases, Styles, and Patterns.  Backing up the files in these three folders will prevent loss of work due to computer crashes.  You can also share  pattern files, markers, images, and reports with others in your company or transfer your entire Cameo user-created files to another computer by saving the contents of these three folders and copying them to the Cameo folder on the new computer.  See Back Up Files.</div>" & vbCrLf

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

            ' The textbook page is one of only two branches that assign no picture; the other is
            ' Reference Card. sImageName is still empty from the reset at entry, so the shared
            ' call is skipped and the page holds text only. Two lists are appended, each under its
            ' own plain div title.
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

            ' Adds no body text and assigns no picture, so the built page holds only the heading.
            ' The only other effect is launching the PDF outside the application. gsSystemPath is
            ' joined with a leading backslash, so it is expected without a trailing separator.
            ' File.Exists returns False, rather than throwing, for a missing file or an unusable
            ' path, and the branch then does nothing.
            Case "Reference Card"
                If System.IO.File.Exists(gsSystemPath & "\Help\CameoPDSRefCard.pdf") Then
                    ' Process.Start with a document path opens it in the program Windows
                    ' associates with .pdf. When no program is associated it throws, and the page
                    ' keeps just the heading.
                    Try
                        ' Only Win32Exception is caught here; any other exception from
                        ' Process.Start propagates to the caller. In that case the heading already
                        ' appended to sBodyText stays there, because the ByRef string was changed
                        ' before the Select block.
                        System.Diagnostics.Process.Start(gsSystemPath & "\Help\CameoPDSRefCard.pdf")
                    Catch ex As System.ComponentModel.Win32Exception
                    End Try
                End If

            ' Upgrade-wizard page. It has a numbered-style sequence of steps written as list
            ' items, and two pictures: SMUpgrade1.png is placed inside the branch, and
            ' SMUpgrade2.png is left for the shared call.
            Case "Upgrade Wizard"
                sBodyText += "<div>The Cameo Upgrade Wizard converts databases, patterns, and styles from Cameo v4 or v5 to Cameo v6.</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>We highly recommend you complete the steps in the order listed below to ensure that your data is upgraded correctly.</div>" & vbCrLf
                ' This list is opened without the list-body class that the other lists in this
                ' routine use.
                sBodyText += "<ul>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Download and install the final Cameo v5 or v6 update.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Back up the Cameo v5 or Cameo v6 Databases, Patterns, and Styles folders as instructed in the Cameo v5 User's Guide.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Run the Cameo v7 Upgrade Wizard BEFORE adding new styles to Cameo v7.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To run the Cameo Upgrade Wizard, launch Cameo v7 and choose Settings on the left side of the Home screen..</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Click on the Upgrade Wizard tab on the Settings screen.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Click on the Launch Upgrade Wizard button.</li>" & vbCrLf
                ' Emphasised items reuse the bold sub-heading span inside the list item itself,
                ' rather than the red NOTE label used on other pages.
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

                ' Assigned last, so the shared call places it with the caption "Upgrade Wizard".
                sImageName = sImagePath & "SysMgrHelp\" & "SMUpgrade2.png"
                sCaption = "Upgrade Wizard"

            ' Browser-setting page. It reuses CameoLearningTab.png, which the Program Help branch
            ' also places, but with its own caption, because the caption is set per assignment and
            ' not per file.
            Case "Browser"
                sBodyText += "<div>When selected, the Browser setting on the Cameo Help screen displays the Cameo articles and lessons in your default web browser (Firefox, Chrome, Edge, etc).</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>This setting allows you to view the articles and lessons outside of the program.</div>" & vbCrLf
                sImageName = sImagePath & "Learning\GettingStarted\" & "CameoLearningTab.png"
                sCaption = "View Articles in Web Browser"

            ' Matched only by the exact string "WPM". It reuses CameoVideosTab.png, the same file
            ' left for the shared call on the Program Help page, here with a different caption.
            Case "WPM"
                sBodyText += "<div>When selected, the WPM setting on the Cameo Help screen launches the Cameo tutorial videos in Windows Media Player.  </div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>This setting allows you to view the tutorial videos outside of the program.</div>" & vbCrLf
                sImageName = sImagePath & "Learning\GettingStarted\" & "CameoVideosTab.png"
                sCaption = "View Videos in Windows Media Player"

            ' Report-editor page: an intro and one list, with SMReportEditor.png assigned first
            ' and placed by the shared call.
            Case "Report Editor"
                sImageName = sImagePath & "SysMgrHelp\" & "SMReportEditor.png"
                sCaption = "Cameo Report Editor"
                sBodyText += "<div>The Cameo Report Editor provides basic word processing functions for editing Cameo Client, Measurement Chart, Style, Material, and Spec Sheet reports.</div>" & vbCrLf
                sBodyText += "<ul class=""list-body"">" & vbCrLf
                ' The formats listed are static text; this routine does not save or convert any
                ' report.
                sBodyText += "<li class=""blue-marker"">Reports can be saved to the .RPT Cameo native format, the .DOCX Microsoft Word document format, the .RTF Word document format, the .PDF Adobe Acrobat format, and the .HTML web browser format.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">The Report Editor functions as most any word processor.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">You can cut, copy, and paste text, insert and delete images, edit fonts, font size and color, and make page changes such margins and portrait or landscape orientation.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">For more extensive editing tools, save the report to the .DOCX or .RTF Word document formats and open the report in Microsoft Word.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">The Report Editor will open when you choose Report from the Client Database, Measurement Charts, Style Sheets, Materials Records, and Spec Sheets Report menu.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">You can also access the Report Editor from the Cameo Home screen.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">To open a report, choose Open from the top menu and select the report type.</li>" & vbCrLf
                sBodyText += "<li class=""blue-marker"">Browse to the location of the report file to open and select it. </li>" & vbCrLf
                sBodyText += "</ul>" & vbCrLf

            ' Fallback for any name no Case lists, including an empty string or Nothing. It
            ' appends a prompt and two spacers, then assigns the welcome picture.
            Case Else
                sBodyText += "<div><span class=""txt-lg"">Please select a help topic from the list.</span></div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf
                sBodyText += "<div>&nbsp;</div>" & vbCrLf

                sImageName = sImagePath & "SysMgrHelp\" & "CameoWelcome.png"
                ' Set explicitly to empty, so the welcome picture is handed over with no caption,
                ' the same value the reset at entry had already given sCaption.
                sCaption = ""

        End Select

        ' The single shared placement point. It places the picture left in sImageName by the
        ' branch, or nothing when the branch assigned none. Example: for "Back Up Files", three
        ' pictures were already placed in the branch, and this call places CameoFolders3.png with
        ' the caption "Cameo Styles Folder". For "Textbooks", sImageName is still empty and the
        ' call is skipped.
        If sImageName <> "" Then
            PlaceHelpImageBelow(sImageName, sCaption)
        End If

    End Sub

End Module
