''' <summary>
''' Builds the HTML help text for the Line for Line topics. Each call appends one topic to the
''' caller's string and passes its pictures to PlaceHelpImageBelow. sCaption is module-level, so
''' calls running at the same time on different threads would overwrite each other's caption between
''' a branch and the shared tail.
''' </summary>
Module modPDSHelp

    ''' <summary>
    ''' Inside GetPDSHelpItem, the ByRef parameter of the same name hides this field. Every append
    ''' in that method goes to the caller's variable, not to this field.
    ''' </summary>
    Private sBodyText As String = ""
    ''' <summary>
    ''' This is built once, when the module is first initialised, from the value gsSystemPath has at
    ''' that moment. A later change to gsSystemPath does not reach it. The Reference Card branch
    ''' reads gsSystemPath at call time, so the two paths can point at different folders. The
    ''' trailing backslash lets each branch append names such as "PDSHelp\x.png" with no leading
    ''' separator.
    ''' </summary>
    Private sImagePath As String = gsSystemPath & "\Help\Images\"
    ''' <summary>
    ''' Carries the caption of a branch's final picture to the shared tail. An empty value means
    ''' "caption it with the topic label".
    ''' </summary>
    Private sCaption As String = ""

    ''' <summary>
    ''' Appends one help topic to sBodyText and never clears it. Calling this once per chosen topic
    ''' builds a page with the topics in call order. sHelpItem selects the branch and is also
    ''' printed as the heading. Any label that no Case matches gets the welcome picture and a prompt
    ''' to pick a topic. PlaceHelpImageBelow is not passed sBodyText, so the pictures do not go into
    ''' this string.
    ''' </summary>
    Friend Sub GetPDSHelpItem(ByVal sHelpItem As String, ByRef sBodyText As String)

        ' Starts empty so that topics which set no picture (Reset Object Defaults, Reset Toolbars,
        ' Reference Card) place nothing at the tail.
        Dim sImage As String = ""
        ' sCaption survives between calls, so it must be cleared here. Case Else sets a picture
        ' but no caption. Without this reset, that picture would carry the caption of whatever
        ' topic was shown before it.
        sCaption = ""

        ' The heading block is written for every label, including unknown ones and Reference Card.
        ' A Reference Card request therefore still adds a heading to the page even though its
        ' content opens in a separate viewer.
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        ' The doubled quote marks are the Visual Basic escape for a single quote character, so
        ' this emits class="txt-lg txt-dkblue". sHelpItem is inserted into the markup exactly as
        ' passed.
        sBodyText &= "<div><span class=""txt-lg txt-dkblue""><strong>" & sHelpItem & "</strong></span></div>" & vbCrLf
        ' An empty div has no height. The non-breaking space gives these spacer divs one blank
        ' line.
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf

        ' Each branch appends its text and leaves its final picture in sImage and sCaption for the
        ' tail to place. Any earlier pictures are placed inside the branch, so they come before
        ' the final one. A branch must not place its own final picture, or it would appear twice.
        ' Where a Case lists two labels, they are aliases for the same page. The heading, and any
        ' caption built from sHelpItem, shows whichever alias was passed.
        Select Case sHelpItem

            ' Two pictures: the home screen is placed here, and the Line for Line screen is left
            ' for the tail to place second.
            Case "Line for Line"
                ' Every text append in this method has the same shape: one block element followed
                ' by vbCrLf. The CRLF only splits the generated markup into readable source lines.
                ' A browser treats it as whitespace, so the visible layout comes entirely from the
                ' div, ul and ol elements.
                sBodyText &= "<div>The Cameo Line for Line module provides all of the tools you need to create and edit well-formed patterns.</div>" & vbCrLf
                ' Paragraph gaps in this module come from spacer divs placed between text divs,
                ' not from margins set in the markup. Removing one of these spacer lines closes
                ' the gap between the two paragraphs around it on the rendered page.
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' Notes use a dark red "NOTE:" label inside a span. These class names only take
                ' effect if the page's stylesheet defines them.
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Cameo Help screen in the Line for Line module for detailed instructions.</div>" & vbCrLf
                ' Every picture path is sImagePath followed by a folder-relative file name. With
                ' gsSystemPath equal to "D:\App" when the module was initialised, this line yields
                ' "D:\App\Help\Images\PDSHelp\CameoHome.png". The method does not check that the
                ' file exists; what happens with a missing file is decided inside
                ' PlaceHelpImageBelow.
                sImage = sImagePath & "PDSHelp\CameoHome.png"
                sCaption = "Line for Line on the Cameo Home Screen"
                ' sImage was just built from sImagePath and a non-empty file name, so it cannot be
                ' empty when tested here. The picture is therefore placed every time this topic is
                ' shown. The same reasoning holds for each guarded call in the branches further
                ' down.
                If sImage <> "" Then
                    ' The call receives the caption assigned on the line above. It runs before
                    ' sImage and sCaption are reassigned, which is why the home-screen picture
                    ' comes before the picture the tail places for this topic.
                    PlaceHelpImageBelow(sImage, sCaption)
                End If
                ' Reusing sImage and sCaption for the last picture is how it reaches the tail. If
                ' these two assignments were removed, sImage and sCaption would still hold the
                ' home-screen values after the call above, and the tail would place that same
                ' picture a second time with the same caption.
                sImage = sImagePath & "PDSHelp\PDSPatterns.png"
                ' The caption is fixed text and does not follow sHelpItem, so the tail's
                ' empty-caption fallback is never used for this topic, whatever label spelling the
                ' caller uses.
                sCaption = "Line for Line Screen"

            ' There is one picture, and it is captioned with the book title rather than the label.
            Case "Digital Flat Pattern"

                ' The branch writes four paragraphs, separated by spacers, and places no picture
                ' itself. Its only picture reaches the page through the tail, after the note
                ' paragraph at the end.
                sBodyText &= "<div>If you are new to computerized pattern making, check out our textbook on Digital Flat Pattern at the link below.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' The curly apostrophe and the long dash in this literal are stored as characters,
                ' not as HTML entities. They appear correctly only if whatever writes or displays
                ' the finished page keeps the text in an encoding that can represent them.
                sBodyText &= "<div><strong>Digital Flat Pattern: The Apparel Designer’s Handbook</strong> provides clear, step-by-step instructions for creating patterns for a wide range of styles—including patterns for bodices, dresses, jackets, skirts, pants, sleeves, collars, and pockets. This book is appropriate for new students as well as design professionals who need to develop or enhance computerized flat pattern skills. </div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' The reference to another tab is plain text inside the note. No link or anchor is
                ' generated, so nothing in this method depends on that tab or article existing.
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the article - <strong>Digital Flat Pattern</strong> on the Articles tab.</div>" & vbCrLf
                ' This picture sits directly in the PDSHelp folder, not in PDSHelp\Tools where the
                ' tool topics further down keep theirs. Moving it into Tools would require
                ' changing this string.
                sImage = sImagePath & "PDSHelp\DFP.png"
                ' This fixed text happens to match the Case label. Because it is assigned
                ' explicitly rather than left empty, the caption stays the same even if the Case
                ' label is renamed.
                sCaption = "Digital Flat Pattern"


            ' Both aliases produce identical output, including the caption, because the caption
            ' here is fixed text.
            Case "Pattern Classes", "Classes"

                ' The branch has a single sentence of text and no step list. The picture that the
                ' tail places follows directly after the spacer on the next line.
                sBodyText &= "<div>You can find several classes on pattern making using the Line for Line module on the Help Screen Pattern Classes tab.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' Like the first two topics, this picture is stored directly under PDSHelp rather
                ' than in the Tools subfolder.
                sImage = sImagePath & "PDSHelp\CameoHelpClasses.png"
                sCaption = "Pattern Making Classes"

            ' For either alias, only the three pictures assigned after the step list are placed:
            ' the file menu, then graded patterns, then client patterns.
            Case "Pattern Viewer (PV)", "Pattern Viewer"

                sImage = sImagePath & "PDSHelp\Tools\patternviewer.png"
                sCaption = sHelpItem
                ' The text is appended after sImage and sCaption are first assigned. The order has
                ' no effect on the output, because neither variable is read until the first
                ' PlaceHelpImageBelow call after the list, and by then both have been reassigned.
                sBodyText &= "<div>The Pattern Viewer provides a means for opening pattern files associated with style sheets.  From Pattern Viewer, you can open client files created in Made to Fit and graded nests created in Grading.</div>" & vbCrLf
                ' Unordered lists take their markers from the list-body and colour-marker classes.
                ' Numbered steps elsewhere use a plain ol, where the order matters to the reader.
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                ' Nine items follow, each with the blue-marker class. Although they read as
                ' ordered steps, they sit in a ul, so the browser shows markers instead of
                ' numbers. Moving an item therefore needs no renumbering anywhere in the text.
                sBodyText &= "<li class=""blue-marker"">Launch Line for Line from the Cameo Home screen Pattern Manager.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose New Design on the Line for Line Home screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose Pattern Viewer from the File menu.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The Pattern Viewer screen will appear.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select the views to display and the pattern type.  </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">A list of available style sheets will appear.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select the desired style from the list box.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The patterns will appear in the preview window.</li>" & vbCrLf
                ' This is the last item of the list. The closing ul on the next line must come
                ' after it, or the note that follows would render as part of the list.
                sBodyText &= "<li class=""blue-marker"">Press Open to open the pattern file in the Line for Line drawing screen.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                sBodyText &= "<span class=""txt-dkred""><strong>NOTE:  </strong></span>  Pattern files that are opened through Pattern Viewer will be renamed.  You cannot make changes to a pattern file that has been associated with a pattern sheet.</div>" & vbCrLf
                ' Placed first. The graded picture follows, and the client picture is left for the
                ' tail.
                sImage = sImagePath & "PDSHelp\PatternViewer.png"
                ' The caption is fixed and does not depend on sHelpItem. Both aliases therefore
                ' show the same three captions under the three pictures.
                sCaption = "Line for Line File Menu"
                ' The guard sees a non-empty path, as in the first topic, so the file-menu picture
                ' is always placed here, first of the three.
                If sImage <> "" Then
                    PlaceHelpImageBelow(sImage, sCaption)
                End If
                ' These assignments come only after the call above has used the previous values,
                ' so the file-menu picture is not lost when sImage is overwritten.
                sImage = sImagePath & "PDSHelp\PatternViewerGRD.png"
                sCaption = "Graded Patterns in Pattern Viewer"
                If sImage <> "" Then
                    ' This is the second placement, so the graded-pattern picture lands between
                    ' the file-menu picture and the client picture that the tail places.
                    PlaceHelpImageBelow(sImage, sCaption)
                End If
                ' This value is still in sImage when the Case ends, so the tail places it as the
                ' third and last picture of the topic.
                sImage = sImagePath & "PDSHelp\PatternViewerMTF.png"
                sCaption = "Client Patterns in Pattern Viewer"


            ' There is one picture, captioned with the article name instead of the label.
            Case "Tracing Digital Patterns"
                ' The branch writes two paragraphs and a note and places nothing itself. The tail
                ' adds its only picture after the note.
                sBodyText &= "<div>Digitizing or tracing patterns in Cameo Line for Line is a fairly simple process that can produce extremely accurate patterns. You will need a digital camera or smart phone with a camera to photograph your paper patterns.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div></div>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>Review the article Tracing Digital Patterns on the Articles tab.</div>" & vbCrLf

                ' This picture is also stored directly under PDSHelp rather than Tools. The
                ' caption on the next line is fixed and differs from the label.
                sImage = sImagePath & "PDSHelp\TracingPatterns.png"
                sCaption = "Tracing Patterns Article"

            ' From here on, most tool topics set a single picture captioned with the label itself.
            ' For example, this one is captioned "Align (AL)".
            Case "Align (AL)"

                ' The picture is chosen before any text is written. Because the tail does the
                ' placing, the picture still appears after the steps on the page, no matter where
                ' in the branch sImage is assigned.
                sImage = sImagePath & "PDSHelp\Tools\align1.png"
                ' The caption is the label itself, so heading and caption are always the same
                ' string for this topic. Renaming the Case label changes both of them together.
                sCaption = sHelpItem
                ' The one-sentence description sits in its own div, ahead of the numbered list.
                sBodyText &= "<div>Align (AL) rotates a piece to meet another piece.  It can be used to create collars and facings and to check the shape of curves and other pattern parts that must match.</div>" & vbCrLf
                ' The numbered list renders the steps in source order. Moving an li changes the
                ' step numbers the user sees.
                sBodyText &= "<ol>" & vbCrLf
                ' The item order in this ol is the order the user follows: two snaps on the
                ' selected objects first, then two on the target objects. The ol numbers them 1 to
                ' 4 automatically.
                sBodyText &= "<li>Select the objects to align and choose Align (AL) from the Measure menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the first point on the selected objects.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the second point on the selected objects.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the first point on the target objects.</li>" & vbCrLf
                ' This is the fourth and last step; the ol closes on the next line.
                sBodyText &= "<li>SNAP to the second point on the target objects.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' Case labels are compared with sHelpItem as whole strings. Under Visual Basic's
            ' default Option Compare Binary the comparison is exact and case-sensitive, so a label
            ' that differs only in letter case or has a trailing space falls through to Case Else.
            ' This topic has one Tools picture with the label caption and three numbered steps.
            Case "Align Horizontal (AH)"

                sImage = sImagePath & "PDSHelp\Tools\alignh.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Align Horizontal (AH) rotates objects to the horizontal axis.  Align Horizontal can be used to true patterns that have not been drafted or digitized on the horizontal axis.  </div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the objects to align and choose Align Horizontal (AH) from the Measure menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to pivot point around which to rotate the objects.</li>" & vbCrLf
                ' This third item is the last one, so the ol numbers the steps 1 to 3. The wording
                ' matches the Align Vertical branch below except for the axis.
                sBodyText &= "<li>SNAP to the other end of the pivot line.  The pivot line will now be exactly horizontal.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' This branch mirrors the horizontal case. It uses alignv.png, captions it with the
            ' label, and writes an intro and three numbered steps.
            Case "Align Vertical (AV)"

                sImage = sImagePath & "PDSHelp\Tools\alignv.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Align Vertical (AV) rotates objects to the vertical axis.  Align Vertical can be used to true patterns that have not been drafted or digitized on the vertical axis.  </div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the objects to align and choose Align Vertical (AV) from the Measure menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to pivot point around which to rotate the objects.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the other end of the pivot line.  The pivot line will now be exactly vertical.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Arc topic has one Tools picture captioned with the label, a one-sentence intro
            ' and four numbered steps.
            Case "Arc (AR)"

                sImage = sImagePath & "PDSHelp\Tools\arcs.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Arc (AR) creates a three point arc when the two end points and a point along the arc are specified.  This object is used to create armscye, neckline, waistline, and other precise curves.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Arc (AR) from the Create menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>CLICK or SNAP to place the start point for the arc.</li>" & vbCrLf
                sBodyText &= "<li>CLICK, SNAP, or ENTER a distance to place the end point of the arc.  A rubberbanding arc will appear to guide you in placing the mid point.</li>" & vbCrLf
                sBodyText &= "<li>CLICK, SNAP, or ENTER a distance for the arc mid point.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Calculator topic has one picture, an intro and nine numbered steps, the list
            ' running from the first item through the ninth without a break.
            Case "Calculator (CA)"

                sImage = sImagePath & "PDSHelp\Tools\calculator.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Calculator provides basic calculator functions for adding, subtracting, multiplying, and dividing as well as calculating the circumference and radius of circles.  The circumference to radius converter can be used to determine the radius necessary to create circles for sleeves, skirts, and flounces with a specific circumference.  </div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>To open the calculator, choose Calculator (CA) from the Utilities menu.</li>" & vbCrLf
                sBodyText &= "<li>For adding, subtracting, multiplying and dividing, use as you would any desktop calculator.</li>" & vbCrLf
                ' Steps 3 to 6 cover conversion from circumference to radius, and steps 7 to 9
                ' cover the reverse. Keeping each group together keeps the step numbers of each
                ' path consecutive.
                sBodyText &= "<li>To calculate the radius of a circle when you know the finished circumference, enter the finished circumference on the Calculator key pad.</li>" & vbCrLf
                sBodyText &= "<li>Choose to display the radius for a full circle, 1/4 circle, 1/2 circle, or 3/4 circle.</li>" & vbCrLf
                ' The arrow in the button name is written literally. A browser shows a bare > in
                ' text content as a character, so it needs no entity; only a < would be taken as
                ' the start of a tag.
                sBodyText &= "<li>Press the Circ -> Rad button.</li>" & vbCrLf
                sBodyText &= "<li>The radius for the circumference will be displayed.</li>" & vbCrLf
                sBodyText &= "<li>To calculate the circumference when you know the radius, enter the radius on the Calculator key pad.</li>" & vbCrLf
                sBodyText &= "<li>Press the Rad -> Circ button.</li>" & vbCrLf
                sBodyText &= "<li>The circumference will be displayed.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Calculate and Scale topic has one picture, an intro and four numbered steps. The
            ' first length entered is the measured one and the second is the true one.
            Case "Calculate and Scale (CT)"

                sImage = sImagePath & "PDSHelp\Tools\calcscale.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Calculate and Scale can be used to scale patterns digitized from photographs to their correct size.  The patterns to scale should contain a calibration square or line of known dimensions prior to taking the digital photograph of the patterns.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the objects to scale and choose the Calculate and Scale command from the Utilities menu.</li>" & vbCrLf
                sBodyText &= "<li>Enter the length to scale from such as the measured length of one side of the calibration square or line after tracing the digital photographs.</li>" & vbCrLf
                sBodyText &= "<li>Enter the length to scale to such as the original length of one side of the calibration square or the line.</li>" & vbCrLf
                sBodyText &= "<li>Press Apply to scale the objects.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf


            ' Aliases. The caption follows whichever label was passed, so the same picture can be
            ' captioned either "Change Object Settings (CH)" or "Change Settings (CH)".
            Case "Change Object Settings (CH)", "Change Settings (CH)"

                ' Both aliases use change.png. The branch writes a three-step list with no intro
                ' div, so the list follows directly after the spacer at the end of the heading
                ' block.
                sImage = sImagePath & "PDSHelp\Tools\change.png"
                sCaption = sHelpItem
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>To change the color, style, or width of existing objects, select the desired objects to change and choose Change Object Properties (CH) from the Objects menu.</li>" & vbCrLf
                sBodyText &= "<li>Check the box next to each property that you wish to change to enable it.</li>" & vbCrLf
                sBodyText &= "<li>Make the desired changes and press Apply.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' Clicking and Snapping use the same two pictures with different first captions. The
            ' final caption is left empty, so the tail captions clicksnap.png with the label
            ' "Clicking".
            Case "Clicking"

                ' The Clicking and Snapping branches open with the same paragraph. A page built by
                ' calling this method for both topics therefore shows that paragraph twice, once
                ' under each heading.
                sBodyText &= "<div>There is one concept essential to the successful use of the Line for Line:  Clicking and Snapping.  Some commands require clicking on an object or anywhere inside the drawing screen and other commands require snapping to an existing point on the screen.  It is critical that these instructions be followed every time.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Clicking is indicated when the program needs input but finding an exact point is not critical.  </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To CLICK, Press down on the LEFT mouse button and then, without dragging the mouse, let up the LEFT mouse button.  </li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

                ' This picture comes from the Learning\PDS folder, not PDSHelp. Renaming or moving
                ' it affects both Clicking and Snapping.
                sImage = sImagePath & "Learning\PDS\clicksnap2.png"
                ' This first caption names the LEFT button. The Snapping branch places the same
                ' file with a caption that names the RIGHT button instead.
                sCaption = "CLICK with LEFT mouse button"
                If sImage <> "" Then
                    ' This picture is placed here, ahead of the shared clicksnap.png picture that
                    ' the tail places below it.
                    PlaceHelpImageBelow(sImage, sCaption)
                End If

                ' clicksnap.png is the picture in the Tools folder, a different file from
                ' clicksnap2.png in the Learning folder used just above.
                sImage = sImagePath & "PDSHelp\Tools\clicksnap.png"
                ' Clearing the caption sends it to the tail's fallback, which then sets sCaption
                ' to "Clicking". Without this line, sCaption would still hold "CLICK with LEFT
                ' mouse button" from the first picture, and the tail would reuse that caption for
                ' the second picture.
                sCaption = ""

            ' The Circle topic has one picture captioned with the label, a one-line intro and four
            ' numbered steps.
            Case "Circle (CI)"

                sImage = sImagePath & "PDSHelp\Tools\circles.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Circle (CI) draws circles based on a center point and radius.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Circle (CI) from the Create menu.</li>" & vbCrLf
                sBodyText &= "<li>CLICK or SNAP to place the center point for the circle. A rubberbanding circle representing the circumference of the circle moves with the cursor. </li>" & vbCrLf
                sBodyText &= "<li>CLICK, SNAP, or ENTER a distance to place the second point as the radius of the circle.</li>" & vbCrLf
                ' Step 4 repeats the ENTER option from step 3 under the name Direct Distance
                ' Entry, but the ol still numbers it as a separate step.
                sBodyText &= "<li>Use Direct Distance Entry by typing the radius on the command line and pressing the Enter key.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Command Line topic has a three-item ul with blue markers and one Tools picture
            ' captioned with the label.
            Case "Command Line"

                sImage = sImagePath & "PDSHelp\Tools\cmdline.png"
                sCaption = sHelpItem
                ' The heading block already ends with a spacer, so this extra spacer puts two
                ' blank lines between the heading and the list for this topic.
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Once a command has been selected, instructions for using the command appear on the Command Line below the top toolbar. </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The Command Line will guide you through using all of the Line for Line commands. </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Watch the Command Line for instructions on when to Click and when to Snap.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

            ' The Command Line Length topic uses the same layout as Command Line: an opening
            ' spacer, a two-item ul and one picture captioned with the label.
            Case "Command Line Length"

                sImage = sImagePath & "PDSHelp\Tools\cmdlinelength.png"
                sCaption = sHelpItem
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">As you select objects, the length of each object (or the total length of all objects selected) is displayed on the Command Line.  To store the displayed length, press the Copy button next to the Length text box on the top menu.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">You can also store lengths calculated in Tape Measure and Measure Distance and the angle calculated in Measure Angle.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

            ' Three pictures. The first two are placed here, and the grouped-objects picture is
            ' placed last by the tail. constructionpoints.png is also used by Point Types.
            Case "Construction Pts (CP)"

                ' The doubled quote marks around x produce a quoted "x" in the rendered text.
                sBodyText &= "<div>Construction points appear as a tiny ""x"" on each object and do not print.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Moving constructions points will change the shape or the location of the object on the screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Construction points cannot be deleted without deleting the object.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">They mark the start point and end point of each line; the start point, mid point, and end point of each arc; the four corners of a rectangle; the mid point of a circle, and one point on the circumference of the circle.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Construction Points can be turned on or off in drawings to aid in locating points for snapping and moving.  This utility is an on / off toggle.  </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">When construction points are on and objects are UNGROUPED, the tiny Xs will define each object (line, arc, etc.) will be visible.  When construction points are off and objects are UNGROUPED, the tiny Xs will not be visible.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">When construction points are on and objects are GROUPED, an asterisk will appear in the center of each grouped object.  When construction points are off and objects are GROUPED the askterisk will not be visible.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

                ' The note sits outside the ul, which closed on the line above, so it renders as a
                ' normal paragraph after the list.
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>Zoom in to view the constuction points to determine if the boundary of a pattern is closed. </div>" & vbCrLf


                ' This call and the one after it are made without the If sImage <> "" test used
                ' elsewhere. Because sImage holds a non-empty path at both calls, the result is
                ' the same as in the guarded form.
                sImage = sImagePath & "PDSHelp\Tools\constructionpoints.png"
                ' The caption is the label, so this picture is captioned "Construction Pts (CP)".
                ' The Point Types topic captions the same file "Construction Points".
                sCaption = sHelpItem
                PlaceHelpImageBelow(sImage, sCaption)

                sImage = sImagePath & "PDSHelp\Tools\cponoff.png"
                ' The caption is fixed for the second picture, and the call on the next line uses
                ' it before it is overwritten.
                sCaption = "Construction Points On / Objects Ungrouped"
                PlaceHelpImageBelow(sImage, sCaption)

                ' This picture is left for the tail, which places it third and last, after the two
                ' placed above.
                sImage = sImagePath & "PDSHelp\Tools\cpgroupedonoff.png"
                sCaption = "Constructions Points On / Objects Grouped"

            ' Uses curves.png. The separate Curve (CV) topic uses parabola.png.
            Case "Continuous Curve (CC)"

                ' The topic has curves.png with the label caption, three numbered steps and then
                ' two notes.
                sImage = sImagePath & "PDSHelp\Tools\curves.png"
                sCaption = sHelpItem
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Curve (CV) from the Create menu.</li>" & vbCrLf
                sBodyText &= "<li>CLICK to place the desired points of the curve.</li>" & vbCrLf
                sBodyText &= "<li>Press ESC to end the Curve tool.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                ' This note's span has two classes, txt-med and txt-dkred, so it gets a size
                ' setting as well as the colour, unlike the notes that use txt-dkred alone. The
                ' space inside the strong tag before NOTE is kept in the output.
                sBodyText &= "<div><span class=""txt-med txt-dkred""><strong> NOTE: </strong></span> The Continuous Curve (CC) tool SHOULD NOT be used to draw curves for patterns.  Use the Arc (AR) tool for patterns.  Continuous Curves (CV) CANNOT be graded or altered in Made to Fit. Continuous Curves (CV) should only be used in creating technical drawings and illustrations.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' The second note uses the same two span classes, and one spacer div separates the
                ' two notes.
                sBodyText &= "<div><span class=""txt-med txt-dkred""><strong> NOTE: </strong></span> Intersect (IN), Offset (OF) and other tools WILL NOT work with Continuous Curves (CV).</div>" & vbCrLf

            ' The Continuous Line topic has one picture captioned with the label, an intro and
            ' five numbered steps ending with the Escape key.
            Case "Continuous Line (CL)"

                sImage = sImagePath & "PDSHelp\Tools\continuousline.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Continuous Line (CL) draws multiple line segments which each click or snap of the mouse button.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Continuous Line (CL) from the Create menu.</li>" & vbCrLf
                sBodyText &= "<li>CLICK or SNAP to place the first point.</li>" & vbCrLf
                sBodyText &= "<li>CLICK, SNAP or ENTER a direct distance to place the second point.</li>" & vbCrLf
                sBodyText &= "<li>Continue placing points to create multiple line segments.</li>" & vbCrLf
                sBodyText &= "<li>Press the Escape key when finished.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Copy Objects topic has copy.png, a one-line intro and four numbered steps.
            Case "Copy Objects (CO)"

                sImage = sImagePath & "PDSHelp\Tools\copy.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Copy Objects (CO) makes an exact duplicate of the selected objects.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select one or more objects to copy and choose the Copy Objects (CO) command from the Tools menu or top toolbar.  The Copy Objects box will appear.</li>" & vbCrLf
                sBodyText &= "<li>Enter the number of copies and press Apply.</li>" & vbCrLf
                ' This is the longest step in the list. It explains the offset as the distance and
                ' angle between two picked points, applied again for each further copy.
                sBodyText &= "<li>CLICK or SNAP to place the starting point for the offset of each copy.  The distance and angle from this point to the next point will be used as the offset distance and direction for each new copy relative to the previous.  Neither point has to actually be on or even near the objects being copied.  </li>" & vbCrLf
                sBodyText &= "<li>CLICK or SNAP to place the ending point for the offset of the copies.  Hold the Control key down to place them exactly horizontal or exactly vertical.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Copy Radial topic has radialcopy.png, an intro and five numbered steps.
            Case "Copy Radial (RC)"

                sImage = sImagePath & "PDSHelp\Tools\radialcopy.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Copy Radial (RC) creates one or more copies of selected objects radiating around a center point.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select one or more objects to copy.</li>" & vbCrLf
                sBodyText &= "<li>Choose Copy Radial (RC) from the Tools menu.</li>" & vbCrLf
                sBodyText &= "<li>Enter the Span Angle for the copies in degrees.</li>" & vbCrLf
                ' The help text asks for a total that includes the original, so the number the
                ' user enters is one more than the number of new copies.
                sBodyText &= "<li>Enter the total number of copies desired including the original.</li>" & vbCrLf
                sBodyText &= "<li>CLICK or SNAP to place the copies.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Curve topic has parabola.png, four numbered steps and then two notes that use
            ' the plain txt-dkred span.
            Case "Curve (CV)"

                sImage = sImagePath & "PDSHelp\Tools\parabola.png"
                sCaption = sHelpItem
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Curve from the Create menu.</li>" & vbCrLf
                sBodyText &= "<li>CLICK or SNAP to place the first point of the Curve.</li>" & vbCrLf
                sBodyText &= "<li>Drag the mouse and CLICK to place the second point of the Curve.</li>" & vbCrLf
                sBodyText &= "<li>Drag the mouse to shape the Curve as desired and CLICK to complete the Curve.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>Curves SHOULD NOT be used to draw curves for patterns.  Use the Arc (AR) tool for patterns.  Curves CANNOT be graded or altered in Made to Fit.  The Curve should only be used in creating technical drawings and illustrations.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>Intersect (IN), Offset (OF) and other tools WILL NOT work with Curves.</div>" & vbCrLf

            ' Two pictures: the File menu entry first, then the object selection dialog from the
            ' tail.
            Case "Cut File (FT)"

                ' Two pictures follow the step list: the menu picture, placed inside the branch,
                ' and the dialog picture, placed by the tail.
                sBodyText &= "<div>Cameo can save patterns to an AutoCAD formatted DXF file that can be read by many automatic cutters.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Open the pattern file to cut.</li>" & vbCrLf
                sBodyText &= "<li>Choose Save to Cut File (FT) from the Line for Line File menu.</li>" & vbCrLf
                sBodyText &= "<li>Select the object types to cut and plot.</li>" & vbCrLf
                sBodyText &= "<li>Press Apply.</li>" & vbCrLf
                ' The folder named in this step is text only; this method neither builds nor
                ' checks that path.
                sBodyText &= "<li>The cut file will be savd to \Patterns\CutFiles\ folder.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

                ' Both pictures in this branch use fixed captions rather than the label.
                sImage = sImagePath & "PDSHelp\Tools\cutfilemenu.png"
                sCaption = "Save to Cut File"
                ' This call is unguarded, which is equivalent to the guarded calls because sImage
                ' was just set to a non-empty path.
                PlaceHelpImageBelow(sImage, sCaption)

                ' The menu picture is overwritten only after it has been placed, and this dialog
                ' picture is left for the tail.
                sImage = sImagePath & "PDSHelp\Tools\cutfile.png"
                sCaption = "Select Cut File Objects"


            ' The Dart Transfer topic has one picture, an intro and eleven numbered steps. The
            ' intro refers to Locate Points, which has its own branch.
            Case "Dart Transfer (DT)"

                sImage = sImagePath & "PDSHelp\Tools\DartTransfer.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Dart Transfer (DT) is used to rotate darts to create new styles.  A point for transferring the dart may be placed on the line or arc with Locate Points (LP) prior to beginning the Dart Transfer process.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Determine the point on the line or arc for the new dart opening.  Use Locate Point, if necessary.</li>" & vbCrLf
                sBodyText &= "<li>Choose Dart Transfer (DT) from the Design menu or side toolbar.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the point for the new dart opening.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the dart point with the right mouse button.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the end of one dart leg.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the end of the other dart leg.</li>" & vbCrLf
                sBodyText &= "<li>Select the objects to be rotated to form the new dart and press Ok.</li>" & vbCrLf
                ' The 1 to 100% range exists only in the help text. This method neither checks nor
                ' uses any percentage.
                sBodyText &= "<li>Enter the percentage of the dart angle to rotate from 1 to 100%.</li>" & vbCrLf
                sBodyText &= "<li>Specify whether selected objects should be rotated clockwise or counterclockwise to close the dart.</li>" & vbCrLf
                sBodyText &= "<li>Press Apply.  The new dart will be automatically created.</li>" & vbCrLf
                ' This is the eleventh and final step; the ol closes on the next line.
                sBodyText &= "<li>To complete the new dart, choose Line (LI), snap to the dart point, and then snap to the new dart end.  Select and delete the original dart legs if no longer needed.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf


            ' Both pictures get the same caption text, which is shorter than the label because it
            ' drops "(DI)".
            Case "Delete Invalid Objects (DI)"

                ' The 0.15 inch threshold appears only in the help text. This method does not
                ' measure or compare any drawing objects.
                sBodyText &= "<div>Sometimes in the course of editing patterns, an invalid object (one that is smaller than 0.15 inches) is created.  If you start a line or an arc and SNAP to the same first and second point, a zero-length object can be placed.  Invalid objects can cause your files to zoom incorrectly and will cause errors in the Made to Fit and Grading processes.  </div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>If your patterns zoom to a tiny magnification in the lower left corner of the Line for Line screen, you likely have one or more invalid objects.  These objects may appear as stray constructions points somewhere on your screen.  Invalid objects can also be found in the patterns.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>To remove these objects, choose Delete Invalid Objects on the Edit menu.  It is also a good practice to Delete Invalid Objects prior to grouping patterns and saving your files.  </div>" & vbCrLf

                ' The first picture, deleteinvalid.png, is placed here. Its numbered companion,
                ' deleteinvalid1.png, goes to the tail.
                sImage = sImagePath & "PDSHelp\Tools\deleteinvalid.png"
                sCaption = "Delete Invalid Objects"
                If sImage <> "" Then
                    PlaceHelpImageBelow(sImage, sCaption)
                End If

                sImage = sImagePath & "PDSHelp\Tools\deleteinvalid1.png"
                sCaption = "Delete Invalid Objects"

            ' Two pictures in order: the command line view, then the keyboard entry view.
            Case "Direct Distance Entry"

                ' The intro ends with a colon and leads straight into the numbered list on the
                ' next line.
                sBodyText &= "<div>Direct distance entry allows you to draw, edit, and move objects to exact dimensions or locations.  To draw a line of a specific length using direct distance entry:</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Line (LI) from the Create menu and CLICK or SNAP to place the first point.</li>" & vbCrLf
                sBodyText &= "<li>Drag the mouse in the direction to draw the line.</li>" & vbCrLf
                ' Steps 3 to 5 explain typed lengths. The note after the list extends the same
                ' idea to tools that show no prompt.
                sBodyText &= "<li>On the keyboard, type the desired length of the line and press the ENTER key.  The length entered will appear on the command line and the line will be drawn the specified length.</li>" & vbCrLf
                sBodyText &= "<li>Direct distance entry will work the same way for moving objects specific distances.</li>" & vbCrLf
                sBodyText &= "<li>Watch the Command Line for direct distance entry prompts in other tools.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>Direct Distance Entry can be used with tools that do not display prompts on the Command Line such as Move Objects.</div>" & vbCrLf

                ' This picture is placed first and captioned for the command-line view.
                sImage = sImagePath & "PDSHelp\Tools\directdistance1.png"
                sCaption = "Direct Distance on the Command Line"
                If sImage <> "" Then
                    PlaceHelpImageBelow(sImage, sCaption)
                End If

                ' The keyboard view is left for the tail, so it comes after the command-line
                ' picture.
                sImage = sImagePath & "PDSHelp\Tools\directdistance2.png"
                sCaption = "Type distance on the keyboard"

            ' The Flip Horizontal topic has fliph.png, a one-line intro and two numbered steps.
            ' Flip Vertical below uses the same layout.
            Case "Flip Horizontal (FH)"

                sImage = sImagePath & "PDSHelp\Tools\fliph.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Flip Horizontal (FH) changes the orientation of objects right side up or upside down around a horizontal axis.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the objects to be flipped.</li>" & vbCrLf
                sBodyText &= "<li>Choose Flip Horizontal (FH) from the Tools menu or the top toolbar.  The objects will be flipped up side down or right side up around horizontal axis.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Flip Vertical topic has flipv.png, a one-line intro and two numbered steps.
            Case "Flip Vertical (FV)"
                sImage = sImagePath & "PDSHelp\Tools\flipv.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Flip Vertical (FV) changes the orientation of objects from left to right or right to left around a vertical axis.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the objects to be flipped.  </li>" & vbCrLf
                sBodyText &= "<li>Choose Flip Vertical (FV) from the Tools menu or the top toolbar.  The objects will be flipped left to right or right to left around a vertical axis.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Fold Out topic has foldout.png, an intro, a spacer, a note and then seven
            ' numbered steps.
            Case "Fold Out (FO)"

                sImage = sImagePath & "PDSHelp\Tools\foldout.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Fold Out (FD) provides a tool for creating hem allowances when the seams taper to the hemline.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' Unlike most topics, this note comes before the steps, so it reads as a
                ' precondition for using the tool rather than as a remark after it.
                sBodyText &= "<span class=""txt-dkred""><strong>NOTE:  </strong></span>  The Fold Out tool should be used prior to adding seam allowances.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose the Fold Out (FD) tool from the Design menu.</li>" & vbCrLf
                sBodyText &= "<li>CLICK to select the hemline.</li>" & vbCrLf
                sBodyText &= "<li>CLICK to select the first adjoining leg.</li>" & vbCrLf
                sBodyText &= "<li>CLICK to select the second adjoining leg.</li>" & vbCrLf
                sBodyText &= "<li>Enter the distance for the hem allowance offset.</li>" & vbCrLf
                sBodyText &= "<li>Select to fold up, down, right, or left.</li>" & vbCrLf
                sBodyText &= "<li>Press the Apply button.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf


            ' The Grid topic has grid.png, an intro and seven numbered steps that cover creating,
            ' toggling and deleting the grid.
            Case "Grid"

                sImage = sImagePath & "PDSHelp\Tools\grid.png"
                sCaption = sHelpItem
                sBodyText &= "<div>To display or change the size of the grid, choose Grid Settings (GS) from the Utilities menu.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Enter the desired number of rows and columns for the grid.</li>" & vbCrLf
                sBodyText &= "<li>Enter the desired height and width of each grid cell.</li>" & vbCrLf
                sBodyText &= "<li>Select the desired grid color.  </li>" & vbCrLf
                sBodyText &= "<li>Press Apply to create the new grid.</li>" & vbCrLf
                sBodyText &= "<li>Use Grid Settings to add and delete rows and columns from the grid or to change color.</li>" & vbCrLf
                sBodyText &= "<li>To toggle the display of the grid, choose View Grid (GV) from the Utilities menu.</li>" & vbCrLf
                sBodyText &= "<li>To delete the grid, choose Delete Grid (GD) from the Utilities menu.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' groupobjects.png is shared with Ungroup (Ctrl U). Replacing the file changes both
            ' topics.
            Case "Group (Ctrl G)"

                sImage = sImagePath & "PDSHelp\Tools\groupobjects.png"
                sCaption = sHelpItem
                ' The doubled quote marks put literal quotation marks around blocks in the
                ' rendered text.
                sBodyText &= "<div>Group Objects (CTRL G) ""blocks"" groups of objects so they act as one object. Group Objects also prepares patterns so they can be moved around on the Print screen as a single unit to increase printing efficiency.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the objects to be grouped.</li>" & vbCrLf
                sBodyText &= "<li>Choose Group Objects (CTRL G) from the Objects menu or top toolbar. </li>" & vbCrLf
                sBodyText &= "<li>The selected objects will be grouped and can be moved around on the screen as one unit.</li>" & vbCrLf
                sBodyText &= "<li>The construction points will disappear when the pattern has been grouped successfully.</li>" & vbCrLf
                sBodyText &= "<li>Grouped objects cannot be edited into other shapes. Objects must be ungrouped before they can be edited.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Intersect topic has intersect.png, an intro, four numbered steps and a note
            ' after the list.
            Case "Intersect (IN)"

                sImage = sImagePath & "PDSHelp\Tools\intersect.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Intersect (IN) lengthens or shortens objects to meet other objects.  The Intersect (IN) command only functions on lines and arcs.  Intersect is useful for cleaning up areas of the pattern where lines cross but are supposed to end in a point or a T-shaped intersection.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose the Intersect (IN) command from the Tools menu or the top toolbar. </li>" & vbCrLf
                ' This step holds the rule that the side of the object clicked is the side kept.
                ' It is the only place in the topic where that rule is stated.
                sBodyText &= "<li>CLICK on the object to be trimmed or extended.   CLICK directly on the object and not on a construction point.  The side of the object clicked will be the side of the object retained after Intersect.  </li>" & vbCrLf
                sBodyText &= "<li>CLICK on the object to trim or extend to. </li>" & vbCrLf
                sBodyText &= "<li>The first object will be trimmed or extended to the second object.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sBodyText &= "<span class=""txt-dkred""><strong>NOTE:  </strong></span>  Intersect DOES NOT function with the Continuous Curve or Curve objects.</div>" & vbCrLf

            ' Two pictures: Control key first, Shift key from the tail. controlkey.png is also
            ' used by Ortho Mode and Trap Angle, and shiftkey.png by Select - Shift Key.
            Case "Keys"

                ' The Keys text starts with a plain div title. It sits below the heading already
                ' written from sHelpItem, so the page shows two titles.
                sBodyText &= "<div>Special Keys</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                ' Each outer item starts with a bold key name. There are six outer items: SPACE
                ' BAR, ESCAPE, DELETE, ALT, CONTROL and SHIFT.
                sBodyText &= "<li class=""blue-marker""><strong>SPACE BAR:</strong>  To speed the editing process, press the SPACE BAR to repeat the last command.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker""><strong>ESCAPE:</strong>  Press the ESCAPE key to indicate completion of a task or to abort a command.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker""><strong>DELETE:</strong>  Select objects to be erased and press the DELETE key OR choose Delete from the Edit menu or Touch Mode toolbar to remove selected objects from the drawing.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker""><strong>ALT:</strong>  Hold the ALT key down and click and drag with the left mouse button to PAN the screen.  Press Escape to end Pan.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker""><strong>CONTROL:</strong>  Hold the Control key down to draw a perfectly straight line.</li>" & vbCrLf
                ' The inner ul opens right after the CONTROL item. Its green markers set it apart
                ' from the blue markers of the outer items.
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""green-marker"">The Control key constrains the cursor to move orthogonally (Ortho Mode) - exactly horizontal or exactly vertical. </li>" & vbCrLf
                sBodyText &= "<li class=""green-marker"">In addition, you can use the built in ""trap angle"" to draw orthogonal lines.</li>" & vbCrLf
                ' The same three green-marker lines appear word for word in the Ortho Mode branch.
                ' Changing them here leaves that branch unchanged.
                sBodyText &= "<li class=""green-marker"">As the cursor gets close to 0, 90,180, or 270 degrees, it will ""snap"" exactly horizontal or vertical.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                sBodyText &= "<li class=""blue-marker""><strong>SHIFT:</strong>  The SHIFT key is used to build selection sets. </li>" & vbCrLf
                ' This second inner list, for SHIFT, uses gold markers. Its three lines are
                ' repeated in the Select - Shift Key branch.
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""gold-marker"">Hold the SHift key down and CLICK on an object one at a time to SELECT or DESELECT it. </li>" & vbCrLf
                ' The inline span makes RED larger and dark red within the item text.
                sBodyText &= "<li class=""gold-marker"">Objects will turn <span class=""txt-dkred txt-lg""><strong>RED </strong></span>as they become selected.</li>" & vbCrLf
                sBodyText &= "<li class=""gold-marker"">Objects MUST BE SELECTED before they can be edited.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                ' This closes the outer list. Later calls append their topics to the same string,
                ' so a list left open here would pull the next topic's heading into it.
                sBodyText &= "</ul>" & vbCrLf


                sImage = sImagePath & "PDSHelp\Tools\controlkey.png"
                ' The caption is fixed and is the same text used for this picture in Ortho Mode.
                sCaption = "Control Key"
                If sImage <> "" Then
                    PlaceHelpImageBelow(sImage, sCaption)
                End If

                sImage = sImagePath & "PDSHelp\Tools\shiftkey.png"
                ' shiftkey.png is left for the tail. The Select - Shift Key topic captions the
                ' same file with its own label instead.
                sCaption = "Shift Key"

            ' The Line topic has lines.png and three numbered steps, with no intro div.
            Case "Line (LI)"

                sImage = sImagePath & "PDSHelp\Tools\lines.png"
                sCaption = sHelpItem
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Line (LI) from the Create menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>CLICK or SNAP to place the first point.  A rubberbanding line will appear.</li>" & vbCrLf
                sBodyText &= "<li>CLICK, SNAP, or ENTER a distance for the second point.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Locate Mid Point topic has one picture, a one-line intro and two numbered steps.
            Case "Locate Mid Point (LM)"

                sImage = sImagePath & "PDSHelp\Tools\locatemidpoint.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Locate Mid Point (LM) places a point at the mid point of a selected line or arc.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the object on which to locate the point.</li>" & vbCrLf
                sBodyText &= "<li>Choose the Locate Mid Point (LM) command from the Tools menu or top toolbar. A point will be placed at the mid point of the line or arc.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Locate Points topic has locate.png, an intro and five numbered steps that cover
            ' both single and multiple points.
            Case "Locate Points (LP)"

                sImage = sImagePath & "PDSHelp\Tools\locate.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Locate Points (LP) allows precise placement of a point on a line or arc.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the object on which to locate the point and choose Locate Points (LP) from the Tools menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the end of the object to measure from. The Locate Points box will appear.</li>" & vbCrLf
                sBodyText &= "<li>Choose to locate a single point or multiple points in the Locate Points box.</li>" & vbCrLf
                sBodyText &= "<li>If placing a single point, enter the distance for placement of the point. </li>" & vbCrLf
                sBodyText &= "<li>If placing multiple points, select Multiple Points, enter the desired number of points and press the Apply button.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Match Object topic writes, in order: a space-only div, a spacer, the
            ' description, another spacer and five numbered steps. The picture comes from the
            ' tail.
            Case "Match Object (MO)"

                sImage = sImagePath & "PDSHelp\Tools\matchobject.png"
                sCaption = sHelpItem
                ' A div holding only a plain space collapses in HTML, so this line adds no visible
                ' gap. The &nbsp; spacer after it does add one.
                sBodyText &= "<div> </div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>Match Object (MO) changes the current object properties for type, color, width, and style to match the properties of the selected object.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select an object in the drawing with the desired properties.</li>" & vbCrLf
                sBodyText &= "<li>Choose Match Object (MO) from the Objects menu, the top toolbar, or type MO.</li>" & vbCrLf
                sBodyText &= "<li>The object property settings in the Status bar at the bottom of the screen will change to match those properties of the selected objects.</li>" & vbCrLf
                sBodyText &= "<li>Add any desired objects.</li>" & vbCrLf
                ' The last step points to Reset Object Defaults, which has its own branch further
                ' down and sets no picture.
                sBodyText &= "<li>Choose Reset Object Defaults (RF) from the Objects menu to reset properties for type, color, style, and width back to their default setttings.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Measure topic has measure1.png and two paragraphs, each followed by a spacer,
            ' and no list. measure2, measure3 and measure4 belong to the Measure Angle, Tape
            ' Measure and Measure Distance topics.
            Case "Measure"

                sImage = sImagePath & "PDSHelp\Tools\measure1.png"
                sCaption = sHelpItem
                sBodyText &= "<div>The Line for Line provides four methods for measuring objects: the Command Line, Measure Distance (MS), Measure Angle (MA), and Tape Measure (TM). </div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The Command Line is the fastest way to measure.  Select one or more objects by CLICKING on them or dragging a selection window around them. Hold the Shift key down to select multiple objects. The lengths of all of the selected objects will be displayed on the command line.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf

            ' The Measure Angle topic has measure2.png, a one-line intro and six numbered steps.
            Case "Measure Angle (MA)"

                sImage = sImagePath & "PDSHelp\Tools\measure2.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Measure Angle (MA) determines the angle between two lines and reports the result.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Measure Angle from the Measure menu, the side toolbar, or type MA.</li>" & vbCrLf
                ' The parentheses and semicolon in this step are plain text. In these strings only
                ' angle brackets that would form tags need care.
                sBodyText &= "<li>SNAP to the vertex of the angle (point where two lines intersect or meet at a point; often the point of a dart.)  A rubberbanding line connects the starting point to the current cursor location.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the first end point.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the second end point.</li>" & vbCrLf
                sBodyText &= "<li>The angle is displayed in degrees on the Measure Angle docker.</li>" & vbCrLf
                sBodyText &= "<li>To store the angle on the menu bar, press the Copy button.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Measure Distance topic has measure4.png and three numbered steps, with no intro.
            Case "Measure Distance (MS)"

                sImage = sImagePath & "PDSHelp\Tools\measure4.png"
                sCaption = sHelpItem
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Measure Distance from the Measures menu.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to each point to measure.</li>" & vbCrLf
                sBodyText &= "<li>To store the total distance on the menu bar, press the Copy button.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Measure XY topic has measurexy.png, an intro and four numbered steps.
            Case "Measure XY (MX)"

                sImage = sImagePath & "PDSHelp\Tools\measurexy.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Measure  X/Y measures the distance between two points and reports that distance as the X (horizontal) distance and Y (vertical) distance.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Measure X/Y from the Measure menu.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the first point and SNAP to the second point.</li>" & vbCrLf
                sBodyText &= "<li>The X and Y distances will be displayed on the Measure X/Y docker.</li>" & vbCrLf
                sBodyText &= "<li>When finished, close the Measure X/Y box.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Mirror topic has mirror.png, an intro and three numbered steps.
            Case "Mirror (MI)"

                sImage = sImagePath & "PDSHelp\Tools\mirror.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Mirror (MI) creates a mirror image copy of selected objects. The original selection is retained. Use the Mirror command to save time in drawing symmetrical objects (a pocket, a bodice back, etc.). Simply draw one side of the object, then make a mirror copy to create the other side.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the objects to be mirrored. Place a line about which to mirror the objects, if one is not already in the desired location. The mirror line will be deleted upon finishing the tool.</li>" & vbCrLf
                sBodyText &= "<li>Choose the Mirror (MI) command from the Tools menu or top toolbar.</li>" & vbCrLf
                ' The doubled quote marks produce quotation marks around mirrored in the rendered
                ' step.
                sBodyText &= "<li>CLICK on the mirror line. The selection will be ""mirrored"" about the line and the mirror line will be deleted. The mirrored image will be the same distance away from the mirror line as the original objects.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Mitre topic has mitre.png, a one-line intro and five numbered steps.
            Case "Mitre (MT)"

                sImage = sImagePath & "PDSHelp\Tools\mitre.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Mitre (MT) is used to soften a sharp corner with a straight-line bevel. </div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose the Mitre (MT) command from the Finishes menu.  The Mitre box will appear.</li>" & vbCrLf
                sBodyText &= "<li>Enter the distance the first line will be changed.</li>" & vbCrLf
                sBodyText &= "<li>Enter the distance the second line will be changed and click Apply.</li>" & vbCrLf
                sBodyText &= "<li>CLICK the first line to mitre.</li>" & vbCrLf
                sBodyText &= "<li>CLICK the second line to mitre.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Move Dart Point topic has one picture, an intro that refers to True Dart (which
            ' has its own branch) and six numbered steps.
            Case "Move Dart Point (MD)"

                sImage = sImagePath & "PDSHelp\Tools\movedartpoint.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Move Dart Point (MD) relocates the dart end point away from the apex of the bust point . This changes a working dart into a design dart. Dart ends must be closed before using Move Dart Point. (See True Dart.)</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose the Move Dart Point (MD) command from the Design menu or side toolbar.</li>" & vbCrLf
                sBodyText &= "<li>CLICK on the center line of the dart to change.</li>" & vbCrLf
                sBodyText &= "<li>CLICK on one dart leg.</li>" & vbCrLf
                sBodyText &= "<li>CLICK on the other dart leg. </li>" & vbCrLf
                sBodyText &= "<li>SNAP to the dart point. The Move Dart Point box will appear.</li>" & vbCrLf
                sBodyText &= "<li>Enter the distance to move the dart point away from the original point and press Apply.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf


            ' The Move Objects topic has moveobjects.png and five numbered steps, with no intro.
            Case "Move Objects"

                sImage = sImagePath & "PDSHelp\Tools\moveobjects.png"
                sCaption = sHelpItem
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>To move objects, select the objects to move.</li>" & vbCrLf
                sBodyText &= "<li>The cursor style will change to look like four arrows pointing in opposite directions as the cursor moves over the selected objects.</li>" & vbCrLf
                sBodyText &= "<li>CLICK or SNAP to a point on any of the objects.</li>" & vbCrLf
                sBodyText &= "<li>Drag the mouse in the direction to move the selected objects.</li>" & vbCrLf
                sBodyText &= "<li>CLICK, SNAP, or ENTER a distance to move the objects.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' Two step lists on one topic. The one-object picture is placed here, and the
            ' shared-points picture comes from the tail.
            Case "Move Point (MP)"

                ' This intro applies to both step lists that follow. Each list is introduced by
                ' its own short div.
                sBodyText &= "<div>Move Point (MP) moves a point on an object to a new location changing the size or shape of the objects that are defined by that point.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>To move one point on one object:</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose the Move Point (MP) command from the Tools menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>CLICK on the object containing the point to be moved.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the point to be moved.</li>" & vbCrLf
                sBodyText &= "<li>CLICK, SNAP or ENTER a distance to set the point in the new location.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                ' This image src is relative and resolves against the page's own location, not
                ' against sImagePath.
                sBodyText &= "<div><img src=""images/grdRedLg.png""class=""center""alt="""""" /></div>" & vbCrLf
                ' This spacer sits between the divider image and the intro to the second list.
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>To move a point shared by two or more objects:</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose the Move Point (MP) command from the Tools menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the point shared by two or more objects to be moved.</li>" & vbCrLf
                ' "step 2" refers to the SNAP item, the second li of this list. Inserting an item
                ' before it breaks the reference.
                sBodyText &= "<li>After the points are selected, all objects with points at the location defined in step 2 will drag with the cursor to provide a dynamic preview of the objects.</li>" & vbCrLf
                sBodyText &= "<li>CLICK, SNAP, or ENTER a distance to set the points in a new location. The point is moved to the new location and the size and/or shape of the selected objects are changed.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

                ' This picture is placed after both lists, so both step lists come before either
                ' picture on the page.
                sImage = sImagePath & "PDSHelp\Tools\moveonepoint.png"
                sCaption = "Move ONE point on ONE object"
                If sImage <> "" Then
                    PlaceHelpImageBelow(sImage, sCaption)
                End If

                ' The shared-points picture goes to the tail, so it follows the one-object picture
                ' placed just above.
                sImage = sImagePath & "PDSHelp\Tools\movemultiplepoints.png"
                sCaption = "Move SHARED points"

            ' The Name and Group topic has namegroup.png, an intro and six numbered steps.
            Case "Name and Group (NG)"

                sImage = sImagePath & "PDSHelp\Tools\namegroup.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Name and Group (NG)  provides the ability to group a pattern, name it, and associate it with a size range and size.  Named patterns can be added to existing graded nests created in the Cameo Grading module.  Size ranges created in the Grading module will be available in the Size Range drop down box.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the objects to group and choose the Name and Group (NG) command from the Objects menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to a construction point on one of the objects.</li>" & vbCrLf
                sBodyText &= "<li>Enter the name for the pattern.</li>" & vbCrLf
                sBodyText &= "<li>Select the body type - women, men, or children.</li>" & vbCrLf
                sBodyText &= "<li>Select the size range.</li>" & vbCrLf
                sBodyText &= "<li>Select the size in the range and press Apply.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf


            ' Single picture. The text warns that the command cannot be undone.
            Case "New (FN)"

                ' The New topic has one picture and a single sentence, with no list.
                sImage = sImagePath & "PDSHelp\Tools\newfile.png"
                sCaption = sHelpItem
                sBodyText &= "<div>New (FN) clears the drawing screen.  This command CANNOT be undone.</div>" & vbCrLf


            ' The Notches topic has notches.png, an intro and eleven numbered steps. Step 3 is the
            ' SNAP item that a later step refers to by number.
            Case "Notches (NT)"

                sImage = sImagePath & "PDSHelp\Tools\notches.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Notches (NT) provides a quick method for adding notches to lines and arcs on patterns.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the object on which to place the notch.  You can select more than one object (e.g. hip curve and sideseam) and enter a distance longer than the first object selected to place the notch on the second object.</li>" & vbCrLf
                sBodyText &= "<li>Choose the Notches (NT) command from the Symbols menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the end point from which to measure the distance.  The Notches box will appear.</li>" & vbCrLf
                sBodyText &= "<li>Select the notch type.</li>" & vbCrLf
                sBodyText &= "<li>Enter the depth and width (if applicable) for the notch.</li>" & vbCrLf
                ' "step 3" refers to the SNAP item, the third li of this list. Keep that item
                ' third, or update the text.
                sBodyText &= "<li>Enter the distance to place the notch from the point specified in step 3.  You can enter a distance of 0 to place the notch at the snap point.</li>" & vbCrLf
                ' The 1 to 4 copy range is stated only as text; nothing in this method enforces
                ' it.
                sBodyText &= "<li>Select the number of copies from 1 to 4.</li>" & vbCrLf
                sBodyText &= "<li>Select the desired color for the notches.</li>" & vbCrLf
                sBodyText &= "<li>Press the Apply button.</li>" & vbCrLf
                sBodyText &= "<li>If necessary, select the notch and press the Flip Notch button to rotate the notch 180 degrees.</li>" & vbCrLf
                sBodyText &= "<li>Press Done when finished.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf


            ' The Object Information topic has one picture, an intro and four numbered steps.
            Case "Object Information (OI)"

                sImage = sImagePath & "PDSHelp\Tools\objectinformation.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Object Information (OI) provides a detailed description of each selected object including type, location in the drawing, and length.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the objects.</li>" & vbCrLf
                sBodyText &= "<li>Choose the Object Information (OI) command from the Objects menu.</li>" & vbCrLf
                sBodyText &= "<li>The Object Information box will appear.</li>" & vbCrLf
                sBodyText &= "<li>Press Done when finished.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' Both pictures are captioned with the label, so the menu picture and the manager
            ' picture carry the same caption.
            Case "Object Management (OM)"

                ' The topic writes three paragraphs and an intro line, then a fourteen-item ul of
                ' object types, and then two pictures, one placed here and one by the tail.
                sBodyText &= "<div>The Line for Line module is designed around a system of object types.  These object types will organize your pattern shapes into meaningful parts that can be hidden and displayed as desired.  You can also select, print, and erase objects by type.    Designation of object types will be required for tools in other Cameo modules to function.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>If you will be creating pattern files for Cameo's Grading, Made to Fit, Marker Layout, you must follow this object management scheme.   The Change Object Properties (CH) command under the Objects menu can be used at any time to change the type designation of an object.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>The following object types are in Line for Line: </div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Sew Lines:  Internal lines that indicate the pattern stitching lines.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Cut Lines:  Outside edges or boundary of a pattern used as a guide for cutting out the pattern.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Internal Lines:  Objects that are part of the pattern but not part of the boundary typically used for pattern marking purposes.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Cut Outs:  Objects that are not part of the pattern boundary which are cut.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Drill Holes:  Circles used to indicate a hole that is punched in the fabric; often used for pocket placement or button markings.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Dart Legs:  Objects that form a dart.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Grainline:  Line used to define the horizontal axis of a pattern during marker layout; this line is usually placed parallel to the fabric selvages.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Grade Lines:  Line that defines an alternate grainline about which to grade a pattern.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Stripe Lines:  Line used for alignment of patterns on striped fabric during marker layout.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Plaid Lines:  Line used for alignment of patterns to a plaid fabric during marker layout.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Mirror Lines:  Line that is used to divide two symmetrical parts of the same pattern.  </li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Fold Lines:  Line that designates a pattern to be cut on the fold of the fabric.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Notches:  Notches are shapes used to mark a location on a pattern that matches to a location on another pattern; Line for Line provides notch shapes - Slit, T, U, and V.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Symbols:  User created  and installed symbols including buttonhole markings, grainlines, etc.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf


                ' The first picture is placed inside the branch, with the label as its caption.
                sImage = sImagePath & "PDSHelp\Tools\objectsmenu.png"
                sCaption = sHelpItem
                ' This call is unguarded. sImage is non-empty here, so it behaves like the guarded
                ' calls elsewhere.
                PlaceHelpImageBelow(sImage, sCaption)


                ' The manager picture is left for the tail, which places it second.
                sImage = sImagePath & "PDSHelp\Tools\objectmanager.png"
                sCaption = sHelpItem

            ' The picture comes after the text, and its caption drops the "(BF)" from the label.
            Case "Object Selection Filter (BF)"

                ' The inline span inside this div shows the list of object kinds in bold dark
                ' blue.
                sBodyText &= "<div>Object Selection Filter selects all objects of a specified kind.  Objects include <span class=""txt-dkblue""><strong>arcs, circles, lines, points, symbols, and text</strong></span>.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the kind of object to match.</li>" & vbCrLf
                sBodyText &= "<li>Choose the Object Selection Filter from the Edit menu or the side toolbar.</li>" & vbCrLf
                sBodyText &= "<li>All objects matching the selected kind will be selected.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

                ' sImage is assigned after the text. Nothing is placed inside this branch, so the
                ' page looks the same as if it were assigned first.
                sImage = sImagePath & "PDSHelp\Tools\objectfilter.png"
                sCaption = "Object Selection Filter"

            ' The Object Settings topic has objectsettings.png, four numbered steps and a note
            ' after the list.
            Case "Object Settings (OP)"

                sImage = sImagePath & "PDSHelp\Tools\objectsettings.png"
                sCaption = sHelpItem
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>To set the color, style and width of all objects, choose Object Settings from the Objects menu or select the desired setting to change the from the status bar at the bottom of the screen.</li>" & vbCrLf
                sBodyText &= "<li>Select the desired color from the color picker.</li>" & vbCrLf
                sBodyText &= "<li>Select the desired style (solid, dashed, etc.) and width and press Apply.</li>" & vbCrLf
                sBodyText &= "<li>You can also change settings on the bottom status bar on the Line for Line screen.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>These settings only affect new objects placed in the drawing.  See Change Object Properties (CH) to change the properties of existing objects.</div>" & vbCrLf

            ' The Offset topic has offset.png, an intro and six numbered steps.
            Case "Offset (OF)"

                sImage = sImagePath & "PDSHelp\Tools\offset.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Offset (OF) creates a parallel matching line or arc at a fixed distance from a selected object. The new object can be drawn on either side of the original and will be of the same object type (line or arc) as the original. Use the Offset (OF) command to create facings and add seam allowances. Press the spacebar to repeat the Offset command.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Offset (OF) from the Tools menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>Enter the desired offset distance and press Apply.</li>" & vbCrLf
                sBodyText &= "<li>CLICK on the object to offset.</li>" & vbCrLf
                sBodyText &= "<li>Move the mouse to se a preview of the offset object.</li>" & vbCrLf
                sBodyText &= "<li>CLICK on the side to place the offset object.</li>" & vbCrLf
                sBodyText &= "<li>Press Apply or Space Bar to repeat Offset.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf


            ' Aliases. The caption shows whichever of the two labels was passed.
            Case "Open Files (Ctrl O)", "Open Files (FO)"
                ' openfile.png is assigned at the start of the branch. Its caption follows
                ' whichever of the two aliases was passed.
                sImage = sImagePath & "PDSHelp\Tools\openfile.png"
                sCaption = sHelpItem
                sBodyText &= "<div>To open existing Line for Line files, choose Open (CTRL O) or Merge (FM) from the File menu.  The Open command clears the current drawing window before opening the selected file.  The Merge command retains the objects in the current drawing and adds the selected file to existing objects.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>If necessary, change the path and drive to locate the file you wish to open and then select the desired file to open.  A preview will appear in the preview window.</li>" & vbCrLf
                sBodyText &= "<li>Select the Recent tab to view a list of recently opened files.</li>" & vbCrLf
                sBodyText &= "<li>Select the Back Up tab to view the list of files that have been saved to the Cameo Patterns\BackUp folder.</li>" & vbCrLf
                sBodyText &= "<li>To delete a file, select it from one of the lists and press the Delete button on the toolbar.</li>" & vbCrLf
                sBodyText &= "<li>Select the file name from the list box and press the Open button on the toolbar.  The dialog box closes and the selected file opens.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf


            ' Reuses controlkey.png with the caption "Control Key", the same as in the Keys topic.
            Case "Ortho Mode"

                sBodyText &= "<div>Ortho Mode is the ability to draw a line exactly horizontal or exactly vertical.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>To toggle Ortho Mode, hold the Control key down to draw a perfectly straight line.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                ' This list uses green markers, matching the identical lines nested under CONTROL
                ' in the Keys topic, even though it is a top-level list here.
                sBodyText &= "<li class=""green-marker"">The Control key constrains the cursor to move orthogonally (Ortho Mode) - exactly horizontal or exactly vertical. </li>" & vbCrLf
                sBodyText &= "<li class=""green-marker"">In addition, you can use the built in ""trap angle"" to draw orthogonal lines.</li>" & vbCrLf
                sBodyText &= "<li class=""green-marker"">As the cursor gets close to 0, 90,180, or 270 degrees, it will ""snap"" exactly horizontal or vertical.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

                ' This is the same file and caption as the first picture in Keys. Here it is the
                ' only picture, and the tail places it.
                sImage = sImagePath & "PDSHelp\Tools\controlkey.png"
                sCaption = "Control Key"

            ' Pan Once and Pan (ALT) use the same two pictures. Placing Pan1 here and leaving Pan2
            ' for the tail keeps "Before" ahead of "After".
            Case "Pan Once (PA)"

                ' The Pan Once topic writes one sentence and a two-item green-marker list, then
                ' places the Pan1 and Pan2 pictures.
                sBodyText &= "<div>Pan Once (PA) shifts the view once without changing the drawing magnification. </div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""green-marker"">Click and hold down the left mouse button and drag the cursor to the new location.</li>" & vbCrLf
                sBodyText &= "<li class=""green-marker"">Click down to place the drawing in the new location.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

                ' Before Pan is placed first, inside the branch.
                sImage = sImagePath & "PDSHelp\Tools\Pan1.png"
                sCaption = "Before Pan"
                ' This call is unguarded, but sImage is non-empty at this point, so the call
                ' always runs.
                PlaceHelpImageBelow(sImage, sCaption)
                ' After Pan is left for the tail, so it follows the Before Pan picture.
                sImage = sImagePath & "PDSHelp\Tools\Pan2.png"
                sCaption = "After Pan"


            ' Same picture pair and order as Pan Once.
            Case "Pan (ALT)"

                ' The Pan (ALT) topic writes a four-item green-marker list. Its pictures are
                ' handled exactly as in Pan Once above.
                sBodyText &= "<div>Pan (ALT) shifts the view without changing the drawing magnification. </div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""green-marker"">Position the cursor at the start location and hold down the ALT key.</li>" & vbCrLf
                sBodyText &= "<li class=""green-marker"">Click and hold down the left mouse button and drag the cursor to the new location.</li>" & vbCrLf
                sBodyText &= "<li class=""green-marker"">Release the ALT key and the left mouse button.</li>" & vbCrLf
                sBodyText &= "<li class=""green-marker"">Press ESCAPE to end Pan.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

                sImage = sImagePath & "PDSHelp\Tools\Pan1.png"
                sCaption = "Before Pan"
                PlaceHelpImageBelow(sImage, sCaption)
                sImage = sImagePath & "PDSHelp\Tools\Pan2.png"
                sCaption = "After Pan"

            ' The Print Test Square topic has printtestsquare.png, an intro and five numbered
            ' steps.
            Case "Print Test Square"

                sImage = sImagePath & "PDSHelp\Tools\printtestsquare.png"
                sCaption = sHelpItem
                sBodyText &= "<div>A print calibration or test square can be added to your drawing using Place Symbol (PS).</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Place Symbol from the Symbols menu.  The Place Symbols box will appear.</li>" & vbCrLf
                sBodyText &= "<li>Select the Print Test Square from the list box.</li>" & vbCrLf
                sBodyText &= "<li>Enter the Length</li>" & vbCrLf
                sBodyText &= "<li>Press the Place button and position the symbol on the screen and CLICK or SNAP the symbol into place.</li>" & vbCrLf
                sBodyText &= "<li>Close the Place Symbols box.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Place Symbol topic has placesymbol.png, an intro and seventeen numbered steps,
            ' the longest ol in the method.
            Case "Place Symbol (PS)"

                sImage = sImagePath & "PDSHelp\Tools\placesymbol.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Place Symbol is used to add pattern marking symbols such as buttonholes, Place on Fold lines and grainlines.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Place Symbol from the Symbols menu.  The Place Symbols box will appear.</li>" & vbCrLf
                sBodyText &= "<li>Select the desired symbol from the list box.</li>" & vbCrLf
                sBodyText &= "<li>Enter the Length or Diameter if applicable.</li>" & vbCrLf
                sBodyText &= "<li>Enter the number of copies.</li>" & vbCrLf
                sBodyText &= "<li>Set the offset distance if the number of copies is greater than 1.</li>" & vbCrLf
                sBodyText &= "<li>Set the direction either horizontal or vertical, where applicable.</li>" & vbCrLf
                sBodyText &= "<li>Press the Place button and position the symbol on the screen and CLICK or SNAP the symbol into place.</li>" & vbCrLf
                sBodyText &= "<li>You can add multiple copies of the same symbol by repeatedly pressing the Place button.</li>" & vbCrLf
                sBodyText &= "<li>Select the desired color for the symbol from the Color Edit box.</li>" & vbCrLf
                sBodyText &= "<li>To change the orientation or scale, select the symbol and choose a tool on the Place Symbols docker.</li>" & vbCrLf
                sBodyText &= "<li>To rotate the symbol 90 degrees, press the Rotate button.</li>" & vbCrLf
                sBodyText &= "<li>To flip the symbol up-side down or right-side-up, press one of the Flip buttons.</li>" & vbCrLf
                sBodyText &= "<li>To tilt the symbol one degree at a time, press the Tilt + or Tilt - buttons.</li>" & vbCrLf
                ' The 50-percent example is help text only; this method performs no scaling.
                sBodyText &= "<li>To change the size of the symbol, enter new horizontal and vertical percentage values in the boxes and press the Scale button.  For example, to double the size, enter 50 in the horizontal and vertical boxes, choose Grow, and press Scale.  The horizontal and vertical values do not have to be the same.</li>" & vbCrLf
                sBodyText &= "<li>To align the symbol to another object, press the Align button.  This works in the same manner as the Align command under the Tools menu.</li>" & vbCrLf
                sBodyText &= "<li>When finished placing and adjusting symbols, close the Place Symbols box.</li>" & vbCrLf
                ' This is the last step; the ol closes on the next line.
                sBodyText &= "<li>To delete a symbol from the drop down box, press the Delete Symbol button.  This command CANNOT be undone.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The caption is "Standard Points", not the label "Point (PO)".
            Case "Point (PO)"

                ' standardpoints.png is also the second picture of Point Types, where it carries
                ' this same caption.
                sImage = sImagePath & "PDSHelp\Tools\standardpoints.png"
                sCaption = "Standard Points"
                ' Four blue-marker items follow this paragraph. The same paragraph and items
                ' appear again in the Point Types branch.
                sBodyText &= "<div>Standard Points are actual objects drawn and placed on the screen to mark exact locations.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose Point (PO) from the Create menu to draw standard points.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Just like the lines, arcs, circles, and rectangles, standard points can be moved separately and deleted.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Standard points will appear as a small cross shape and can be printed and plotted.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The Locate Points and Locate Mid Point tools place standard points on the screen.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

            ' Two pictures: construction points first, standard points from the tail. Both files
            ' are also used by other topics.
            Case "Point Types"

                ' This branch combines a shorter construction-point list with the full
                ' standard-point text from Point (PO). Its fourth construction-point item differs
                ' from the Construction Pts topic.
                sBodyText &= "<div>The Line for Line uses two different point types to aid in the editing process: Construction Points and Standard Points.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>Construction points appear as a tiny ""x"" on each object and do not print.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Moving constructions points will change the shape or the location of the object on the screen.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Construction points cannot be deleted without deleting the object.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">They mark the start point and end point of each line; the start point, mid point, and end point of each arc; the four corners of a rectangle; the mid point of a circle, and one point on the circumference of the circle.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The display of the construction points can be turned off and on under the Utilities menu.</li>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                sBodyText &= "<div>Standard Points are actual objects drawn and placed on the screen to mark exact locations.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Choose Point (PO) from the Create menu to draw standard points.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Just like the lines, arcs, circles, and rectangles, standard points can be moved separately and deleted.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Standard points will appear as a small cross shape and can be printed and plotted.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The Locate Points and Locate Mid Point tools place standard points on the screen.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

                ' The first picture is placed here, with a fixed caption.
                sImage = sImagePath & "PDSHelp\Tools\constructionpoints.png"
                sCaption = "Construction Points"
                If sImage <> "" Then
                    PlaceHelpImageBelow(sImage, sCaption)
                End If

                ' The second picture is left for the tail. It is the same file with the same
                ' caption as in the Point (PO) topic.
                sImage = sImagePath & "PDSHelp\Tools\standardpoints.png"
                sCaption = "Standard Points"

            ' The second picture comes from the PrintHelp folder, so it is shared with the print
            ' help section.
            Case "Print (FP)"

                ' The topic has one sentence of text, followed by two pictures.
                sBodyText &= "<div>Choose Print (FP) from the File menu.  See the Cameo Help Guide for details on using the Cameo print screen.</div>" & vbCrLf
                ' printobjects.png is placed first, inside the branch.
                sImage = sImagePath & "PDSHelp\Tools\printobjects.png"
                sCaption = "Select Objects to Print"
                If sImage <> "" Then
                    PlaceHelpImageBelow(sImage, sCaption)
                End If

                ' This picture lives outside PDSHelp, so its path resolves under sImagePath
                ' followed by PrintHelp.
                sImage = sImagePath & "PrintHelp\PrintScreen.png"
                sCaption = "Cameo Print Screen"

            ' The Quick Change topic has quickchange.png and opens with the same space-only div
            ' and spacer as Match Object, before its description and three numbered steps.
            Case "Quick Change (QC)"

                sImage = sImagePath & "PDSHelp\Tools\quickchange.png"
                sCaption = sHelpItem
                sBodyText &= "<div> </div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>Quick Change (QC) changes the type, color, width, and style of selected objects to match the object properties in the Status bar.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>To quickly change the color, style, type, or width of existing objects, select the desired objects to change and choose Quick Change (QC) from the Objects menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>The selected objects will change to match the object settings on the Status bar at the bottom of the screen.</li>" & vbCrLf
                ' The last item is a cross-reference, but it is still shown as a numbered step.
                sBodyText &= "<li>See also Match Object (MO).</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf


            Case "Rectangle (RE)"

                ' The Rectangle topic has rectangles.png, four numbered steps and a closing
                ' paragraph.
                sImage = sImagePath & "PDSHelp\Tools\rectangles.png"
                sCaption = sHelpItem
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Rectangle (RE) from the Create menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>CLICK or SNAP to place the first corner of the rectangle.</li>" & vbCrLf
                sBodyText &= "<li>Drag the mouse up and to the right.  A rubberbanding rectangle will appear to guide you in placing the opposite corner.</li>" & vbCrLf
                sBodyText &= "<li>CLICK, SNAP, or ENTER a distance to place the opposite corner of the rectangle.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                ' The example shows a comma-separated width and height. This method neither parses
                ' nor checks any such value.
                sBodyText &= "<div>You can enter the diagonal distance from the first point to the opposite diagonal corner or enter the width (first) and height (second) for the rectangle.  Example: 5,8 will create a rectangle that is 5 units (ins or cms) wide and 8 units (ins or cms) high.</div>" & vbCrLf

            ' The final caption is left empty, so the tail captions reprint.png with "Reprint
            ' Files (RP)".
            Case "Reprint Files (RP)"

                ' The topic has one sentence, then the menu picture and the reprint dialog
                ' picture.
                sBodyText &= "<div>Choose Reprint from the File menu.  Select the previous print layout to reprint.  See the User's Guide for details on using the Cameo print screen.</div>" & vbCrLf
                sImage = sImagePath & "PDSHelp\Tools\reprintfilemenu.png"
                sCaption = "Reprint on the File Menu"
                If sImage <> "" Then
                    PlaceHelpImageBelow(sImage, sCaption)
                End If

                ' reprint.png is left for the tail.
                sImage = sImagePath & "PDSHelp\Tools\reprint.png"
                ' The caption is cleared so that the tail's fallback captions the picture with the
                ' label. Without this line, the picture would carry "Reprint on the File Menu"
                ' from the first picture.
                sCaption = ""

            ' No picture is set, so this topic consists of the heading and one line of text.
            Case "Reset Object Defaults (RF)"

                ' sImage is still empty from the start of the method, so the tail places no
                ' picture for this topic.
                sBodyText &= "<div>Choose Reset Object Defaults (RF) from the Objects menu to reset the object properties for style, type, color, and width to their factory settings.</div>" & vbCrLf

            ' No picture is set, so the tail places nothing.
            Case "Reset Toolbars"

                ' This topic likewise sets no picture, so the tail places nothing for it.
                sBodyText &= "<div>To reset the Line for Line menus and toolbars to their original factory settings, choose Reset Line for Line toolbars to their factory settings on the Settings screen.</div>" & vbCrLf

            ' The Rotate topic has rotate.png, an intro that points to the two precise rotation
            ' topics that follow, and five numbered steps.
            Case "Rotate (RO)"

                sImage = sImagePath & "PDSHelp\Tools\rotate.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Rotate (RO) provides a free hand method for rotating.  For precision rotation, choose Rotate by Angle (RA) or Rotate by Units (RU).</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the objects to rotate.</li>" & vbCrLf
                sBodyText &= "<li>Choose Rotate (RO) from the Tools menu.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the pivot point.</li>" & vbCrLf
                sBodyText &= "<li>Move the mouse to rotate the objects.</li>" & vbCrLf
                sBodyText &= "<li>CLICK to place the objects in the desired location.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Rotate by Angle topic has rotatebyangle.png, an intro and five numbered steps.
            Case "Rotate by Angle (RA)"

                sImage = sImagePath & "PDSHelp\Tools\rotatebyangle.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Rotate by Angle (RA) rotates selected objects around a pivot point. The angle of rotation is defined by entering the degrees to rotate.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the objects to rotate.</li>" & vbCrLf
                sBodyText &= "<li>Choose the Rotate by Angle (RA) command from the Tools menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>CLICK or SNAP to set the pivot point. The Rotate by Angle box will appear.</li>" & vbCrLf
                ' The sign rule for the angle is documented only in this text; this method passes
                ' no angle anywhere.
                sBodyText &= "<li>Set the rotation angle to the desired degrees. A positive number will rotate COUNTER clockwise and a negative number will rotate CLOCKWISE.</li>" & vbCrLf
                sBodyText &= "<li>Press Apply and the objects will rotate.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Rotate by Units topic has rotatebyunits.png, an intro and six numbered steps.
            Case "Rotate by Units (RU)"

                sImage = sImagePath & "PDSHelp\Tools\rotatebyunits.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Rotate by Units (RU) rotates selected objects around a pivot point. The angle of rotation is defined by entering the distance to rotate in the default working units (inches or centimeters). The objects will rotate on the pivot point of a defined line.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the objects to rotate and choose Rotate by Units (RU) from the Tools menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>CLICK or SNAP to set the pivot point.</li>" & vbCrLf
                ' This step contains a curly apostrophe stored as a character, with the same
                ' encoding requirement as the book title earlier in the method.
                sBodyText &= "<li>CLICK or SNAP to select a point as the other end of the rotation’s axis line. The Rotate by Units box will appear.</li>" & vbCrLf
                sBodyText &= "<li>Enter the desired distance to rotate.</li>" & vbCrLf
                sBodyText &= "<li>Set the rotation direction for the objects to CLOCKWISE or COUNTER clockwise.</li>" & vbCrLf
                sBodyText &= "<li>Press Apply and the objects will rotate.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Rounding topic has rounding.png, an intro and four numbered steps.
            Case "Rounding (RN)"

                sImage = sImagePath & "PDSHelp\Tools\rounding.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Rounding (RN) joins and trims two lines with an arc of specified radius that is tangent to both.  Use the Rounding command to create rounded corners or bends.  This tool cannot be used on arcs.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose the Rounding (RN) command from the Finishes menu.</li>" & vbCrLf
                sBodyText &= "<li>Enter the Rounding radius and press the Apply button.</li>" & vbCrLf
                sBodyText &= "<li>CLICK the first line to be rounded.</li>" & vbCrLf
                sBodyText &= "<li>CLICK the second line to be rounded and the rounded objects will be trimmed automatically.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Save File As topic has savefileas.png, four numbered steps and a note pointing
            ' to a File Formats topic. No Case handles that label, so a request for it would reach
            ' Case Else.
            Case "Save File As (FA)"

                sImage = sImagePath & "PDSHelp\Tools\savefileas.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Save As (FA) saves the current drawing under a new file name and renames the current drawing to that name.  Save (CTRL S) saves the current drawing to the current name.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose the Save As (FA) command from the File menu.  A dialog box appears with a list of existing drawings displayed in the current path.</li>" & vbCrLf
                sBodyText &= "<li>Browse to the desired location to save the file.</li>" & vbCrLf
                ' The listed file extensions are text only; this method saves no files.
                sBodyText &= "<li>Select the file type - Cameo file (.pat), vector file (.dxf), raster file (.png) or technical drawing (.tdr).  Please note that files saved as raster files cannot be edited in the Line for Line.  Raster files can be edited in programs such as Paint.</li>" & vbCrLf
                sBodyText &= "<li>Type a file name in the File Name box and press Save.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>See the Help topic on File Formats for more details.</div>" & vbCrLf

            ' The Save File topic has one picture and a single sentence.
            Case "Save File (Ctrl S)"

                sImage = sImagePath & "PDSHelp\Tools\savefile.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Save (CTRL S) saves the current drawing to the current name overwriting the existing file.</div>" & vbCrLf

            ' The Save Symbol topic has savesymbol.png, an intro and seven numbered steps. The
            ' Ungroup Override topic uses savesymbol1.png.
            Case "Save Symbol (SY)"

                sImage = sImagePath & "PDSHelp\Tools\savesymbol.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Save Symbol (YS) is used to create and save user-drawn pattern making symbols. Once saved, these symbols will appear in the drop down list box in the Place Symbol function.  They can be placed and manipulated as any other symbol.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Clear the drawing screen (DX).</li>" & vbCrLf
                sBodyText &= "<li>Draw the symbol using the geometry tools found under the Create menu.  Make certain to draw it to the actual desired size.</li>" & vbCrLf
                sBodyText &= "<li>Choose the Save Symbol (YS) command from the Symbols menu.  The Save Symbols box will appear.</li>" & vbCrLf
                ' The 25-character limit is stated only in text; nothing in this method enforces
                ' it.
                sBodyText &= "<li>Type in a name for the new symbol.  There is a maximum character limit of 25 and press the Apply button.</li>" & vbCrLf
                sBodyText &= "<li>The symbol will now be saved on the hard drive and will appear in the Place Symbol function.</li>" & vbCrLf
                sBodyText &= "<li>To make changes to an existing symbol, select the symbol and choose Ungroup (GX) from the Design menu.</li>" & vbCrLf
                sBodyText &= "<li>Make all desired changes and follow the steps above to turn the objects back into a symbol.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Scale topic has scale.png, an intro and four numbered steps, the last of which
            ' is a worked example.
            Case "Scale (SZ)"

                sImage = sImagePath & "PDSHelp\Tools\scale.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Scale (SZ) changes the height or width (or both) of selected objects by the percentages entered.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the objects to scale and choose the Scale (SZ) command from the Tools menu.</li>" & vbCrLf
                sBodyText &= "<li>Enter the horizontal (width) percentage and vertical (height) percentage as desired.  Choose Shrink or Grow and select to scale proportionally, as desired.</li>" & vbCrLf
                sBodyText &= "<li>Press Apply to scale the objects.</li>" & vbCrLf
                sBodyText &= "<li>For instance, to shrink objects 5% in both directions, enter 5 for the horizontal and vertical directions and choose Shrink.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' Aliases. Both labels produce the same Scissors text, and the caption follows the
            ' label passed.
            Case "Break (BR)", "Scissors (BR)"

                ' The text below always says Scissors, while the heading and caption show Break
                ' (BR) whenever that alias is passed.
                sImage = sImagePath & "PDSHelp\Tools\scissors.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Scissors (BR) breaks one object into two objects.  The Scissors (BR) tool only works on lines and arcs.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Locate a point on the object where the break is to occur if there is not a construction point at the desired location.</li>" & vbCrLf
                sBodyText &= "<li>Choose the Scissors (BR) command from the Tools menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>CLICK on the object to be cut.</li>" & vbCrLf
                sBodyText &= "<li>SNAP twice to the point placed on the object to cut it at that point.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Seam Allowance topic has seamallowance.png, an intro and five numbered steps.
            Case "Seam Allowance (SL)"

                sImage = sImagePath & "PDSHelp\Tools\seamallowance.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Seam Allowances (SL) can be used to add seam allowances to sew lines.  Seam Allowances will be designated as Cut Lines.  Only lines and arcs can be selected for creating seam allowances.  Lines and arcs selected should form a continuous boundary.  You can select a partial boundary or a completely closed boundary but each line or arc must have a point in common with the previous line or arc.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the lines and arcs.  These lines and arcs must be designated as sew lines.  Select Adjoining may be used.  Deselect any objects that are not part of the actual boundary of the pattern (i.e. dart legs, sew lines, etc.)</li>" & vbCrLf
                sBodyText &= "<li>Choose the Seam Allowances command from the Finishes menu.  The Seam Allowances box will appear.</li>" & vbCrLf
                sBodyText &= "<li>Enter the offset distance for the seam allowances.</li>" & vbCrLf
                sBodyText &= "<li>Check the Mitre Corners check box to mitre the intersections.</li>" & vbCrLf
                sBodyText &= "<li>Press Apply and the seam allowances will be placed.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Segment topic has segment.png, an intro, four numbered steps, a note and a
            ' closing spacer.
            Case "Segment (SG)"

                sImage = sImagePath & "PDSHelp\Tools\segment.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Segment (SG) can be used to break a line or arc into two or more lines or arcs.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the line or arc to segment.</li>" & vbCrLf
                sBodyText &= "<li>Choose the Segment (SG) command from the Tools menu or top toolbar. The Segment Objects box will appear.</li>" & vbCrLf
                sBodyText &= "<li>Enter the number of segments to create.</li>" & vbCrLf
                sBodyText &= "<li>Press the Apply button.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Segment can be used prior to launching the Slash/Spread or Slash/Pivot tools for repeat slashing. To see the breaks, turn Construction Points (CP) on in the Utilities menu.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf


            ' Aliases. Color Select shows the whole selection page, not a page of its own.
            Case "Select Objects", "Color Select (CS)"

                ' The picture is set first. The branch then writes a nine-item list between two
                ' paragraphs.
                sImage = sImagePath & "PDSHelp\Tools\selectwindow.png"
                sCaption = sHelpItem

                sBodyText &= "<div>To edit objects, they must first be selected.  Selecting the correct objects is critical to obtaining the desired results. Selection commands are found on the Edit menu or side toolbar.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The Selection Arrow is the default mode for the Line for Line.  Select objects one at a time by CLICKING on them with the LEFT mouse button or several at once by dragging a selection window around a group of objects.  When the objects are selected, they will change to the color RED.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select All (SA) selects all visible objects in the drawing.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select Adjoining (SJ) selects all objects that form a continuous boundary with the first object selected.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select Crossing (SC) selects all visible objects inside or touching a user-drawn rectangle.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Object Selection Filter (BF) selects all objects that are the same as the selected object (line, arc, circle, etc.)</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Type Selection Filter (TF) selects all objects that are the same as the selected object (sew line, cut line, ,etc.)</li>" & vbCrLf
                ' This item is the only text about Color Select. Passing that label still shows
                ' the whole selection page under a Color Select heading.
                sBodyText &= "<li class=""blue-marker"">Color Select (CS) selects all objects that are the same color as the first selected object.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Reverse Select (RS) reverses the selection set.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Select Symbols (SB) selects all symbols that are the same as the currently selected symbol</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf


                sBodyText &= "<div>It is sometimes easier to select a larger set of objects and then deselect unwanted objects than it is to avoid selecting unwanted objects in the first place.   Use the Shift key and click with the left mouse button to build selection sets. To deselect objects, hold down the Shift key and click on the object with the Left mouse button.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf

            ' Shares shiftkey.png with the Keys topic, but here it is captioned with the label.
            Case "Select - Shift Key"

                ' This is the same file as the tail picture in Keys, but here it is captioned with
                ' the label.
                sImage = sImagePath & "PDSHelp\Tools\shiftkey.png"
                sCaption = sHelpItem
                sBodyText &= "<div>The <strong>SHIFT </strong>key can be used to build selection sets.</li>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""gold-marker"">Hold the SHift key down and CLICK on an object one at a time to SELECT or DESELECT it. </li>" & vbCrLf
                sBodyText &= "<li class=""gold-marker"">Objects will turn <span class=""txt-dkred txt-lg""><strong>RED </strong></span>as they become selected.</li>" & vbCrLf
                sBodyText &= "<li class=""gold-marker"">Objects MUST BE SELECTED before they can be edited.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

            ' The Selection Filter topic has a four-item ul describing the criteria, followed by a
            ' three-step ol.
            Case "Selection Filter (SF)"

                sImage = sImagePath & "PDSHelp\Tools\selectionfilter.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Selection Filter (SF) allows you to specify properties to use when selecting objects.  You can select objects based on their kind, type, style, and width.  The filter quickly selects objects in a complex drawing.  For example, you could select all circles specified as cut outs.  </div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Object:  Selects the kind of object for the selection criteria.  Includes arc, circle, line, point, symbol, and text.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Type:  Sets the object type as the selection criteria.  Includes sew lines, cut lines, internal lines, cut outs, drill holes, grainlines, grade lines, stripe lines, plaid lines, foldlines, mirror lines, and notches.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Style:  Sets the line style as the selection criteria.  Includes solid, dashed, etc.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Width:  Sets the line width as the selection criteria.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Selection Filter (SF) from the Edit menu.</li>" & vbCrLf
                sBodyText &= "<li>To select objects, set the desired criteria and press the Select button.  All object matching the criteria set, will be highlighted in RED.</li>" & vbCrLf
                sBodyText &= "<li>To reset the selection criteria, press Reset.  The Selection Filter will automatically be reset when the docker is closed.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Size Manager topic has two paragraphs, with the picture assigned after the text.
            Case "Size Manager"

                sBodyText &= "<div>If you have opened a graded nest via the Pattern Viewer, the Size Manager in the Utilities menu will become enabled.  The Size Manager displays the detected sizes in the nest and provides a list of those sizes.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>Use the Size Manager to show/hide each size to facilitate the editing process.</div>" & vbCrLf
                sImage = sImagePath & "PDSHelp\Tools\pdssizemanager.png"
                sCaption = sHelpItem

            ' The Slash/Pivot topic has slashpivot.png, two paragraphs, seven numbered steps and a
            ' note.
            Case "Slash/Pivot (SV)"

                sImage = sImagePath & "PDSHelp\Tools\slashpivot.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Slash/Pivot (SV) is used to create styles where a section of a pattern is rotated around a pivot point, such as for an A-line skirt. This tool assumes that the slash lines have been drawn prior to launching the tool.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>Draw the slash line using Snap Midpoint (SM) or Snap Object (SO) to attach the new line to existing lines or use the Intersect (IN) command to trim or extend the slash line.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose the Slash/Pivot (SV) command from the Design menu or side toolbar.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the point that will be used as the pivot point.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the other end of the pivot line. The Select Objects box appears.</li>" & vbCrLf
                sBodyText &= "<li>Select the objects to pivot and press the Ok button. The Slash/Pivot box appears.</li>" & vbCrLf
                sBodyText &= "<li>Enter the amount to pivot.</li>" & vbCrLf
                sBodyText &= "<li>Choose the direction to pivot the selected objects. Use the option buttons to select CLOCKWISE or COUNTER clockwise.</li>" & vbCrLf
                sBodyText &= "<li>Press Apply to pivot the selected objects.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                ' The doubled quote marks produce quotation marks around slashed in the rendered
                ' note.
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>Objects will fail to break if the slash line does not directly touch the objects to be ""slashed"". Objects can also be broken with the Scissors (BR) or Segment (SG) commands prior to entering the Slash/Pivot process to ensure the correct lines will pivot.</div>" & vbCrLf

            ' The Slash/Spread topic has the same layout as Slash/Pivot, with six numbered steps
            ' and a longer note.
            Case "Slash/Spread (SS)"

                sImage = sImagePath & "PDSHelp\Tools\slashspread.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Slash/Spread (SS) aids in the creation of yokes, gathered skirts, and pleats. This tool assumes that the slash lines have been drawn prior to launching the tool.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>Draw the slash line using Snap Midpoint (SM) or Snap Object (SO) to attach the new line to existing lines or use the Intersect (IN) command to trim or extend the slash line.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose the Slash/Spread (SS) command from the Design menu or the side toolbar.</li>" & vbCrLf
                sBodyText &= "<li>CLICK on the slash line. The Select Objects box will appear.</li>" & vbCrLf
                sBodyText &= "<li>Select the objects to move and press the Apply button. The Slash/Spread box will appear.</li>" & vbCrLf
                sBodyText &= "<li>Enter the amount to spread.</li>" & vbCrLf
                sBodyText &= "<li>Choose the direction to move the selected objects. Use the option buttons to select up, down, right, or left.</li>" & vbCrLf
                sBodyText &= "<li>Press Apply to spread the selected objects.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>Objects will fail to break if the slash line does not directly touch the objects to be ""slashed"". If objects fail to break, use the Scissors (BR) command in the Tools menu to break the objects. Objects can also be broken with the Scissors (BR) or Segment (SG) commands prior to entering the Slash/Spread process to ensure that the correct lines will spread.</div>" & vbCrLf

            ' Mirrors the Clicking branch with the RIGHT-button caption. The final caption is left
            ' empty, so clicksnap.png is captioned "Snapping".
            Case "Snapping"

                ' This paragraph is identical to the Clicking intro. The two topics differ only in
                ' their list items and the caption of the first picture.
                sBodyText &= "<div>There is one concept essential to the successful use of the Line for Line:  Clicking and Snapping.  Some commands require clicking on an object or anywhere inside the drawing screen and other commands require snapping to an existing point on the screen.  It is critical that these instructions be followed every time.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Snapping is indicated when an exact location or point is required to execute the command.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To SNAP, move the cursor near the object or point and press down on the RIGHT mouse button and then let up the RIGHT mouse button.  The right mouse button has been programmed with the Snap to Nearest Point command.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Watch the Command Line for instructions on when to Click and when to Snap.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

                sImage = sImagePath & "Learning\PDS\clicksnap2.png"
                ' This caption names the RIGHT button; the Clicking branch gives the same file a
                ' LEFT-button caption.
                sCaption = "SNAP with RIGHT mouse button"
                If sImage <> "" Then
                    PlaceHelpImageBelow(sImage, sCaption)
                End If

                sImage = sImagePath & "PDSHelp\Tools\clicksnap.png"
                ' As in Clicking, the empty caption makes the tail use the label, so clicksnap.png
                ' is captioned "Snapping".
                sCaption = ""
            ' The Snap Midpoint topic has snapmidpoint.png, a one-line intro and four numbered
            ' steps.
            Case "Snap Midpoint (SM)"

                sImage = sImagePath & "PDSHelp\Tools\snapmidpoint.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Snap Midpoint (SM) finds the midpoint of a line or arc.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose the object to draw from the Create menu.</li>" & vbCrLf
                sBodyText &= "<li>Choose Snap Midpoint (SM) from the Snaps menu.</li>" & vbCrLf
                sBodyText &= "<li>CLICK anywhere on the target line or arc.  DO NOT SNAP with the right mouse button.  The right mouse button is programmed to Snap to Nearest point and will override the Snap Midpoint function.</li>" & vbCrLf
                sBodyText &= "<li>Finish drawing the object if necessary.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' In the Snap Object topic, the note comes before the four numbered steps.
            Case "Snap Object (SO)"

                sImage = sImagePath & "PDSHelp\Tools\snapobject.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Snap Object  (SO) is used in drawing or editing operations to locate a point on an object when the specific location on the object is not critical.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<span class=""txt-dkred""><strong>NOTE:  </strong></span>  If precision is needed in placement of the point, consider the use of Snap Midpoint or Snap Nearest Point (right mouse click) commands instead of Snap Object.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose the object to draw from the Create menu.</li>" & vbCrLf
                sBodyText &= "<li>Choose the Snap Object (SO) command from the Snaps menu.</li>" & vbCrLf
                sBodyText &= "<li>CLICK the target object where the point is to be set.  DO NOT SNAP with the right mouse button.  The right mouse button is programmed to Snap to Nearest point and will override the Snap Object function.</li>" & vbCrLf
                sBodyText &= "<li>Finish drawing the object if necessary.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Snap 2 Points topic has one picture and one sentence.
            Case "Snap 2 Points"

                sImage = sImagePath & "PDSHelp\Tools\snap2points.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Snap 2 Points (S2) places a standard point midway between two points.</div>" & vbCrLf

            ' The Specification topic has specification.png, a one-line intro and five numbered
            ' steps.
            Case "Specification (SK)"

                sImage = sImagePath & "PDSHelp\Tools\specification.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Specification (SK) is used to measure and add dimensions to objects.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Specification (SK) from the Create menu.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to one end point of the object and SNAP to the other end point of the object.</li>" & vbCrLf
                sBodyText &= "<li>Change the measurement text, if desired.</li>" & vbCrLf
                sBodyText &= "<li>Enter the desired text height.</li>" & vbCrLf
                sBodyText &= "<li>Press Apply to add the specification.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Square Line topic has squareline.png, an intro and six numbered steps.
            Case "Square Line (SQ)"

                sImage = sImagePath & "PDSHelp\Tools\squareline.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Square Line (SQ) draws a line perpendicular to an existing line or arc at the end point selected.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the line or arc to square.</li>" & vbCrLf
                sBodyText &= "<li>Choose Square Line (SQ) from the Tools menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the end point of the line from which to square the new line. The Square Line box will appear.</li>" & vbCrLf
                ' "step 3" refers to the SNAP item, which is the third li of this list. Inserting
                ' an item before it would make the reference point at the wrong step.
                sBodyText &= "<li>Enter the length of the squared line from the point selected in step 3.</li>" & vbCrLf
                sBodyText &= "<li>Press Apply to draw the squared line.</li>" & vbCrLf
                sBodyText &= "<li>Press Flip to change the direction of the squared line.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Stretch topic has stretch.png, a one-line intro and six numbered steps.
            Case "Stretch (ST)"

                sImage = sImagePath & "PDSHelp\Tools\stretch.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Use Stretch to lengthen or shorten selected objects.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the pattern with the objects to be stretched.</li>" & vbCrLf
                sBodyText &= "<li>Choose Stretch from the Tools menu, the top toolbar or type ST.</li>" & vbCrLf
                sBodyText &= "<li>Drag a window that encloses the points to be moved. </li>" & vbCrLf
                sBodyText &= "<li>CLICK or SNAP to place a starting reference point.  The distance and angle from this point to the next point will determine the distance and direction that all captured points will be moved.</li>" & vbCrLf
                sBodyText &= "<li>Hold the Control key down to move the points in an exactly vertical or horizontal direction.</li>" & vbCrLf
                sBodyText &= "<li>CLICK, SNAP or ENTER the amount to stretch on the keyboard and press the Enter key.  The captured points and objects will be moved to the new location.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The Tape Measure topic has measure3.png. Its intro is a div rather than a list item,
            ' followed by four numbered steps.
            Case "Tape Measure (TM)"

                sImage = sImagePath & "PDSHelp\Tools\measure3.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Choose Tape Measure (TM) from the Measure menu or side toolbar.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                ' The 1 and 2 buttons named in steps 1 and 3 appear only in this help text.
                sBodyText &= "<li>Select one or more objects and press the 1 button. Hold the Shift Key down to select multiple objects.</li>" & vbCrLf
                sBodyText &= "<li>Lengths of each object will be added together and the total displayed next to the 1 button.</li>" & vbCrLf
                sBodyText &= "<li>Select another set of objects and press the 2 button. The total length will be displayed.</li>" & vbCrLf
                sBodyText &= "<li>Use the add, subtract, multiply, and divide buttons as desired.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' Single picture with one line of text.
            Case "Touch Screen Mode"
                ' This picture is assigned before the single sentence of text. The tail still
                ' places it after the text.
                sImage = sImagePath & "PDSHelp\Tools\touchscreenmode.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Touch Screen Mode tells the program that you are using a device with a touch screen.  Additional buttons will be available for devices with touch screens.</div>" & vbCrLf
            ' The True Dart topic has a note before the list and four numbered steps.
            Case "True Dart (TD)"

                sImage = sImagePath & "PDSHelp\Tools\truedart.png"
                sCaption = sHelpItem
                sBodyText &= "<div>True Dart (TD) is used to close off the open end of a dart.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<span class=""txt-dkred""><strong>NOTE:  </strong></span> Dart ends must be closed before using the Move Dart Point command.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose True Dart (TD) from the Design menu or side toolbar.</li>" & vbCrLf
                sBodyText &= "<li>CLICK on the line the dart will fold into. If the dart is a vertical dart (i.e. waistline or shoulder), click on the line closest to the center of the pattern. If the dart is a horizontal dart (i.e. elbow, center, or side), click on the line closest to the bottom of the pattern.</li>" & vbCrLf
                ' "step 2" refers to the CLICK item, the second li of this list.
                sBodyText &= "<li>SNAP to the end of the dart leg attached to the line clicked on in step 2.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the dart point.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the end point of the other dart leg.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The True Pleat topic has truepleat.png, five numbered steps and a closing paragraph.
            Case "True Pleat (TP)"

                sImage = sImagePath & "PDSHelp\Tools\truepleat.png"
                sCaption = sHelpItem
                sBodyText &= "<div>True Pleat  is used to close off the open end of a pleat correctly.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose True Pleats (TP) from the Design menu.  </li>" & vbCrLf
                sBodyText &= "<li>CLICK on the line the pleat will fold into.  If the pleat is a vertical (i.e. waistline or shoulder), click on the line closest to the center of the pattern.  If the pleat is a horizontal  (i.e. elbow), click on the line closest to the bottom of the pattern.</li>" & vbCrLf
                ' "Step 2" refers to the CLICK item, the second li of this list.
                sBodyText &= "<li>SNAP to the end of the pleat leg attached to the line chosen in Step 2.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the other end of the pleat leg.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the first end of the second pleat leg.</li>" & vbCrLf
                sBodyText &= "<li>SNAP to the other end of the second pleat leg.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sBodyText &= "<div>The open end of the pleat will be closed correctly and ready for seam allowance placement.</div>" & vbCrLf

            ' Reuses controlkey.png, here captioned "Trap Angle".
            Case "Trap Angle"

                ' This is the third use of controlkey.png; here it is captioned "Trap Angle", the
                ' label.
                sImage = sImagePath & "PDSHelp\Tools\controlkey.png"
                sCaption = sHelpItem
                sBodyText &= "<div>The trap angle is a built in function to aid in drawing exactly horizontal or exactly vertical lines (also known as Ortho Mode).  </div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">As the cursor gets close to 0, 90,180, or 270 degrees, it will ""snap"" exactly horizontal or vertical.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">You can also hold the Control key down to constrain the cursor to Ortho Mode.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

            ' The Text topic has text.png, a one-line intro and seven numbered steps.
            Case "Text (TE)"

                sImage = sImagePath & "PDSHelp\Tools\text.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Text (TE) is used to add labels or notes to a drawing.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Choose Text (TE) from the Create menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>CLICK or SNAP to place a starting point for the text and the Text Editor appears.</li>" & vbCrLf
                sBodyText &= "<li>Set the font, text height, rotation and color as desired and type the text.  To create multiple lines of text, press the Enter key at the end of each line and press Apply to place the text.</li>" & vbCrLf
                sBodyText &= "<li>To change text already placed, select the text and choose the Text (TE) command.  The text will appear in the Text Editor.</li>" & vbCrLf
                sBodyText &= "<li>To import text from a Notepad text file, press the Import button.  Browse to the desired text file to open it.</li>" & vbCrLf
                sBodyText &= "<li>To paste text from the Windows clipboard, place the cursor in the text box and press the Paste button</li>" & vbCrLf
                sBodyText &= "<li>Check the box to set the current text properties as the default text properties, if desired.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' The picture is placed after the text, and its caption drops "(TF)".
            Case "Type Selection Filter (TF)"

                ' Two paragraphs come before the list. The second shows the type names in bold
                ' dark blue.
                sBodyText &= "<div>Type Selection Filter selects all objects of a specified type.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<div>Object types include <span class=""txt-dkblue""><strong>sew lines, cut lines, internal lines, cut outs, drill holes, dart legs, grain lines, stripe lines, plaid lines, grade lines, notches, mirror lines, and fold lines</strong></span>.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the type of object to match.</li>" & vbCrLf
                sBodyText &= "<li>Choose the Type Selection Filter from the Edit menu or the side toolbar.</li>" & vbCrLf
                sBodyText &= "<li>All objects matching the selected type will be selected.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

                ' sImage is assigned after the text, with a fixed caption; the tail places the
                ' picture after the list.
                sImage = sImagePath & "PDSHelp\Tools\typefilter.png"
                sCaption = "Type Selection Filter"

            ' The UnAlign topic has a paragraph, a note and six numbered steps, with spacers
            ' between them.
            Case "UnAlign (UA)"

                sImage = sImagePath & "PDSHelp\Tools\unalign.png"
                sCaption = sHelpItem
                sBodyText &= "<div>UnAlign (UA) replaces an aligned pattern back in its' original orientation.  Patterns can be aligned to check for smoothness of armhole and neckline curves, etc.  Patterns can then be unaligned once you have made any desired changes</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' The & joins two literals into one string. The trailing space inside the class
                ' value is ignored when HTML splits the class list, so the span gets txt-dkred
                ' alone.
                sBodyText &= "<div><span class=""txt-dkred "">" & "<strong>NOTE:  </strong></span>This command must be invoked after the Align command and before saving files and exiting the program.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Align one pattern to another using the Align (AL) command.</li>" & vbCrLf
                sBodyText &= "<li>Make any changes to the either pattern.</li>" & vbCrLf
                sBodyText &= "<li>Choose the Unalign (UA) command from the Measure menu.</li>" & vbCrLf
                sBodyText &= "<li>The pattern that was rotated will become selected and the Selection Docker will appear.</li>" & vbCrLf
                sBodyText &= "<li>Select any additional objects that you want to unalign and press the Apply button.</li>" & vbCrLf
                sBodyText &= "<li>The pattern and any additional objects should now be at their original orientation.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' Same picture as Group (Ctrl G), captioned with this label.
            Case "Ungroup (Ctrl U)"

                ' This is the same file as Group (Ctrl G), captioned with this label.
                sImage = sImagePath & "PDSHelp\Tools\groupobjects.png"
                sCaption = sHelpItem
                sBodyText &= "<div>UnGroup Objects (CTRL U) is used to break apart patterns that have been grouped so they can be edited.</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>Select the grouped objects to be ungrouped.</li>" & vbCrLf
                sBodyText &= "<li>Choose the UnGroup Objects (CTRL U) command from the Objects menu or top toolbar.</li>" & vbCrLf
                sBodyText &= "<li>The objects will be ungrouped and ready for editing.</li>" & vbCrLf
                sBodyText &= "<li>If the Construction Points are on and grouped objects are ungrouped, you will now see the Construction Points.</li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf

            ' Two pictures: the symbol save dialog first, then the Objects menu entry from the
            ' tail.
            Case "Ungroup Override"
                ' The Ungroup Override topic writes a paragraph, a two-step list and a note, then
                ' places two pictures.
                sBodyText &= "<div>If you created a symbol and chose Set NOT Explodable when saving the symbol, it will not be ungrouped when the Ungroup (CTRL-U) command is executed.</div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                sBodyText &= "<ol>" & vbCrLf
                sBodyText &= "<li>To override the Set NOT Explodable function, choose Ungroup Objects Override in the Objects menu.  </li>" & vbCrLf
                sBodyText &= "<li>It will ungroup all grouped objects. </li>" & vbCrLf
                sBodyText &= "</ol>" & vbCrLf
                sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>This command CANNOT be undone.  See Saving Symbols.</div>" & vbCrLf

                ' The symbol-dialog picture is placed here, inside the branch.
                sImage = sImagePath & "PDSHelp\Tools\savesymbol1.png"
                sCaption = "Set Not Expldable"
                If sImage <> "" Then
                    PlaceHelpImageBelow(sImage, sCaption)
                End If

                sImage = sImagePath & "PDSHelp\Tools\ungroupoverride.png"
                ' The tail picture is captioned with the label.
                sCaption = sHelpItem

            ' The Undo topic has undo.png, a paragraph and a three-item ul, with no numbered
            ' steps.
            Case "Undo (Ctrl Z)"

                sImage = sImagePath & "PDSHelp\Tools\undo.png"
                sCaption = sHelpItem
                sBodyText &= "<div>Undo reverses the last drawing or editing operation performed by a tool. </div>" & vbCrLf
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' This div holds only a plain space, which collapses in HTML, so it adds no
                ' visible line after the spacer above.
                sBodyText &= "<div> </div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">To reverse the last operation performed, press the Undo button on the top toolbar or choose Undo (Ctrl Z) from the Edit menu.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">The last operation is undone; a drawn object will disappear, an erased object will reappear, etc.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Used repeatedly, it will continue to reverse operations in the opposite order drawn until the last save operation.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

            ' Two pictures: the menu first, then the zoom examples from the tail captioned
            ' "Zooms".
            Case "Zooms"

                ' The Zooms topic writes an intro and a six-item ul, then two pictures.
                sBodyText &= "<div>Zooms provide the ability to view the entire drawing at its maximum magnification or some smaller portion of the drawing.  This allows precise editing.</div>" & vbCrLf
                sBodyText &= "<ul class=""list-body"">" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Zoom All (ZA) makes the entire drawing appear on the screen at its largest magnification.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Zoom Window (ZW) allows you to drag a window around an area to magnify its contents.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Zoom In (ZI) enlarges the image size.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Zoom Out (ZO) reduces the image size.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Zoom Previous (ZP) returns to the previous zoom.</li>" & vbCrLf
                sBodyText &= "<li class=""blue-marker"">Zoom Selected (ZS) zooms selected objects to their largest magnification.</li>" & vbCrLf
                sBodyText &= "</ul>" & vbCrLf

                ' The menu picture is placed first, inside the branch.
                sImage = sImagePath & "PDSHelp\Tools\zoomsmenu.png"
                sCaption = "Zooms Menu"
                If sImage <> "" Then
                    PlaceHelpImageBelow(sImage, sCaption)
                End If

                sImage = sImagePath & "PDSHelp\Tools\zooms.png"
                ' The label is "Zooms", so the tail captions the examples picture "Zooms".
                sCaption = sHelpItem

            ' Opens the printable card in a separate viewer instead of adding text. sImage stays
            ' empty, so no picture is placed, and the page shows only the heading.
            Case "Reference Card"

                ' sCaption is already empty from the reset at the start of the method. The tail's
                ' fallback sets it to "Reference Card", but sImage stays empty, so nothing reads
                ' it.
                sCaption = ""
                ' Built from gsSystemPath at call time rather than from sImagePath. If the file is
                ' absent, nothing opens and no message is added.
                If System.IO.File.Exists(gsSystemPath & "\Help\CameoPDSRefCard.pdf") Then
                    ' With a document path, the .NET Framework starts the application associated
                    ' with .pdf through the shell and returns without waiting. If no program
                    ' opens the file, Process.Start throws and the page keeps just the heading.
                    Try
                        ' The path is built again here rather than reused from the test above, so
                        ' both expressions must change together. File.Exists returns False instead
                        ' of throwing for a missing file, a malformed path or an unreadable
                        ' folder. Only Win32Exception is caught; any other exception from
                        ' Process.Start reaches the caller after the heading has already been
                        ' written into the caller's sBodyText.
                        System.Diagnostics.Process.Start(gsSystemPath & "\Help\CameoPDSRefCard.pdf")
                    Catch ex As System.ComponentModel.Win32Exception
                    End Try
                End If

            ' Reached by any label no Case matches. The welcome picture comes from SysMgrHelp, and
            ' because no caption is set, the tail captions it with the unmatched label.
            Case Else
                ' This is the only branch that sets sImage without setting sCaption, so the
                ' caption always comes from the tail's fallback. For an unknown label "Foo", the
                ' picture is captioned "Foo".
                sImage = sImagePath & "SysMgrHelp\CameoWelcome.png"
                sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                ' The prompt uses txt-lg without a colour class, unlike the heading, which also
                ' has txt-dkblue.
                sBodyText &= "<div><span class=""txt-lg"">Please select a help topic from the list.</span></div>" & vbCrLf

        End Select


        ' An empty caption falls back to the label. This covers Clicking, Snapping, Reprint Files
        ' (RP) and Case Else; for example, reprint.png gets the caption "Reprint Files (RP)".
        If sCaption = "" Then
            ' For example, a call with "Clicking" leaves sCaption empty after its branch, so this
            ' line sets it to "Clicking" for the clicksnap.png picture. Branches that set a fixed
            ' or label caption skip this line.
            sCaption = sHelpItem
        End If
        ' Places the branch's final picture after any placed inside the branch, so it always comes
        ' last. Topics that left sImage empty skip this.
        If sImage <> "" Then
            ' The final picture is placed after any pictures placed inside the branch, so it
            ' always comes last for the topic. Where sImage was never set, as for Reset Toolbars,
            ' the test fails and nothing is placed.
            PlaceHelpImageBelow(sImage, sCaption)
        End If

    End Sub

End Module
