''' <summary>
''' Builds the HTML body of the help screen one topic at a time, by string concatenation only. The
''' image folder and caption are module fields, so their values carry over from one call to the
''' next.
''' </summary>
Module modLibraryHelp
    ''' <summary>
    ''' Module-level buffer. PlaceHalfSizeHelpImageBelow appends to this field.
    ''' GetLibraryIndexHelpItem does not, because inside that method its ByRef parameter of the same
    ''' name hides this field.
    ''' </summary>
    Dim sBodyText As String = ""
    ''' <summary>
    ''' Relative path of the divider picture that PlaceHalfSizeHelpImageBelow writes above every
    ''' screenshot. That method assigns it the same literal on each call just before writing it, so
    ''' no earlier value reaches the page. No other code in the module reads it.
    ''' </summary>
    Dim sBorderImage As String = ""
    Dim sCSSFile As String = ""
    ''' <summary>
    ''' Full path of the screenshot for the current step. It is a module field rather than a local,
    ''' so every topic shares it. GetLibraryIndexHelpItem blanks it on entry, and each case
    ''' overwrites it just before placing an image. After the call it still holds the path of the
    ''' last image placed, or stays empty if the topic placed none, as in Stretch Gauge and Case
    ''' Else.
    ''' </summary>
    Dim sImageName As String = ""
    ''' <summary>
    ''' Set when the module's fields are initialized, from gsSystemPath as it stands at that
    ''' moment, and set again from gsSystemPath at the start of every topic. The Pattern Editor
    ''' topics overwrite this field with the PEHelp folder, and the next topic sets it back.
    ''' Any library topic handled after one of them builds its image names from LIBHelp.
    ''' </summary>
    Dim sImagePath As String = gsSystemPath & "\Help\Images\LIBHelp\"
    ''' <summary>
    ''' Caption passed with each screenshot. It is cleared at the start of every topic. Within a
    ''' topic it keeps the last value assigned, so an image placed after a captioned one repeats
    ''' that caption unless a new one is set first.
    ''' </summary>
    Dim sCaption As String = ""
    ''' <summary>
    ''' Appends the heading, text and screenshots for one help topic to the caller's string. The
    ''' ByRef parameter is what gets written here, not the module field of the same name, so
    ''' anything PlaceHalfSizeHelpImageBelow appends does not reach this string. sHelpItem should
    ''' match a Case label below. Any other value, blank included, still gets the heading and then
    ''' only the prompt to pick an item.
    ''' </summary>
    Friend Sub GetLibraryIndexHelpItem(sHelpItem As String, ByRef sBodyText As String)
        ' Cleared so that a name or caption left over from the previous topic never attaches to
        ' this one.
        sImageName = ""
        ' The blanking happens before the heading is written. The empty caption is therefore
        ' already in place when the first screenshot of a caption-less topic is placed. If it were
        ' moved below the Select Case, a caption such as "Zoom Window" from the previous call
        ' would reach the first image of the next topic.
        sCaption = ""
        ' Worked case: an Align (AL) call leaves sImagePath at gsSystemPath &
        ' "\Help\Images\PEHelp\". A following Fit Garments call still gets ...\LIBHelp\FGHome.png,
        ' and only because of this line. The folder text begins with a backslash, so a
        ' gsSystemPath that already ended in one would give a doubled separator in every image
        ' name.
        sImagePath = gsSystemPath & "\Help\Images\LIBHelp\"
        ' The heading is written before the topic is looked up, so even an unknown item produces
        ' it. sHelpItem goes into the markup unencoded, so a name containing < or & becomes part
        ' of the HTML.
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        ' The heading shows the raw topic name the caller passed, not the Case label it matched.
        ' Synonyms therefore get different headings above identical text: "Defaults" and "Default
        ' Settings" both run the same case but print different bold titles.
        sBodyText &= "<div><b>" & sHelpItem & "</b></div>" & vbCrLf
        ' This is the spacer under the heading. Cases that open with their own spacer div, such as
        ' Active Chart, show two blank lines before their text. The first seven library cases and
        ' the Pattern Editor cases start their text right after this one.
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf

        ' Each label is compared against the whole topic name, and several cases answer to more
        ' than one synonym. A topic added to the help list needs a label here, or it falls through
        ' to Case Else.
        Select Case sHelpItem
            ' Select Case runs the first case whose label list contains the value and skips the
            ' rest. A label repeated in a later case would therefore never be reached. Any extra
            ' or missing character, a stray space included, sends the call to Case Else. Under the
            ' default Option Compare Binary, letter case must match as well.
            Case "Pattern Libraries"
                ' This topic writes its paragraphs as separate divs rather than as a bulleted
                ' list, with the spacer divs between them supplying the vertical gaps.
                sBodyText &= "<div>The Cameo Pattern Libraries include Women's Day Wear, Women's Knit Wear, Women's Body Wear, Men's Wear, and Children's Wear.</div>" & vbCrLf
                ' The spacer carries a non-breaking space so that the div has a line of height. An
                ' empty div would collapse to nothing in the rendered page.
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Pattern Libraries for Women, Men, and Children automatically draft pattern components for blouses, skirts, pants, sheaths, jumpsuits, jackets, activewear, swimwear, lingerie, historical costumes, and foundation garments. Each pattern set is complete with facings, collars, pockets, sleeves, cuffs, and plackets as appropriate for the selected style.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' txt-dkred is only a class name in the markup. The red NOTE label appears only if
                ' the stylesheet the page applies defines that class. The doubled quotes in the VB
                ' literal become single quote characters around the attribute value.
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Cameo Help screen in each library for instructions on how to use the libraries.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>The Fit Garments module ships free with the Pattern Design module.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' The three NOTE divs run straight into the screenshot call with no closing
                ' spacer. Any gap between the last note and the image comes from whatever
                ' PlaceHelpImageBelow writes.
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>All Pattern Libraries REQUIRE the Pattern Design module.</div>" & vbCrLf
                ' The file name is joined to whatever folder sImagePath holds at this moment. The
                ' caption set on the next line goes out with this one screenshot.
                sImageName = sImagePath & "CameoLibHome.png"
                sCaption = "Pattern Libraries on the Cameo Home Screen"
                ' Both arguments are the module fields themselves, read at the moment of the call.
                ' The caption assigned on the previous line is the one passed here.
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This case has the same shape as Pattern Libraries: an intro paragraph, one note, and
            ' one captioned screenshot taken from the LIBHelp folder set on entry.
            Case "Fit Garments"
                sBodyText &= "<div>The Cameo Fit Garments module drafts custom-sized fit garments for women, men, and children.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Cameo Help screen in the Fit Garments module for detailed instructions.</div>" & vbCrLf
                ' Worked case: with gsSystemPath equal to C:\App, this yields
                ' C:\App\Help\Images\LIBHelp\FGHome.png. The file name is a fixed literal and is
                ' not derived from the topic name, so renaming the picture on disk means changing
                ' this string.
                sImageName = sImagePath & "FGHome.png"
                sCaption = "Cameo Fit Garments Home Screen"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is the first of five library cases with the same layout: one description, the
            ' shared note, and a captioned home-screen screenshot. Only the description, file name
            ' and caption differ between them.
            Case "Women's Day Wear"
                sBodyText &= "<div>The Cameo Women's Day Wear Library drafts patterns for day, casual, formal, maternity and business wear historic costume, and accessories.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' The same note sentence is written, word for word, in each of the five library
                ' cases from Women's Day Wear to Children's Wear. Change the wording in all five
                ' together.
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Cameo Help screen in each library for detailed instructions.</div>" & vbCrLf
                sImageName = sImagePath & "VELROVEXHome.png"
                sCaption = "Cameo Women's Day Wear Library Home Screen"
                ' The caption assigned just above is the one passed here. Because nothing clears
                ' it before the case ends, it is still in sCaption when the method returns.
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This case follows the Women's Day Wear layout, with its own description, screenshot
            ' file and caption.
            Case "Women's Knit Wear"
                sBodyText &= "<div>The Cameo Women's Knit Wear Library drafts patterns for tops, dresses, pants, skirts, and jumpsuits specifically created for knit fabrics.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Cameo Help screen in each library for detailed instructions.</div>" & vbCrLf
                ' The file name is used exactly as written. Only the folder part comes from
                ' sImagePath, which at this point is the LIBHelp folder restored on entry.
                sImageName = sImagePath & "FENTEVEXHome.png"
                sCaption = "Cameo Women's Knit Wear Library Home Screen"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This case follows the Women's Day Wear layout. The case label and the caption say
            ' "Women's Body Wear", and the heading repeats whichever of these the caller passed.
            Case "Women's Body Wear"
                sBodyText &= "<div>The Cameo Women's Body Library drafts patterns for active wear, swim wear, lingerie, and foundation garments and accessories.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Cameo Help screen in each library for detailed instructions.</div>" & vbCrLf
                sImageName = sImagePath & "BLBHome.png"
                sCaption = "Cameo Women's Body Wear Library Home Screen"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This case follows the Women's Day Wear layout, with the men's library description
            ' and screenshot.
            Case "Men's Wear"
                sBodyText &= "<div>The Cameo Men's Wear Library drafts patterns for day, casual, business, active, formal, under wear, historic costume, and accessories.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Cameo Help screen in each library for detailed instructions.</div>" & vbCrLf
                sImageName = sImagePath & "CYVERAHome.png"
                sCaption = "Cameo Men's Wear Library Home Screen"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is the last of the five library home-screen cases. After it, the topics
            ' describe screens and tools rather than libraries.
            Case "Children's Wear"
                sBodyText &= "<div>The Cameo Children's Wear Library drafts patterns for day, casual, formal, sleep, swim, and active wear, and accessories.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Cameo Help screen in each library for detailed instructions.</div>" & vbCrLf
                sImageName = sImagePath & "VELSANIAHome.png"
                sCaption = "Cameo Children's Wear Library Home Screen"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This case opens with its own spacer, so two blank lines sit under the heading. A
            ' one-line lead sentence then introduces a bulleted list.
            Case "Active Chart"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>To designate a chart as active or inactive check or uncheck the Chart Is Active box on the Measurements screen.</div>" & vbCrLf
                ' This opens the bulleted list used throughout the method, with list-body on the
                ' ul and blue-marker on each li. Each opening ul needs its matching </ul> appended
                ' before the screenshot call. Without it, anything appended later to the same
                ' string would fall inside the list.
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Marking a chart as inactive will not delete it.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">It will only hide the display of the chart when the Show All Charts box is unchecked.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Active charts will be designated with a green check mark.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Inactive charts will be designated by a red x and will not display in the list box when Show All Charts is unchecked.</li>" & vbCrLf
                ' Closing the list here keeps the screenshot markup that follows outside the ul.
                sBodyText &= "</ul>" & vbCrLf
                ' No caption is set in this case, so both screenshots carry the empty caption set
                ' at the top of the method.
                sImageName = sImagePath & "activechart1.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                ' sImageName must be reassigned before each placement, because each call receives
                ' whatever the field holds at that point.
                sImageName = sImagePath & "activechart2.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This case parallels Active Chart, with styles in place of charts and the Style
            ' Catalog screen in place of Measurements. It places one screenshot with the empty
            ' caption.
            Case "Active Style"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>To designate a style as active or inactive check or uncheck the Style Is Active box on the Style Catalog screen Style Summary tab.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Marking a style as inactive will not delete it.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">It will only hide the display of the style when the Show All Styles box is unchecked.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Active styles will be designated with a green check mark.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Inactive styles will be designated by a red x.  Inactive styles will not display in the list box when Show All Styles is unchecked.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' activestyle1.png is the only image this topic places, and no second file follows
                ' it as in Active Chart.
                sImageName = sImagePath & "activestyle1.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is the first of six "Tab" topics (Collars, Darts, Details, Pockets, Sleeves,
            ' Style). Each is built from a short intro, three bullets and a screenshot of that
            ' tab.
            Case "Collars Tab"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Collars tab contains all of the collar styles and settings.  Settings for lapels and notched collars can also be found on the Collars tab.  Linings will also be available on the Collars tab when the garment type is Jackets.  Available collars will vary among the Cameo programs.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                ' These three bullets recur, with the noun changed and small wording differences,
                ' in the Darts, Details, Pockets, Sleeves and Style Tab cases. A wording change
                ' here usually belongs in all six.
                sBodyText &= "<li class=""blue-marker"">Available collars will be dependent upon the necklines chosen on the Styles tab.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">As you select collars, the appropriate settings will also become enabled.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Settings that cannot be applied to the selected the collar will be disabled.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' The caption is still the empty string from entry, because none of the six Tab
                ' cases assigns one.
                sImageName = sImagePath & "CollarsTab.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' Four labels share this text. Both "Full Screen" and "Show Full Screen" land here, as
            ' do the compare and measure topics.
            Case "Compare Patterns", "Full Screen", "Show Full Screen", "Measure Patterns"
                ' Because four labels share this case, the heading above varies with the label
                ' used, while the body is the same for all four.
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>Show Full Screen in the Style Editor provides the means to compare and measure patterns, if desired.  Show Full Screen can accessed from the View menu or top toolbar.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Show Full Screen displays all of the patterns currently selected for the style.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">On this screen, you can draw lines and arcs, use the Align, Intersect, Flip, and Move Point tools to measure and compare pattern shapes.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To measure the lengths of the lines and arcs, CLICK down with the LEFT mouse button on the desired line or arc to select it.  The length of the selected object will appear at the top of the screen just under the Full Screen toolbar. </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To get the total length of multiple objects, hold the SHIFT key down while clicking on each of the objects to select them.  The lengths will be added together and the total will appear at the top of the screen just under the Full Screen toolbar.  You can also press the Select Multiple Objects button on the left side toolbar, click on each object to select it and then unpress the Select Multiple Objects button.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To flip patterns, select the desired pattern.  It will turn red once it has been selected.  Press either the Flip Vertical or Flip Horizontal button.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The Align tool can be used to rotate a piece to meet another piece.  It can be used to create collars and facings and to check the shape of  curves and other pattern parts that must match.</li>" & vbCrLf
                ' ".las" is plain text inside the bullet. Nothing in this method checks or uses
                ' that extension.
                sBodyText &= "<li class=""blue-marker"">You can merge patterns saved in the .las format with Save Style onto Show Full Screen with the Merge command.  Merging files is for comparison purposes only.  You CANNOT edit and save patterns on this screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">See the Pattern Editor Guide for more detailed explanations of selecting objects, drawing lines and arcs, and using the Align, Intersect, Move Point, and Measure tools. </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">You can also use the native two-letter commands to invoke the Full Screen tools shown below each toolbar button.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' Three uncaptioned screenshots follow, placed in the order FullScreenDropDown,
                ' FullScreen, FullScreen2. Reordering the pairs changes their order on the page.
                sImageName = sImagePath & "FullScreenDropDown.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "FullScreen.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "FullScreen2.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' Components
            Case "Components", "Style Components"
                ' StyleTab1.png and StyleTab2.png are also shown under Style Tab, so renaming
                ' either file affects both topics.
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' The lead sentence names components whose own topics are listed two bullets
                ' further down. Those cross-references are plain text, not links, so renaming a
                ' topic does not update them.
                sBodyText &= "<div>Style components include sleeves, collars, pockets, hemlines, and darts.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Access the desired style component by clicking on the tabs available for the selected garment type.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Available components such as collars and sleeves will be determined by style options selected such as neckline or armhole type.</li>" & vbCrLf
                ' The topic names here are plain text, not links. They stay accurate only while
                ' the matching Case labels keep these names.
                sBodyText &= "<li class=""blue-marker"">See Collars Tab, Darts Tab, Details Tab, Pockets Tab, and Sleeve Tab for additional details.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' No caption is set in this case, so both style-tab screenshots go out with the
                ' empty caption from entry.
                sImageName = sImagePath & "StyleTab1.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "StyleTab2.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is a Tab topic with the standard intro, three bullets and one uncaptioned
            ' screenshot.
            Case "Darts Tab"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Darts tab contains all of the dart options and settings.  Dart options will vary among the Cameo programs.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Available darts will be dependent upon the style options chosen on the Styles tab.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">As you select darts, the appropriate settings will also become enabled.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Settings that cannot be applied to the selected the darts will be disabled.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' DartsTab.png is used only by this case.
                sImageName = sImagePath & "DartsTab.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is a one-paragraph topic: a lead sentence and a single uncaptioned screenshot,
            ' with no list.
            Case "Decimal Chart"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Cameo programs require input in decimals.  Fractions cannot be entered.  The Decimal Chart shows the conversion chart of fractions to decimals.  Access the Decimal Chart under the Tools menu.</div>" & vbCrLf
                sImageName = sImagePath & "DecimalChart.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' Three labels share this case. It is the longest library topic, made of several
            ' paragraphs and notes, a ten-step list, a closing note and three screenshots.
            Case "Default Settings", "Defaults", "Default Style Settings"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' Each paragraph is its own div, with a spacer div after it. Removing a spacer
                ' runs two paragraphs together on the page.
                sBodyText &= "<div>After you have completed your fitting garments and are satisfied with the fit, the program provides the ability for you to choose your own default settings for many of the settings used fitting such as armhole depth, ease, neckline depth, etc.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>Once saved, these Defaults will be recalled and used to make the initial settings for each of the garment types.  Defaults must be saved for each measurement chart while it is loaded and for each garment type.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>We highly recommend that you review the Design and Fit Settings Guide to better understand how each setting affects drafting the patterns.  The Defaults Summaries can be viewed on each garment style screen by clicking on the corresponding tab.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' The factory-settings note is repeated almost word for word under Design and Fit
                ' Settings. Change both if the wording changes.
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span>The program requires initial settings to draft patterns.  When you launch the program for the first time, the patterns will be drafted to factory settings.  Factory settings ARE NOT our recommendations for your personal settings.  They are simply a place for the program to start.  Your fitting garments and personal preferences will determine your default fit settings.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' The doubled quotes inside the VB literal become single quote characters in the
                ' HTML, so the setting name appears in quotation marks on the page.
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span> If you make desired settings on any garment style screen and want to save these settings as defaults for future garments, choose Defaults on the garment screen top toolbar.  If ""Always set current settings as defaults on Defaults screen"" is checked on the System Settings screen, the program will fill in the default settings on the Defaults screen with the settings from the current style screen as a shortcut.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' This NOTE is not followed by a spacer, so the list that opens on the next line
                ' begins directly beneath it.
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span> The Defaults screen can only be accessed from the Classic Interface.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                ' The steps are written as unordered bullets, not a numbered list, so the page
                ' shows no step numbers even though the order matters.
                sBodyText &= "<li class=""blue-marker"">To set Defaults for a measurement chart, first load the measurement chart on the Measurements screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose a garment type on the Home screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose Defaults on the garment screen tool bar.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The Default Settings screen will appear with the settings set for the garment type.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To set defaults, choose the desired tab at the top of the Defaults Settings screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Make any desired changes to the available default settings.  As you select a setting, a description of that setting will appear on the Settings Description tab on right side of the screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To view the summary, click on the Defaults Summary Tab on the right side of the Defaults screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Once you have made any desired changes to the settings, select the garment types to which to apply the settings.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select to save the settings for the currently loaded measurement chart only or to save for all future measurement charts.</li>" & vbCrLf
                ' Inline bold tags are part of the literal. A tag opened inside a bullet must also
                ' close inside it, or the bold runs on into later markup.
                sBodyText &= "<li class=""blue-marker"">Press the <b>Save</b> button to save the default settings as indicated.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The default settings will be recalled the next time the program is launched, the measurement chart is loaded, and the garment type is chosen.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' The closing note comes after the list and before the screenshots. The spacer
                ' ahead of it separates it from the list's last bullet.
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span> Settings made on the Defaults screen Overlay tab will be used to display the Fit Garment Overlay.</div>" & vbCrLf
                ' Three screenshots in a row, all with the empty caption, because this case never
                ' assigns sCaption.
                sImageName = sImagePath & "Defaults1.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "DefaultsOverlay.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "Defaultsoolbar.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is a short topic: one sentence and one screenshot with the empty caption. The
            ' same file appears captioned "Defaults Tab" under Designing a Style.
            Case "Defaults Tab"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>To view the current design and fit settings, click on the Defaults tab on any of the Classic Interface garment screens.</div>" & vbCrLf
                ' DefaultsTab.png comes from the LIBHelp folder restored on entry, the same path
                ' Designing a Style builds.
                sImageName = sImagePath & "DefaultsTab.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The list gives the steps, and two warnings follow it. No spacer sits between the
            ' list and the first NOTE.
            Case "Delete Style"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>To delete a style:</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose Style Catalog on the Home screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select the style name in the list on the left or click on the image to view the style.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose Delete Style in the toolbar.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' This NOTE and the one two lines below use both txt-dkred and textBold on the
                ' span. The Pattern Libraries notes use txt-dkred with a strong element instead.
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span> Deleting the style will delete ALL items associated with the style including the style record, images, summary, and pattern files.  This command CANNOT be undone.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span> Pattern files saved on your computer, changed in Pattern Editor, and resaved in the same location will also be deleted.  Save any Pattern Editor files to a different folder if you wish to keep them.</div>" & vbCrLf
                ' DeleteStyle.png is placed once, after both notes, with the empty caption.
                sImageName = sImagePath & "DeleteStyle.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' Five labels lead here. "Settings Tab" and "Style Settings Tab" show the same text as
            ' the three "Design ... Settings" names.
            Case "Design and Fit Settings", "Design Settings", "Fit and Design Settings", "Settings Tab", "Style Settings Tab"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>Design and fit settings are those settings that allow you to customize the style options you have chosen to improve the fit or create a new style.  Design and fit settings are typically found on the Settings tab on the selected style screen.  Design and fit settings can also be found on the Sleeves, Collars, Details, and Pockets tabs.  Style settings will vary among the Cameo programs.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' This note matches the one under Default Settings except for its last sentence,
                ' which ends with design and fit settings rather than default fit settings.
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span>The program requires initial settings to draft patterns.  When you launch the program for the first time, the patterns will be drafted to factory settings.  Factory settings ARE NOT our recommendations for your personal settings.  They are simply a place for the program to start.  Your fitting garments and personal preferences will help you determine design and fit settings.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Available settings will be dependent upon the style options chosen on the Styles tab.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Settings that cannot be applied to the selected the style options will be disabled.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' Two uncaptioned screenshots follow, the general settings tab and then
                ' SettingsTabPants.png.
                sImageName = sImagePath & "SettingsTab.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "SettingsTabPants.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            Case "Designing a Style", "Design Styles", "Designing Styles", "Design Style"
                ' Unlike most topics, there is no spacer div before the list. The heading's own
                ' spacer is the only gap.
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                ' The first bullet follows directly after the heading's spacer, as the comment
                ' above notes, so this topic starts higher on the page than its neighbours.
                sBodyText &= "<li class=""blue-marker"">The Design Styles screens display the garment drafting screens with the patterns drafted on the Patterns tab on the left side of the screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Front and back sketches will appear in the windows below the patterns.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The style options (darts, collars, sleeve, pockets, etc.) and settings will be displayed on tabs on the right side of the screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker""> Design your style by selecting the clicking on the corresponding style option buttons.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The patterns will appear and update automatically as you click.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select from the available tabs on the right side of the Design Styles screen to choose Darts, Sleeves, Collars, Details, and Pockets.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Patterns can be further manipulated by changing the design settings such as armhole depth, neckline depth, neckline width, button size, flare, and length.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To change the design and fit settings, click the Settings tab on any garment design screen. The settings available for the style options chosen will be enabled.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Some options will not be available depending upon the option buttons selected. For example, if the raglan bodice is chosen, the only sleeve available will be the raglan sleeve since it is not possible to sew other sleeve types into a raglan bodice.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose the <b>Summary</b> tab to view the style summary.</li>" & vbCrLf
                ' This bullet and the next concatenate "the" directly onto the bold tag in the
                ' literal, so the page shows the words exactly as written here.
                sBodyText &= "<li class=""blue-marker"">Choose the<b>Defaults</b> tab to view a list of the current default design and fit settings.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose the<b>Dimensions</b> tab to view a list of garment dimensions for the currently selected style options.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' Each screenshot here gets its own caption, set just before it is placed. The
                ' last caption stays in sCaption until the next topic clears it.
                sImageName = sImagePath & "Classic1.png"
                sCaption = "Patterns Tab"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "Classic2.png"
                ' Within each pair, the caption is assigned before the call that uses it. Swapping
                ' the two lines would send each screenshot out with the previous image's caption,
                ' and the first image would get the empty one.
                sCaption = "Components and Settings Tabs"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "Classic3.png"
                sCaption = "Choose Style Options"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "Classic4.png"
                sCaption = "Make Design and Fit Settings"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "Classic5.png"
                ' Classic5.png gets the caption "Style Sketches" here. The Sketches topic places
                ' the same file with no caption.
                sCaption = "Style Sketches"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "SummaryTab.png"
                ' SummaryTab.png is captioned here. The Style Summary topic places the same file
                ' with the empty caption.
                sCaption = "Summary Tab"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                ' DefaultsTab.png is also the screenshot for the Defaults Tab topic, and
                ' DimensionsTab.png for Garment Dimensions. Replacing either file changes what
                ' those topics show as well.
                sImageName = sImagePath & "DefaultsTab.png"
                sCaption = "Defaults Tab"
                ' The caption text matches the Defaults Tab topic name, but it is only a caption
                ' and plays no part in Case matching.
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "DimensionsTab.png"
                sCaption = "Dimensions Tab"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The bullets mirror the toolbar buttons in order, and the matching screenshot follows
            ' after the list.
            Case "Classic Interface Toolbar"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Classic Interface toolbar provides access to all of the functions needed to draft your style.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To change garment types, press the Garments drop down menu and select the desired garment type from the list. Available garment types will be the same as those on the Home screen and on the Designer Interface screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press <b>Home </b>to return to the Home screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press <b>Charts </b>to go to the Measurements screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press <b>Defaults</b> to open the Defaults screen for setting design and fit default settings.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press <b>Show/Hide Overlay</b> to toggle the display of the Fit Garment Overlay.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press <b>View/Zoom All</b> to view the patterns at their largest possible magnification.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press <b>View/Zoom Window</b> to magnify the patterns inside a user-drawn window.</li>" & vbCrLf
                ' This bullet repeats the Full Screen description from the Compare Patterns case.
                ' Keep the two consistent.
                sBodyText &= "<li class=""blue-marker"">Press <b>View/Full Screen</b> to open Full Screen.  Full Screen displays all of the patterns for the currently selected style options.  On this screen, you can draw lines and arcs, use the Align, Intersect, Flip, and Move Point tools to measure and compare pattern shapes.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press <b>View/Decimal Chart</b> to display the fractions to decimals conversion chart.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press <b>View/Ease Chart</b> to display the recommended ease settings for various garment types.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press <b>Save</b> to save your style selections, patterns, and summary.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press <b>Print</b> print your patterns, summary, and guide sheet.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press <b>Calc</b> to display a standard calculator.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' ClassicToolbar.png is used only by this case.
                sImageName = sImagePath & "ClassicToolbar.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is a Tab topic with the standard intro, three bullets and one uncaptioned
            ' screenshot.
            Case "Details Tab"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Details tab contains all of the details options such as hemline shapes and treatments and settings.  Detail options will vary among the Cameo programs.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Available details options will be dependent upon the style options chosen on the Styles tab.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">As you select detail options, the appropriate settings will also become enabled.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Settings that cannot be applied to the selected the options will be disabled.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                sImageName = sImagePath & "DetailsTab.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is a one-paragraph topic with no list, followed by EaseChart.png with the empty
            ' caption.
            Case "Ease Chart"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Ease Chart displays the recommended ease settings for the various garment types.  See the Measuring and Fit Guide for further details on ease.  Access the Ease Chart under the View menu in the Classic interface.</div>" & vbCrLf
                sImageName = sImagePath & "EaseChart.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' Two labels share this case. The slash in "Open/Edit Patterns" is part of the label
            ' and must match the passed string exactly.
            Case "Edit Patterns", "Open/Edit Patterns"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' This case and Open/Edit Style both describe loading a style from the Style
                ' Catalog. Their steps should stay consistent.
                sBodyText &= "<div>Saving a style in Style Editor saves the style options and settings to a record in a database using the style name you entered.  You can recall this style record and make changes to the style options or settings for the saved style AND you can draft the patterns for the style using a different measurement chart. </div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose Style Catalog on the Home screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select the desired style from the list on the left or by clicking on the image in the gallery.</li>" & vbCrLf
                ' The bold tag names the toolbar button. The Open/Edit Style case describes the
                ' same Patterns button in its own list.
                sBodyText &= "<li class=""blue-marker"">Press the <b>Patterns</b> button on the Style Catalog screen toolbar to load the selected style onto the garment design screen.  All of the style options and settings saved in the style record will be set and the patterns drafted accordingly.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">If you have loaded a measurement chart other than the one used to create the style record, you may need to adjust some of the settings such as garment, sleeve, or pant length for the new measurement chart.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Make any desired changes to the style options and settings and press <b>Save</b>  on the toolbar to save your changes.  You can choose to create an entirely new style by entering a new style name or overwrite the existing style by keeping the current style name.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

                ' This NOTE follows the list with no spacer and comes before the single
                ' screenshot.
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span> Opening the style record in the corresponding garment design screen DOES NOT open the patterns that were saved on your computer when you saved the style.  Pattern files saved on your computer that have been edited in Pattern Design CANNOT be reopened in Style Editor.</div>" & vbCrLf
                ' StyleCatalog.png is a different file from the numbered StyleCatalog1.png to
                ' StyleCatalog8.png placed under Open/Edit Style.
                sImageName = sImagePath & "StyleCatalog.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The topic is an intro paragraph, an eight-bullet list and two uncaptioned overlay
            ' screenshots.
            Case "Fit Garment Overlay"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' This opening paragraph is identical to the one under Fit Overlay Settings. Edit
                ' the two together.
                sBodyText &= "<div>The fit garment overlay is a representation of your body measurements with the same ease and fit settings set for the Fit Garment defaults.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The pattern pieces can be viewed with a fit garment overlay to show how each style changes from the body measurements and default settings.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">This fit garment overlay appears as a pink outline on top of the drafted patterns. </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The on-screen Fit Garment Overlay can be toggled on or off by choosing Show/Hide Overlay on the Classic Interface garments screens. </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker""> Use the fit garment overlay to see how ease, armhole depth, neckline depth, shoulder pad allowance, length, and other settings change your style from that of your fitting garments.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Defaults saved for Fitting Garments will also determine the display of the fit garment overlay.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The fit garment overlay can be toggled on and off under the View menu.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The fit garment overlay can be saved and printed with the patterns, if desired.</li>" & vbCrLf
                ' This last bullet repeats the second bullet of Fit Overlay Settings and the
                ' closing note of Default Settings.
                sBodyText &= "<li class=""blue-marker"">Settings made on the Defaults screen Overlay tab will be used to display the fit garment overlay.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                sImageName = sImagePath & "FitOverlay1.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "FitOverlay2.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' Three labels share this case. "Overlay Tab" leads here, not to Default Settings,
            ' even though that topic also mentions the Overlay tab.
            Case "Fit Overlay Settings", "Overlay Tab", "Fit Garment Overlay Settings"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' Same opening paragraph as Fit Garment Overlay.
                sBodyText &= "<div>The fit garment overlay is a representation of your body measurements with the same ease and fit settings set for the Fit Garment defaults.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Defaults saved for Fitting Garments on the  Defaults screen will be used to display the fit garment overlay.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Settings made on the Defaults screen Overlay tab will also be used to display the fit garment overlay.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' FitOverlaySettings.png is used only by this case.
                sImageName = sImagePath & "FitOverlaySettings.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' A caller passing "Dimensions Tab" lands here, not in Designing a Style, where
            ' "Dimensions Tab" is only a caption.
            Case "Garment Dimensions", "Dimensions Tab"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' Same screenshot as the Dimensions Tab step of Designing a Style.
                sBodyText &= "<div>The finished garment dimensions can be viewed on the Dimensions tab on the left side of any garment style screen while in the Classic Interface.  The garment dimensions will change as you make changes to the style options and settings.</div>" & vbCrLf
                sImageName = sImagePath & "DimensionsTab.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The topic is a paragraph, a note, and GarmentsMenu.png with the empty caption.
            Case "Garments Menu"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Garments menu and Garments drop down box on the top toolbar provide access to all of the garment design screens in your program.  After loading the desired measurement chart, choose the type of garment that you want to design from the Garments menu.   Each garment design screen provides dozens of styles, style options, and design settings.  Your custom fit patterns are drafted as you make your selections.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span> The Garments menus will vary among the Cameo programs.</div>" & vbCrLf
                sImageName = sImagePath & "GarmentsMenu.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' "Patterns Tab" is also the caption of Classic1.png in Designing a Style, but this
            ' case places PatternsTab.png, a different file.
            Case "Patterns Tab"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Patterns tab is found on all of the Garment Style screens.  </div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The Patterns tab displays the drafted patterns as the style options and settings change.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The Patterns tab also displays the style sketches for the currently selected style options.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The Style Summary, Defaults Summary, and Garment Dimensions can also be found on the Patterns tab.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                sImageName = sImagePath & "PatternsTab.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is a Tab topic with the standard intro, three bullets and one uncaptioned
            ' screenshot.
            Case "Pockets Tab"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Pockets tab contains all of the pocket styles and settings.  Pocket options will vary among the Cameo programs.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Available pockets will be dependent upon the styles chosen on the Styles tab.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">As you select pockets, the appropriate settings will also become enabled.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Settings that cannot be applied to the selected the pocket will be disabled.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                sImageName = sImagePath & "PocketsTab.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is the only library topic besides Designing a Style and Zooms that captions
            ' more than one screenshot, and it places three.
            Case "Print Style"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' This opening sentence is shared with Print Summary, and the left-side note with
                ' Save Patterns.
                sBodyText &= "<div>To print a style including the patterns and summary first make all of the desired style option selections and design and fit settings on the garment type screen. </div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' The same left-side note appears under Save Patterns with "saving" in place of
                ' "printing".
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span>Cameo patterns automatically draft for the left side of the body.  If you are using measurements for the right side of the body, you can choose to flip the patterns before printing.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose <b>Print</b> on the top toolbar on the Design Style screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Enter a name for your style in the textbox OR choose an existing style from the list box on the left and press Next.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The Print Style screen will appear with all of the patterns drafted for the style, the front and back sketch, and the style summary.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Check whether to print the patterns with the fit garment overlay.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Check whether to flip the patterns for the right side of the body.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press Print Patterns on the toolbar to go to the Print screen.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                sImageName = sImagePath & "PrintToolbar.png"
                ' Captions are set per image, so each of the three screenshots carries its own
                ' caption.
                sCaption = "Print Button on Design Style Toolbar"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
                ' The next pair reassigns the name and then the caption before calling, so the
                ' previous caption is never reused.
                sImageName = sImagePath & "PrintStyleName.png"
                sCaption = "Print Style Name"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "PrintStyle.png"
                sCaption = "Print Style Screen"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The topic is a shorter list than Print Style, with no notes, and one uncaptioned
            ' screenshot.
            Case "Print Summary"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' Same opening sentence as Print Style, but without the left-side note.
                sBodyText &= "<div>To print a style including the patterns and summary first make all of the desired style option selections and design and fit settings on the garment type screen. </div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose <b>Print</b> on the top toolbar on the Design Style screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Enter a name for your style in the textbox OR choose an existing style from the list box on the left and press Next.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Click on the Summary tab to view the Style Summary.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press Print Summary on the toolbar to go to the Print screen.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' PrintSummary.png goes out with the empty caption, because this case sets none.
                sImageName = sImagePath & "PrintSummary.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' A paragraph, a factory-settings note, a five-step list and one screenshot.
            Case "Reset Defaults"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>Reset Defaults deletes saved personal default settings for the selected garment types and returns the program to factory settings.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' This is a shorter form of the factory-settings note used under Default Settings
                ' and Design and Fit Settings.
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span>Factory settings are not our recommendations for your personal settings.  They are simply a place for the program to start.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To reset defaults, select a garment type on the Home screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose Defaults on the toolbar.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select the desired garment types to reset.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press the Reset button on the Defaults toolbar.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The program will be returned to factory settings for the selected garment types.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' DefaultsReset.png is used only by this case.
                sImageName = sImagePath & "DefaultsReset.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' Three labels share this case, so asking for help on saving a summary shows the full
            ' save-style text.
            Case "Save Patterns", "Save Style", "Save Summary"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' The left-side note below matches the one under Print Style, with "saving" in
                ' place of "printing".
                sBodyText &= "<div>To save a style including the style record, patterns, and summary first make all of the desired style option selections and design and fit settings on the garment type screen.  A style record will be created in the database using the name you entered.  You can recall this style record and make changes to the style options or settings for the saved style OR you can draft the patterns for the style using a different measurement chart.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span>Cameo patterns automatically draft for the left side of the body.  If you are using measurements for the right side of the body, you can choose to flip the patterns before saving.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose <b>Save</b> on the top toolbar on the Design Style screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Enter a name for your style in the textbox in the upper left corner of the Save Style screen OR choose an existing style from the list box on the left should you wish to replace the existing style with the current one.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Check whether to save the patterns with the fit garment overlay.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Check whether to flip the patterns for the right side of the body.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">After entering a style name or selecting an existing style from the list box, press Save on the Save Style toolbar.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The saved style will now be available on the Style Catalog screen.</li>" & vbCrLf
                ' The folder names in these bullets are plain text. Nothing here reads or checks
                ' those folders.
                sBodyText &= "<li class=""blue-marker"">The patterns will be saved in the Patterns folder.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The style summary and style sketches will be saved in the Summaries folder.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' Two uncaptioned screenshots follow with no blank line between the pairs in the
                ' source, a layout detail with no effect on the output.
                sImageName = sImagePath & "SaveStyle.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "SaveNext.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The topic is a lead sentence, four bullets and two uncaptioned screenshots.
            Case "Settings Help"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Settings Guide provides a description of each and every design and fit setting in the Cameo programs.    </div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">You can access the Settings Guide in PDF form at the top of this Help screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">You can also access the Settings descriptions by clicking on the Settings tab on this Help screen.  All settings are listed in alphabetical order.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Settings descriptions are also displayed on the Defaults screen when you select a setting.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Available settings will vary by Cameo program.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' CameoStyleSettingsTab.png and CameoHelpGuides.png are used only by this case.
                sImageName = sImagePath & "CameoStyleSettingsTab.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "CameoHelpGuides.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is a one-paragraph topic with a single screenshot.
            Case "Sewing Help"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>Sewing Help, accessed on the Help Center screen, launches the Cameo Sewing Dictionary.  The Sewing Dictionary provides definitions for most common sewing terms and instructions for many sewing tasks.</div>" & vbCrLf
                sImageName = sImagePath & "SewingHelpTab.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' Two labels share this case. "Style Sketches" is also the caption Designing a Style
            ' gives Classic5.png.
            Case "Sketches", "Style Sketches"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>A front and back sketch of the selected style options will appear in the lower left corner of the Design Styles screen below the patterns. </div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>A front and back sketch of the selected style options will appear on the right side of the Designer Interface screen. </div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' This NOTE puts the whole sentence in bold with no txt-dkred span, so it renders
                ' unlike the other notes in the method.
                sBodyText &= "<div><b>NOTE: This sketch is a visual aid only.  The sketch is not an exact representation of the finished garment.</b></div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The purpose of this sketch is to demonstrate how the main components (bodice, skirt or pants, collar, pockets, sleeves, and cuffs) will look together.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Design options such as ease, armhole depth, button size, button width, neckline depth, shoulder pad allowance, pocket size, collar width cuff width, etc. will have no affect on the style depicted.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' Classic5.png is also placed under Designing a Style, where it carries the
                ' caption "Style Sketches". Here it goes out with the empty caption.
                sImageName = sImagePath & "Classic5.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is a Tab topic with the standard intro, three bullets and one uncaptioned
            ' screenshot.
            Case "Sleeves Tab"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Sleeves tab contains all of the sleeves styles and settings.  Sleeve options will vary among the Cameo programs.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Available sleeves will be dependent upon the style options chosen on the Styles tab.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">As you select sleeves, the appropriate settings will also become enabled.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Settings that cannot be applied to the selected the sleeve will be disabled.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                sImageName = sImagePath & "SleevesTab.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is the only library topic that builds a link instead of placing an image.
            ' sImageName stays empty for the whole call.
            Case "Stretch Gauge"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>To determine the amount of stretch for a particular fabric, print the Stretch Gauge at full scale and then follow the instructions below.  The Stretch Gauge can be found at the very end of the Cameo Help Guide.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span> Percentage of stretch is an estimate only and will vary with the type of fabric selected.  The percentages to scale the patterns are guidelines only can be adjusted as desired.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>See the Help section on Adjusting for Knits or the Appendix in the Help Guide for additional details.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' This topic places no screenshot. The link is built from gsSystemPath at call
                ' time rather than from sImagePath, so the Pattern Editor folder switch does not
                ' affect it.
                sBodyText &= "<div>Click here to print the stretch gauge.&nbsp;&nbsp;&nbsp;<a href=""" & gsSystemPath & "\Help\BrivoMex_Stretch_Gauge.pdf"">Stretch Gauge</a></div>" & vbCrLf

            ' This is a Tab topic. Its two screenshots are the same StyleTab1.png and
            ' StyleTab2.png that Components places.
            Case "Style Tab"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Style tab contains all of the main style options for the garment type.  Style options will vary among the Cameo programs.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Available style will be dependent upon the various options chosen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">As you select style options, the appropriate settings will also become enabled.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Settings that cannot be applied to the selected the style options will be disabled.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                sImageName = sImagePath & "StyleTab1.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "StyleTab2.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The topic is a lead sentence, five bullets and one uncaptioned screenshot.
            Case "Style Summary"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Style Summary is a comprehensive list of all of the current style options selected and design and fit settings.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The Style Summary includes the current body measurements and finished garment measurements.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The Style Summary also contains the front and back sketch.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The Style Summary can be printed or saved as a .DOCX or .RTF file that can be opened and edited in a word processor.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To view the style summary, select the Summary tab on any Classic or Designer Interface garment design screen and the Style Catalog and Print screens.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">We HIGHLY recommend that you review your Style Summary prior to printing and saving.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' The file is shared with Designing a Style, where it carries the caption "Summary
                ' Tab".
                sImageName = sImagePath & "SummaryTab.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The topic is one paragraph and two uncaptioned screenshots, with no list.
            Case "Tabs"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>Tabs provide access to various program options and features.  You will find tabs on the Help Center screen for help topics, articles and videos.  You will also find tabs on the Style screens, Default Settings screens, and Style Catalog.  Simply click on the desired tab to navigate to that part of the program.</div>" & vbCrLf
                ' HelpCenterTab.png is used only here. Classic4.png below is shared with Designing
                ' a Style.
                sImageName = sImagePath & "HelpCenterTab.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "Classic4.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' View Menu
            Case "View Menu"
                ' Like Designing a Style, this topic starts straight with the list, with no spacer
                ' or lead paragraph.
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                ' These two zoom bullets are the same sentences as the first two bullets of the
                ' Zooms topic.
                sBodyText &= "<li class=""blue-marker"">Zoom All shows all patterns at the largest possible magnification.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Zoom Window changes the zoom so that a user defined area fills the screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Show Full Screen enlarges the pattern viewing window to fill the entire screen.  Show Full Screen also provides functions for measuring the objects (lines and arcs) that make up each pattern piece.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' ViewMenu.png is used only by this case.
                sImageName = sImagePath & "ViewMenu.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            Case "Zooms"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The zoom tools change the magnification of the patterns on the style screens.  Access the Zooms from the View menu.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Zoom All shows all patterns at the largest possible magnification.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Zoom Window changes the zoom so that a user defined area fills the screen.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' Library topics like this one take their folder from sImagePath. See the note on
                ' that field for when it points at PEHelp instead of LIBHelp.
                sImageName = sImagePath & "ZoomAll.png"
                ' The two zoom screenshots each get a caption assigned just before the call, as in
                ' Designing a Style.
                sCaption = "Zoom All"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ZoomWindow.png"
                sCaption = "Zoom Window"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The "Style Catalog" and "Catalog" labels both lead here, so the Style Catalog topic
            ' shows the open-and-edit steps.
            Case "Open/Edit Style", "Edit Style Record", "Style Catalog", "Edit Style Catalog", "Catalog"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' Five labels share this text. Its steps overlap Delete Style, Active Style and
                ' Edit Patterns, which should stay consistent with it.
                sBodyText &= "<div>Style records created with <b>Save</b> can be opened and edited by choosing Style Catalog on the Home screen bottom panel.  You can choose any measurement chart for Style Catalog.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To edit an existing style, first load the desired measurement chart on the Measurements screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose <b>Style Catalog</b> on the Home screen bottom panel.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select the desired style name from the list on the left or click on the style image view the style summary, notes, and any images associated with the style record.</li>" & vbCrLf
                ' Nested bold tags sit inside the bullet. Both open and close within this one
                ' literal.
                sBodyText &= "<li class=""blue-marker"">To set a style as active or inactive, check or uncheck the Style is Active box.  <b>Making a style inactive, does not delete the style.</b>  It only hides the style name in the list box, if Show All Styles is not checked.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Add photos and notes as desired.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press <b>Update</b> on the Style Catalog toolbar after making all desired changes to the style record.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press <b>Patterns</b> on the Style Catalog toolbar to reopen the patterns on the garment type screen to draft to a new measurement chart or make changes to the style options or design and fit settings.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press <b>Delete</b> on the Style Catalog toolbar to delete the style record, summary, and patterns.  This command CANNOT be undone.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Press <b>Pattern Design</b> on the Style Catalog toolbar to open the patterns in the Pattern Design module.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To print the Style Summary, select the Style Summary tab and press the <b>Report</b> button.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

                ' This NOTE points to Edit Patterns by name in plain text. It stays accurate only
                ' while that Case label keeps this name.
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span> <b>Update</b> only makes changes to the style record such as notes and photos.  It will not make or save any changes to the style options and design settings that you chose on the garment design screen when drafting the patterns.  <b>Update</b> does not save changes made to the Yardage Details.  See Edit Patterns for details on making changes to the patterns.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span> The Style Summary displayed on the Style Catalog page DOES NOT contain the finished garment dimensions.  The patterns must be drafted first using the desired measurement chart before the garment dimensions can be calculated.</div>" & vbCrLf
                ' The trailing spacer separates the second note from the first of the nine
                ' screenshots below.
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf

                ' Nine uncaptioned screenshots follow, StyleCatalog1.png to StyleCatalog8.png and
                ' then Yardage4.png, placed in this order. That is the most placed by any one
                ' topic.
                sImageName = sImagePath & "StyleCatalog1.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "StyleCatalog2.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "StyleCatalog3.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "StyleCatalog4.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "StyleCatalog5.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "StyleCatalog6.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "StyleCatalog7.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "StyleCatalog8.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

                ' Yardage4.png closes the Style Catalog series and goes out with the same empty
                ' caption as the rest.
                sImageName = sImagePath & "Yardage4.png"
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' Pattern Editor
            Case "Align (AL)"

                ' From here on, the topics belong to the Pattern Editor, and each switches
                ' sImagePath to its own folder. The folder must be set before sImageName is built,
                ' since the name captures the folder's value at the moment of concatenation. The
                ' change stays in the module field after this call returns.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"

                ' The image name is fixed here, ahead of the text. The screenshot is still placed
                ' only at the end of the case, after all of the text.
                sImageName = sImagePath & "align1.png"
                ' This text is written after sImageName has already been fixed, so the ordering
                ' inside the case only affects the HTML, not which image is chosen.
                sBodyText &= "<div>Align (AL) rotates a piece to meet another piece.  It can be used to create collars and facings and to check the shape of curves and other pattern parts that must match.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select the objects to align and choose Align (AL) from the Tools  menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">SNAP to the first point on the selected objects.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">SNAP to the second point on the selected objects.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">SNAP to the first point on the target objects.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">SNAP to the second point on the target objects.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

                ' sCaption is never assigned anywhere in the Pattern Editor group. Each of its
                ' screenshots therefore goes out with the empty caption set on entry.
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' From here on each case starts with the folder switch, then builds the image name,
            ' then writes the text, and places the image last.
            Case "Arc (AR)"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' Every Pattern Editor case repeats the folder assignment. A new topic in this
                ' group needs it too, or it would look in whichever folder the previous call left
                ' behind.
                sImageName = sImagePath & "arcs.png"
                ' The Pattern Editor topics carry no spacer before their first paragraph, so the
                ' text sits one blank line below the heading.
                sBodyText &= "<div>Arc (AR) creates a three point arc when the two end points and a point along the arc are specified.  This object is used to create armscye, neckline, waistline, and other precise curves.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose Arc (AR) from the Create menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">CLICK or SNAP to place the start point for the arc.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">CLICK, SNAP, or ENTER a distance to place the end point of the arc.  A rubberbanding arc will appear to guide you in placing the mid point.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">CLICK, SNAP, or ENTER a distance for the arc mid point.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' arcs.png is resolved against PEHelp because the folder was switched at the top
                ' of this case.
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This topic has no lead paragraph. It goes straight into the list after the heading's
            ' spacer.
            Case "Change Prop (CH)"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "change.png"
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To change the color, style, or width of existing objects, select the desired objects to change and choose Change Object Properties (CH) from the Utilities menu.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Check the box next to each property that you wish to change to enable it.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Make the desired changes and press Apply.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' change.png comes from PEHelp. A LIBHelp file of the same name would not be used
                ' by this case.
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            Case "Clicking"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' Clicking and Snapping share the opening paragraph and clicksnap.png. A change to
                ' either should be made in both.
                sImageName = sImagePath & "clicksnap.png"
                sBodyText &= "<div>There is one concept essential to the successful use of the Pattern Editor:  Clicking and Snapping.  Some commands require clicking on an object or anywhere inside the drawing screen and other commands require snapping to an existing point on the screen.  It is critical that these instructions be followed every time.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Clicking is indicated when the program needs input but finding an exact point is not critical.  </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To CLICK, Press down on the LEFT mouse button and then, without dragging the mouse, let up the LEFT mouse button.  </li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' This div carries no non-breaking space, so unlike the spacer divs elsewhere it
                ' adds no blank line.
                sBodyText &= "<div></div>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is a one-paragraph topic with no list, and its image is placed right after the
            ' paragraph.
            Case "Command Line"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "cmdline.png"
                sBodyText &= "<div>Once a command has been selected, instructions for using the command appear on the Command Line below the top toolbar.  The Command Line will guide you through using all of the Pattern Editor commands.  Watch the Command Line for instructions on when to Click and when to Snap.</div>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The opening sentence contains doubled quotes in the literal, which appear as
            ' quotation marks around the x on the page.
            Case "Construction Pts (CP)"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "cp1.png"
                sBodyText &= "<div>Construction points appear as a tiny ""x"" on each object and do not print.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Moving constructions points will change the shape or the location of the object on the screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Construction points cannot be deleted without deleting the object.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">They mark the start point and end point of each line; the start point, mid point, and end point of each arc; the four corners of a rectangle; the mid point of a circle, and one point on the circumference of the circle.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The display of the Construction Points (CP) can be turned off and on under the Utilities menu.</li>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The topic is a lead sentence, five bullets and directdistance1.png.
            Case "Direct Distance Entry"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "directdistance1.png"
                sBodyText &= "<div>Direct distance entry allows you to draw, edit, and move objects to exact dimensions or locations.  To draw a line of a specific length using direct distance entry:</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose Line (LI) from the Create menu and CLICK or SNAP to place the first point.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Drag the mouse in the direction to draw the line.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">On the keyboard, type the desired length of the line and press the ENTER key.  The length entered will appear on the command line and the line will be drawn the specified length.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Direct distance entry will work the same way for moving objects specific distances.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Watch the Command Line for direct distance entry prompts in other tools.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' Flip Horizontal and Flip Vertical each use their own file, fliph.png and flipv.png.
            Case "Flip Horizontal (FH)"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "fliph.png"
                sBodyText &= "<div>Flip Horizontal (FH) changes the orientation of objects right side up or upside down around a horizontal axis.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select the objects to be flipped.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose Flip Horizontal (FH) from the Tools menu or the top toolbar.  The objects will be flipped up side down or right side up around horizontal axis.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            Case "Flip Vertical (FV)"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "flipv.png"
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<div>Flip Vertical (FV) changes the orientation of objects from left to right or right to left around a vertical axis.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select the objects to be flipped.  </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose Flip Vertical (FV) from the Tools menu or the top toolbar.  The objects will be flipped left to right or right to left around a vertical axis.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            Case "Group (GP)"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "groupobjects.png"
                ' The doubled quotes around "blocks" become quotation marks in the HTML.
                sBodyText &= "<div>Group Objects (CTRL G) ""blocks"" groups of objects so they act as one object. Group Objects also prepares patterns so they can be moved around on the Print screen as a single unit to increase printing efficiency.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select the objects to be grouped.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose Group Objects (CTRL G) from the Utilities menu or top toolbar. </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The selected objects will be grouped and can be moved around on the screen as one unit.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The construction points will disappear when the pattern has been grouped successfully.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Grouped objects cannot be edited into other shapes. Objects must be ungrouped before they can be edited.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The topic is a lead paragraph, four steps, a closing note and a spacer before the
            ' image.
            Case "Intersect (IN)"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "intersect.png"
                sBodyText &= "<div>Intersect (IN) lengthens or shortens objects to meet other objects.  The Intersect (IN) command only functions on lines and arcs.  Intersect is useful for cleaning up areas of the pattern where lines cross but are supposed to end in a point or a T-shaped intersection.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose the Intersect (IN) command from the Tools menu or the top toolbar. </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">CLICK on the object to be trimmed or extended.   CLICK directly on the object and not on a construction point.  The side of the object clicked will be the side of the object retained after Intersect.  </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">CLICK on the object to trim or extend to. </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The first object will be trimmed or extended to the second object.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' This note names the Parabola and Curve objects, which have no Case of their own
                ' in this method.
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span> Intersect does not function with the Parabola or Curve objects.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' Two labels share this case. "Pan" shows the full special-keys text under a "Pan"
            ' heading, with the Alt key bullet covering panning.
            Case "Keys", "Pan"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' shiftkey.png is the only image for this topic, although the list covers six
                ' keys.
                sImageName = sImagePath & "shiftkey.png"
                sBodyText &= "<div>Special Keys</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' Keys and Touch Screen Mode refer to each other. Renaming either topic means
                ' updating the note in the other.
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span> See also the Help section on Touch Screen Mode.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker""><b>Space Bar:</b>  To speed the editing process, press the Space Bar to repeat the last command.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker""><b>Escape Key:</b>  Press the Escape key to indicate completion of a task or to abort a command.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker""><b>Delete Key:</b>  Select objects to be erased and press the Delete key to remove them from the drawing.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker""><b>Shift Key:</b>  Hold the Shift key down to select or deselect objects by CLICKING on them one at a time.  Objects will turn red as they become selected.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker""><b>Alt Key:</b>  Hold the Alt key down and click and drag with the left mouse button to pan the screen.</li>" & vbCrLf
                ' The literal contains doubled quotes around Ortho, trap angle and snap, which
                ' appear as quotation marks. The same trap-angle sentence appears under Ortho Mode
                ' and Trap Angle.
                sBodyText &= "<li class=""blue-marker""><b>Control Key:</b>  Hold the Control key down to draw a perfectly straight line.  The Control key constrains the cursor to move orthogonally (exactly horizontal or exactly vertical).  This is also referred to as ""Ortho"" mode.  In addition, you can use the built in ""trap angle"" to draw orthogonal lines.  As the cursor gets close to 0, 90,180, or 270 degrees, it will ""snap"" exactly horizontal or vertical.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is a list-only topic with no lead paragraph, followed by lines.png.
            Case "Line (LI)"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "lines.png"
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose Line (LI) from the Create menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">CLICK or SNAP to place the first point.  A rubberbanding line will appear.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">CLICK, SNAP, or ENTER a distance for the second point.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' "Measure" matches only this exact label. "Measure Patterns" goes to the Full Screen
            ' case further up.
            Case "Measure"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "measure1.png"
                ' Measure Distance (MS) and Measure Angle (MA), named here, each have their own
                ' case with their own screenshot.
                sBodyText &= "<div>Cameo provides three methods for measuring objects: the Command Line, Measure Distance (MS), and Measure Angle (MA). </div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Command Line is the fastest way to measure.  Select one or more objects by CLICKING on them or dragging a selection window around them. Hold the Shift key down to select multiple objects. The lengths of all of the selected objects will be displayed on the command line.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' measure1.png is placed after the trailing spacer.
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The list describes three snaps, and measure2.png follows it.
            Case "Measure Angle (MA)"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "measure2.png"
                sBodyText &= "<div>Measure Angle (MA) determines the angle between two lines and reports the result.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose the Measure Angle (MA) command from the Measure menu or side toolbar.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">SNAP to the vertex of the angle (point where two lines intersect or meet at a point; often the point of a dart.)  A rubberbanding line connects the starting point to the current cursor location.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">SNAP to the first end point.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">SNAP to the second end point.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The angle is displayed in the Measure Angle docker.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is a two-bullet topic. Its file, measure4.png, is not used by any other case.
            Case "Measure Distance (MS)"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "measure4.png"
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose Measure Distance from the Measures menu.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">SNAP to each point to measure.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is a list-only topic followed by moveobjects.png.
            Case "Move Objects"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "moveobjects.png"
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To move objects, select the objects to move.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The cursor style will change to look like four arrows pointing in opposite directions as the cursor moves over the selected objects.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">CLICK or SNAP to a point on any of the objects.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Drag the mouse in the direction to move the selected objects.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">CLICK, SNAP, or ENTER a distance to move the objects.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The topic has two procedures, each introduced by its own div and list, and one
            ' image, mp1.png, after both.
            Case "Move Point (MP)"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "mp1.png"
                sBodyText &= "<div>Move Point (MP) moves a point on an object to a new location changing the size or shape of the objects that are defined by that point.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>To move one point on one object:</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose the Move Point (MP) command from the Tools menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">CLICK on the object containing the point to be moved.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">SNAP to the point to be moved.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">CLICK, SNAP or ENTER a distance to set the point in the new location.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' This lead div sits between the two lists with no spacer, so the second procedure
                ' starts right under the first.
                sBodyText &= "<div>To move a point shared by two or more objects:</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose the Move Point (MP) command from the Tools menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">SNAP to the point shared by two or more objects to be moved.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">After the points are selected, all objects with points at the location defined in step 2 will drag with the cursor to provide a dynamic preview of the objects.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">CLICK, SNAP, or ENTER a distance to set the points in a new location. The point is moved to the new location and the size and/or shape of the selected objects are changed.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The text covers both Open and Merge, but only the "Open Files (FO)" label leads
            ' here.
            Case "Open Files (FO)"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "openfile.png"
                sBodyText &= "<div>To open existing Pattern Editor files, choose Open (CTRL O) or Merge (FM) from the File menu.  The Open command clears the current drawing window before opening the selected file.  The Merge command retains the objects in the current drawing and adds the selected file to existing objects.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">If necessary, change the path and drive to locate the file you wish to open and then select the desired file to open.  A preview will appear in the preview window.</li>" & vbCrLf
                ' The doubled quotes around the checkbox name appear as quotation marks on the
                ' page.
                sBodyText &= "<li class=""blue-marker"">Uncheck the ""Ungroup All Patterns"" box if you do not wish to ungroup the patterns when they are opened onto the Pattern Editor drawing screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select the file name from the list box and press Open.  The dialog box closes and the selected file opens.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is a one-paragraph topic that shares its screenshot with Trap Angle.
            Case "Ortho Mode"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' Ortho Mode and Trap Angle share orthomode.png and describe the same behaviour in
                ' different words.
                sImageName = sImagePath & "orthomode.png"
                sBodyText &= "<div>Ortho Mode is the ability to draw a line exactly horizontal or exactly vertical.  Hold the Control key down to draw a perfectly straight line.  The Control key constrains the cursor to move orthogonally (exactly horizontal or exactly vertical).  In addition, you can use the built in ""trap angle"" to draw orthogonal lines.  As the cursor gets close to 0, 90,180, or 270 degrees, it will ""snap"" exactly horizontal or vertical.</div>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The topic is a lead paragraph, four bullets, a closing paragraph, a spacer, and then
            ' selectwindow.png.
            Case "Select Objects"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "selectwindow.png"
                sBodyText &= "<div>To edit objects, they must first be selected.  Selecting the correct objects is critical to obtaining the desired results. Selection commands are found on the Edit menu or side toolbar.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The Selection Arrow is the default mode for the Pattern Editor.  Select objects one at a time by CLICKING on them with the LEFT mouse button or several at once by dragging a selection window around a group of objects.  When the objects are selected, they will change to the color RED.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select All (SA) selects all visible objects in the drawing.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select Crossing (SC) selects all visible objects inside or touching a user-drawn rectangle.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select by Color selects all objects the same color as the first selected object.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                sBodyText &= "<div>It is sometimes easier to select a larger set of objects and then deselect unwanted objects than it is to avoid selecting unwanted objects in the first place.   Use the Shift key and click with the left mouse button to build selection sets. To deselect objects, hold down the Shift key and click on the object with the Left mouse button.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This case uses the same opening paragraph and file as Clicking, but its bullets
            ' describe snapping instead.
            Case "Snapping"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' clicksnap.png is the same file Clicking places, so both topics show the
                ' identical picture.
                sImageName = sImagePath & "clicksnap.png"
                sBodyText &= "<div>There is one concept essential to the successful use of the Pattern Editor:  Clicking and Snapping.  Some commands require clicking on an object or anywhere inside the drawing screen and other commands require snapping to an existing point on the screen.  It is critical that these instructions be followed every time.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Snapping is indicated when an exact location or point is required to execute the command.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To SNAP, move the cursor near the object or point and press down on the RIGHT mouse button and then let up the RIGHT mouse button.  The right mouse button has been programmed with the Snap to Nearest Point command.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Watch the Command Line for instructions on when to Click and when to Snap.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' This is a paragraph plus a note referring back to Keys, then touchscreenmode.png.
            Case "Touch Screen Mode"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "touchscreenmode.png"
                sBodyText &= "<div>Touch screen mode displays two toolbars that duplicate the Special Keys and the Number Pad.  These toolbars can be used with a touch screen without having to display a virtual keyboard.  To toggle Touch Screen mode on, select it in the Utilities menu.  The Enter, Escape, Shift, Delete, and Pan keys and the Space Bar can be found on one of the toolbars displayed.  A number pad for direct distance entry is displayed on the other toolbar.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred textBold"">NOTE:  </span> See also the Help section on Keys.</div>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' The folder is switched and orthomode.png is built exactly as in Ortho Mode, so the
            ' two topics place the same file.
            Case "Trap Angle"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                sImageName = sImagePath & "orthomode.png"
                sBodyText &= "<div>The trap angle is a built in function to aid in drawing exactly horizontal or exactly vertical lines (also known as Ortho Mode).  As the cursor gets close to 0, 90,180, or 270 degrees, it will ""snap"" exactly horizontal or vertical.  You can also hold the Control key down to constrain the cursor to Ortho Mode.</div>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' UnGroup follows the Group layout: a lead sentence, a short list and the shared
            ' image.
            Case "Ungroup (GX)"
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' Ungroup shows the same groupobjects.png as Group, so replacing that file changes
                ' both topics.
                sImageName = sImagePath & "groupobjects.png"
                sBodyText &= "<div>UnGroup Objects (CTRL U) is used to break apart patterns that have been grouped so they can be edited.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select the grouped objects to be ungrouped.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose the UnGroup Objects (CTRL U) command from the Utilities menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The objects will be ungrouped and ready for editing.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">If the Construction Points are on and grouped objects are ungrouped, you will now see the Construction Points.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' Two labels share this case, and both show the full five-zoom list under the heading
            ' that was passed.
            Case "Zoom All (ZA)", "Zoom Window (ZW)"
                ' These are the Pattern Editor zoom topics. The library "Zooms" case further up
                ' uses ZoomAll.png and ZoomWindow.png from sImagePath instead.
                sImagePath = gsSystemPath & "\Help\Images\PEHelp\"
                ' zoom.png from PEHelp is distinct from the LIBHelp ZoomAll.png and ZoomWindow.png
                ' used by Zooms.
                sImageName = sImagePath & "zoom.png"
                sBodyText &= "<div>Zooms provide the ability to view the entire drawing at its maximum magnification or some smaller portion of the drawing.  This allows precise editing.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Zoom All (ZA) makes the entire drawing appear on the screen at its largest magnification.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Zoom Window (ZW) allows you to drag a window around an area to magnify its contents.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Zoom In (ZI) enlarges the image size.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Zoom Out (ZO) reduces the image size.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Zoom Selected (ZS) zooms selected objects to their largest magnification.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                If sImageName <> "" Then PlaceHelpImageBelow(sImageName, sCaption)

            ' An unmatched value, including an empty string, still gets the heading and spacer
            ' written before the Select Case, so the page shows a bold blank or unknown title
            ' above this prompt.
            Case Else
                ' No image is placed, and sImageName stays empty for this call.
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' This is the prompt for unknown topics. It is appended to the caller's string
                ' like any topic text, so a caller cannot tell from the result alone that no case
                ' matched.
                sBodyText &= "<div>Please select a help item from list on the left.</div>" & vbCrLf
        End Select
    End Sub
    ''' <summary>
    ''' Appends a divider row and a screenshot row to the module-level sBodyText. The screenshot is
    ''' scaled so it is never drawn wider than 700 pixels. Both rows are table rows spanning three
    ''' columns, so they only lay out inside a table the caller has opened. A missing file adds
    ''' nothing at all, not even the divider.
    ''' </summary>
    Friend Sub PlaceHalfSizeHelpImageBelow(sImageName As String, iResize As Double)
        ' The existence check comes first so that a missing screenshot is skipped instead of
        ' making the Bitmap constructor throw. A file that exists but is not a readable image
        ' still throws.
        If System.IO.File.Exists(sImageName) Then
            ' The bitmap is loaded only to read its width and height. The page refers to the file
            ' by its path.
            Using bmp As New Bitmap(sImageName)
            ' This is a relative path, resolved against the location the HTML page is loaded from.
            ' The screenshot, by contrast, uses the full path it was given.
            sBorderImage = "images/grdGreenLg.png"
            ' The scale starts at 1 on every call, and images up to 700 pixels wide keep that
            ' scale.
            iResize = 1
            'Store the image in sBodyText
            sBodyText &= "<tr>" & vbCrLf
            ' colspan 3 makes the cell span a three-column table. In a table with a different
            ' column count the divider row would lay out differently.
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            ' The green border image sits in its own row above each screenshot as a divider.
            sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""" & "alt=""""" & " /></div>" & vbCrLf
            ' This closes the divider cell and row before the scale is worked out, so the divider
            ' is written whatever the image's width turns out to be.
            sBodyText &= "</td>" & vbCrLf
            ' From here the divider row is complete. A caller that sees only the divider and no
            ' image row would indicate an exception between here and the second row.
            sBodyText &= "</tr>" & vbCrLf
            ' Only images wider than 700 pixels are shrunk. Narrower ones are never enlarged.
            If bmp.Width > 700 Then
                ' This works out to width / 700, so the drawn width lands at 700 and the height
                ' keeps the aspect ratio. For example, 1400 x 900 gives a scale of 2 and is drawn
                ' at 700 x 450. 1050 x 601 gives 1.5 and is drawn at 700 x 401, with 400.67
                ' rounded.
                iResize = ((bmp.Width - 700) / 700) + 1
            End If
            ' This second row is opened after iResize is settled. Worked case for a file just over
            ' the limit: 701 x 500 gives iResize = 1/700 + 1 ≈ 1.00143, drawn at 700 x 499. A
            ' 700-pixel-wide file is not over the limit and keeps scale 1.
            sBodyText &= "<tr>" & vbCrLf
            ' This cell, like the divider's, spans three columns, so the screenshot takes the full
            ' table width available to it.
            sBodyText &= "<td colspan=""3"">" & vbCrLf
            ' CInt rounds to the nearest integer, with halves going to the even one, so 450.5
            ' becomes 450. The width and height attributes set the displayed size, and the file on
            ' disk is left untouched.
            sBodyText &= "<div><img src=""" & sImageName & """class=""center""" & "alt="""" width=""" & CInt(bmp.Width / iResize) & """ height=""" & CInt(bmp.Height / iResize) & """ /></div>" & vbCrLf
            ' This closes the image cell. The img tag above is self-closing, so only the td and tr
            ' need closing here.
            sBodyText &= "</td>" & vbCrLf
            ' This closes the screenshot row. Leaving the Using block right after disposes the
            ' Bitmap, which releases the file that GDI+ holds open while the Bitmap is alive.
            sBodyText &= "</tr>" & vbCrLf
            End Using
        End If
    End Sub

End Module
