' Appends one grading help topic to a page the caller is building. GetGRDHelpItem takes a topic
' string and the page text so far, and adds a heading with spacers. A Select Case on the exact
' topic string then appends that topic's HTML paragraphs and lists. Screenshots never enter the
' text: each goes to PlaceHelpImageBelow as a path and caption held in sImageName and sCaption,
' which live outside the routine and are cleared on entry. Most cases place all but their last
' image inline and leave the last in sImageName for one shared call after the Select, so that call
' decides which image closes each topic.
Partial Module modHelp

#Region "Grading Help"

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
        ' sImageName and sCaption are not declared in this routine, so they keep whatever the
        ' previous help call left in them. Clearing both here lets the shared call after End
        ' Select skip cleanly for a topic whose case assigns no image. Without it, that topic
        ' would repeat the last image and caption of whichever topic was shown before it.
        sCaption = ""
        'NOTE - Do not reset the header color here.  It is passed from GetHelpItem in case any images appear before the first section.

        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
        ' The topic text is inserted into the markup unchanged and appears verbatim as the
        ' heading, for unknown topics too. The doubled quotes inside the literal produce the quote
        ' marks around the class attribute.
        sBodyText = sBodyText & "<div><span class=""txt-lg txt-dkblue""><strong>" & sHelpItem & "</strong></span></div>" & vbNewLine
        ' Every section starts with the same three lines: spacer, heading, spacer. That includes
        ' the fallback section. The cases below therefore always append after this block, and no
        ' case writes another txt-dkblue heading of its own.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine

        ' Topics are matched against exact strings under the project's Option Compare setting, so
        ' the spelling and spacing must match the caller's list. Several cases accept two or three
        ' wordings so that either wording reaches the same text. A new wording belongs on the
        ' existing Case line, not in a new case.
        Select Case sHelpItem

            ' The overview topic has one paragraph and three screenshots. Its paths are built only
            ' after the paragraph and spacer have been appended. The three captions run from the
            ' home screen, to the grading home screen, to the graded result.
            Case "Grading"
                ' The three method names in this paragraph each have their own topic further down.
                ' Those are reached by "Measurement Method", "Coordinate Method" or "Point
                ' Method", or by their longer wordings. This paragraph is plain text and does not
                ' link to them.
                sBodyText = sBodyText & "<div>Grading is the process used to stretch or shrink a sample size pattern to create another size.  The Cameo Apparel Software System provides three methods for grading patterns - Measurement, Coordinate, and Point.</div>" & vbNewLine
                ' This spacer ends the topic's text. After it the case appends nothing more to
                ' sBodyText; it only sets image paths and captions.
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                ' Image names are appended to sImagePath with no separator of their own.
                ' sImagePath therefore has to end with a path separator for the GRDHelp,
                ' SysMgrHelp and MTFHelp subfolders to resolve.
                sImageName = sImagePath & "GRDHelp\GRD1.png"
                ' A caption pairs with a path only at the moment of a PlaceHelpImageBelow call.
                ' Each caption here is overwritten right after its image is placed, so the value
                ' passed is always the one assigned just above that call.
                sCaption = "Grading on the Cameo Home Screen"
                ' The test always passes here because the name was just built from a non-empty
                ' literal. The first two images are placed here, in this order. The third is left
                ' in sImageName for the call after End Select, so it comes last.
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD1b.png"
                ' Placement order follows the calls, not the file names. GRD1 is placed first and
                ' GRD1b second. GRD1a, set below, comes third through the shared call after End
                ' Select, even though its letter sorts before b.
                sCaption = "Grading Home Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD1a.png"
                sCaption = "Graded Patterns"

            ' This topic gives one paragraph per grading method, each opened by a bold medium
            ' dark-gray label. A dark-red NOTE paragraph sits between the first and second
            ' methods. Spacer divs separate the paragraphs, and none follows the last one.
            Case "Grading Methods"
                ' The image is only assigned here, not placed. It is placed after End Select, so
                ' it still appears below all of this topic's paragraphs.
                sImageName = sImagePath & "GRDHelp\GradingMethods.png"
                ' The caption is the same text as the topic string, so the heading and the image
                ' caption read alike.
                sCaption = "Grading Methods"
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Measurement Grading</strong></span> is the easiest and fastest method.  It does not require grading skills only the abilty to take accurate body measurements.  Most garments can be successfully graded using the Measurement Grading method.  Garments that have been changed dramatically from the basic slopers or body blocks such as historic garments or undergarments such as bras will be difficult to grade using the Measurement Grading method.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                ' The same note is the last list item of the Measurement Method topic, where "base
                ' pattern" stands in place of "sample pattern". The two are separate literals, so
                ' a change to the note's wording has to be made in both cases.
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>  Due to the fact that you must have a set of body measurements that fit the sample pattern, patterns found in historic costume books cannot be used as is.  You must first make the patterns to fit a physical body or dress form so that measurements can be taken for the body or dress form.  This is also true for full-size stock patterns.  You must have access to the body measurements the patterns fit to use those patterns in Measurement Grading.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                ' This paragraph matches the opening paragraph of the Coordinate Method topic
                ' except for its last clause. Here it speaks of a developed coordinate grade rule
                ' table; that topic speaks of created grade rules instead.
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Coordinate Grading</strong></span> is more difficult to understand and does require grading skills and practice.  It is the far more flexible method and can be used to grade any pattern shape once a coordinate grade rule table has been developed.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                ' The Point Method topic repeats this sentence pair with small wording changes and
                ' adds that the method does not work with Measurement Grading.
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Point Grading</strong></span> also uses X/Y coordinates to grade patterns and does require grading skill.  The point grade method works in conjunction with Coordinate Grading to help develop grade rules for unusual pattern shapes.</div>" & vbNewLine

            ' The list below follows the order in which the later topics cover the work: base
            ' patterns, arranging, style and pattern sheets, size ranges, size or grade rule
            ' tables, tags or rules, grading, editing, labels and saving.
            Case "Grading Tasks"
                ' No image for this topic. With sImageName set to "", the final placement is
                ' skipped.
                sImageName = ""
                ' Every list in this routine uses list-body on the ul and blue-marker on each li.
                ' Restyling either class therefore changes every grading topic at once.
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
                ' Each ul opened inside a case is closed within that same case. A section never
                ' leaves an open list behind that would swallow the next topic the caller appends
                ' to sBodyText.
                sBodyText = sBodyText & "</ul>" & vbNewLine

            ' Size Ranges sets its one path and caption before writing any text. Nothing inside
            ' the case places that image, so GRD2 appears only through the shared call after End
            ' Select.
            Case "Size Ranges"
                sImageName = sImagePath & "GRDHelp\GRD2.png"
                sCaption = "Size Ranges"
                ' The limit of 20 sizes per range is stated only in this text; no code in this
                ' routine checks it.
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

            ' Two topic strings reach this text. As with Size Ranges, its single image is assigned
            ' before the text and is placed only by the shared call after End Select.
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
                ' The NOTE label in this list item uses the same dark-red bold span as the
                ' paragraph notes elsewhere, so it looks the same inside a list as outside one.
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span>  Due to the fact that you must have a set of body measurements that fit the base pattern, patterns found in historic costume books cannot be used as is.  You must first make the patterns to fit a physical body or dress form so that measurements can be taken for the body or dress form.  This is also true for full-size stock patterns.  You must have access to the body measurements the patterns fit to use those patterns in Measurement Grading.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

            ' The eleven garment types listed below are literal text. They are not read from the
            ' Garment enum or the CAMEO_ constants, so a change to either of those leaves this
            ' list as it is.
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
                ' This paragraph sorts the types by waistline seam. Dresses and jumpsuits have
                ' one, while sheaths and coveralls do not; the list above has no such grouping.
                sBodyText = sBodyText & "<div>For Measurement Grading, dresses are defined as a garment (bodice and skirt) attached with a waistline seam.  Sheaths are skirted garments that do not have a waistine seam.  Jumpsuits are garments (bodice and pants) attached with a waistline seam.  Coveralls are one-piece garments with a crotch and no waistline seam.</div>" & vbNewLine
                ' The garment types image is assigned only after all of the text. It is then
                ' placed at once by the call below, ahead of the settings screen image that the
                ' shared call places last.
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

            ' This topic has one list and one image. GRD26 is assigned after the list closes and
            ' is placed only by the shared call after End Select.
            Case "Measurements"
                sBodyText = sBodyText & "<div>Measurement Grading requires a base set of measurements to create a standard size table.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">It is important that measurements are taken accurately.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Do not add ease to the measurements.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Mark the body as instructed in the Measuring and Fit Guide.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Alteration of the patterns can only be as accurate as the base and client measurements.  For instructions and tips on taking and entering measurements, see the Measuring and Fit Guide.</li>" & vbNewLine
                ' This Important label carries both txt-med and txt-dkred, so it is larger than
                ' the plain NOTE labels used elsewhere in this routine.
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkred""><strong>Important:</strong></span>  The Base measurements entered for Grading MUST be the same measurements used to draft the base patterns that will be altered to the client measurements.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD26.png"
                sCaption = "Measurement Chart Screen"

            ' The topic writes two paragraphs, then the step list, then two images. GRD3, the
            ' setup screen, is placed inline, and GRD4, the table, is placed by the shared call
            ' after End Select.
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
                ' The Grade Rule Tables topic describes the Grade Increments boxes and the Set All
                ' box in nearly the same words. That version adds that increments apply only when
                ' a table is generated.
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
                ' Both images are assigned after the list closes, with the setup screen first, so
                ' the order of placement matches the order of the steps above.
                sImageName = sImagePath & "GRDHelp\GRD3.png"
                sCaption = "Create Measurements Size Tables"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD4.png"
                sCaption = "Size Tables"

            ' Two wordings reach this text. The list has three items and is followed by a separate
            ' NOTE paragraph that sits outside the list.
            Case "Arrange Patterns", "Arrange Grading Patterns"
                sBodyText = sBodyText & "<div>Patterns first need to be carefully arranged on the screen to facilitate the Grading process.  Patterns can be arranged in Pattern Design or in Style Manager when creating the pattern sheet.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Place patterns on the screen with a vertical center line in the middle and pieces arranged to the right and left as they would be placed on the body. This will aid in putting the correct left or right tag on the pattern.  Make certain to allow enough space between the patterns to accommodate the new size.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Imagine standing in front of the computer screen and pulling the patterns directly off the monitor and onto your body.  All patterns on the left side of the screen will wrap around the left side of the body.  All patterns on the right side of the screen will wrap around the right side of the body.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">For symmetrical garments, work with the left side patterns only.  Patterns can be mirrored after the Grading process has been completed.  A mirror reference line is required.  Mirror lines can be designated in Pattern Design or Style Manager.  For pants, the front crotch point should be placed on the center line as shown in Figure 1.  For asymmetrical patterns, work with both left and right side patterns.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                ' This note is a div after the closing ul, so it renders as its own paragraph
                ' below the list rather than as a fourth bullet.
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

            ' Two wordings reach this text. It writes two paragraphs, then a step list, then a
            ' second list that holds only notes. The two images that follow run from the setup
            ' screen to the attach screen.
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
                ' A second list opens directly after the first one closes. It holds the notes,
                ' which keeps them apart from the steps without a spacer div between the two
                ' lists.
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span>  To speed the tagging process, you can also DOUBLE CLICK on the option button for the desired tag to set the tag.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span>  For points that do not correspond to a specific tag listed, choose the tag for a point that is closest to the currently circled point.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span>  You may not use all of the tags in the list.  Use only those that apply to your particular pattern.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span>  If the circle hits the same point more than once, you may not have trimmed lines and arcs correctly during the pattern making process.  Simply attach the same tag again and the patterns should alter correctly.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><span class=""txt-med txt-dkred""><strong>Important:</strong></span>  On patterns with seams that are actually dart equivalents, the seams must be tagged as darts.  For example, a princess bodice with one seam from the shoulder to the waist may actually be a seam replacing two darts.  See the section on Tag Recommendations in the Appendix for examples of seams  used as dart equivalents and seams used as decorative seam lines.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                ' GRD5, the setup screen, is placed inline. GRD6 is left in sImageName for the
                ' shared call after End Select, which matches the order of the steps.
                sImageName = sImagePath & "GRDHelp\GRD5.png"
                sCaption = "Attach Tags Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD6.png"
                sCaption = "Attach Tags"

            ' Two wordings reach this text. The topic has one list and one image: GRD7 is assigned
            ' after the list and placed only by the shared call.
            Case "Change Tags", "Change Grading Tags"
                sBodyText = sBodyText & "<div>Tags can be edited to improve pattern grading after the tagged patterns have been saved. </div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To edit tags on patterns that have been tagged and saved, choose Attach Tags on the Grading screen.  </li>" & vbNewLine
                ' The blue plus sign described here is the same marker the Attach Tags text uses
                ' for styles whose patterns are fully tagged. Both are literal text and must be
                ' kept alike by hand.
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose the desired style number from the list box.  Styles that have had tags attached to all patterns in the style will appear with a blue plus sign next to the style number.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Next button.  The Change Tags screen will appear.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the piece to change from the list of patterns in the lower right corner.  The corresponding tag screen will appear.  Use the Zoom buttons on the side menu and zoom in on the tag to change. </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Click on the tag text to select it or drag a selection window around the tag.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose the new tag and press the Change button.  The tag text will change to the new number.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Save button when finished changing tags.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD7.png"
                sCaption = "Change Tags"

            ' Two wordings reach this text. As in the other method topics, the image path is set
            ' before any text, and the case places no image itself.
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

            ' One list is followed by three images. GRD25 and GRDCartesian1 are placed inline in
            ' that order, and GRDCartesian2 comes through the shared call. The captions run from
            ' the axes, to the grading locations, to their coordinates.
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

            ' This is the longest topic: three paragraphs and a long step list, then two images.
            ' The setup screen GRD8 is placed inline, and the table GRD9 is placed by the shared
            ' call.
            Case "Grade Rule Tables"
                sBodyText = sBodyText & "<div>A grade rule table is a chart or grid where the grade rules or X/Y coordinates reside.  Grade rules in the tables can be applied to any point on any pattern in any file, so you can create tables with as little repetition as possible. </div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>To simplify grade rule table development when the default working unit is set to inches, all grade rules are entered as positive or negative integers.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                ' As a worked example of the units, half an inch is entered as 8 in sixteenths, 16
                ' in thirty-seconds and 32 in sixty-fourths, since 8/16 = 16/32 = 32/64 = 1/2. The
                ' text only states the rule; nothing in this routine converts units.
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
                ' The Zero rule takes the first two rows because each rule has an X row and a Y
                ' row, as the Add Rule item further down describes.
                sBodyText = sBodyText & "<li class=""blue-marker"">The first two rows of the grid will be filled in with the Zero grade.  Use this grade rule to apply to all points that do not change from the base size.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Zeros will be automatically added for the base size as this size also does not grade.  These numbers will appear in dark green.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">If you selected to generate a rule table, the appropriate grade rules will be created and appear in the grid.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">All grade rule descriptions and rules can be edited as desired.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To add a new rule, press Add Rule.  The rule number is automatically assigned for an X value and a Y value.  Enter a description for the grade rule in the Description column in the X row.  For example, Center Front at Neck.  </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter the X  and Y values.</li>" & vbNewLine
                ' For example, a point that does not move for some size still gets a 0 in that
                ' size's cell. The base size column is filled with zeros automatically, as the
                ' item above states.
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

            ' Attach Grade Rules writes an intro paragraph, a NOTE paragraph, the step list and
            ' two images. The setup screen GRD10 is placed inline, and the attach screen GRD11 is
            ' placed by the shared call.
            Case "Attach Grade Rules"
                sBodyText = sBodyText & "<div>The Cameo grading process provides for placement of grade rules from a table onto any number of patterns.  Grade rule numbers are attached to each construction point on the pattern thus indicating which rule in the table applies to which point.   </div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                ' The NOTE is a div placed before the list opens, so it reads as a prerequisite
                ' rather than as one of the steps.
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

            ' This topic has one list and one image. GRD12 is assigned after the list and is
            ' placed only by the shared call after End Select.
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

            ' Two wordings reach this text. The image path is set first, as in the other method
            ' topics, and only the shared call places it.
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

            ' The text covers grading single objects with the Point Grade method. GRD18, the
            ' screen, is placed inline, and GRD19 is placed by the shared call.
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
                ' Per this note, a line needs two points graded, an arc three, and text, symbols
                ' and point objects one each. The Grade button item above depends on all of those
                ' points having been placed.
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span> If the object is a line, two points must be graded.  If the object is an arc, three points will be graded.  For text, symbols, and point objects, one point will be graded.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                sImageName = sImagePath & "GRDHelp\GRD18.png"
                sCaption = "Point Grade Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD19.png"
                sCaption = "Point Grade"

            ' Find Tool and Rotate Tool below each have one image, assigned after their list and
            ' placed only by the shared call after End Select.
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

            ' This topic writes two paragraphs and then a list. Its single image, GRD21, is
            ' assigned after the list and placed by the shared call.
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

            ' This is the topic with the most images, five in all. Four are placed inside the
            ' case, and the nests folder image comes last.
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
                ' The nests folder path is written here and again in the Saved Graded Nests text.
                ' Both are literals, so a change to the folder name has to be made in both places.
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

            ' This topic has one paragraph and no list. Its only image is the one Grade Patterns
            ' also ends with, placed by the shared call.
            Case "Saved Graded Nests"
                ' The GRD and DXF extensions are stated only in the text; no code in this routine
                ' checks them or uses them.
                sBodyText = sBodyText & "<div>Graded nests are saved in the Cameo Styles\Patterns\Nests folder with the GRD file extension or with the DXF file extension if you exported to a DXF file.</div>" & vbNewLine
                ' Shares the image and caption used at the end of Grade Patterns.
                sImageName = sImagePath & "GRDHelp\GRDSave1.png"
                sCaption = "Graded Nests Folder"

            ' Three wordings reach this text, more than any other case. It writes one paragraph,
            ' one list and one image, GRD22, which is placed only by the shared call.
            Case "Pattern Labels", "Graded Pattern Labels", "Pattern Labels - Grading"
                ' The limit of 10 custom lines is stated only in this text; no code in this
                ' routine checks it.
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

            ' Select Case compares whole strings, so "RePrint Graded Patterns" does not reach this
            ' case even though it ends with the same words. Two images follow the list: the setup
            ' screen inline, and the print screen last.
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

            ' This topic writes three paragraphs, with a dark-red NOTE among them, then the step
            ' list, then the two reprint images. The first image is placed inline and the second
            ' by the shared call.
            Case "RePrint Graded Patterns"
                sBodyText = sBodyText & "<div>Graded patterns can be reprinted from the Grading Print screen.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>The Cameo Print screen automatically saves the layout of your patterns as seen on the Print screen each time you close the Print screen.  Reprint Patterns allows you to recall a style that has been previously printed and reprint it.  You can choose to print one or all patterns. </div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE: </strong></span> If settings for the printer you originally selected have changed since saving the selected print layout OR you have a different printer, the printer layout CANNOT reopen exactly the same as it was saved.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To reprint graded patterns, choose Print Patterns from the Grading Home screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the <strong>RePrint</strong> button on the toolbar.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the patterns to reprint.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Print button on the Reprint screen toolbar to open the patterns onto the Cameo Print screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Delete button on the Reprint screen toolbar to delete client patterns from the Reprint list.  <strong>This command CANNOT be undone.</strong></li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Done button to return to the Grading Home screen.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

                ' The blank line above only separates the image code from the text. Both images
                ' are assigned after the list, so they still follow it.
                sImageName = sImagePath & "GRDHelp\GRDReprint1.png"
                sCaption = "Reprint on Edit/Print Graded Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRDReprint2.png"
                sCaption = "Reprint Graded Nests"

            ' Two wordings reach this text. Its opening sentence is the same literal as the
            ' opening of Print Graded Patterns; from there the steps differ.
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
                ' GRD17, the setup screen, is placed inline. GRD17a, the edit screen, is left for
                ' the shared call after End Select.
                sImageName = sImagePath & "GRDHelp\GRD17.png"
                sCaption = "Edit Graded Patterns Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "GRDHelp\GRD17a.png"
                sCaption = "Edit Graded Patterns"

            ' One list is followed by two images: the file menu from MTFHelp is placed inline, and
            ' the viewer screen comes last. The final caption repeats the topic string.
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
                ' The prompt uses txt-lg with no colour class, unlike the dark-blue heading above
                ' it. It is followed by two spacer divs before the welcome image.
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

#End Region

End Module
