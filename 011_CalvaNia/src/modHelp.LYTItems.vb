' Builds the HTML help page for the marker layout topics by appending markup to a string the
' caller owns and handing screenshots to PlaceHelpImageBelow. GetLYTHelpItem writes a heading from
' the topic name, then picks one topic block by exact name. Several blocks answer to two names.
' Each block appends its text and may place earlier screenshots itself, but it leaves its last
' image path and caption in the shared sImageName and sCaption fields, which the one placement
' call after the Select handles. So the order of assignments and calls inside a block fixes the
' order of images, and the page only grows, because nothing here clears the caller's text.
Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraBars

Partial Module modHelp

    ''' <summary>
    ''' Appends one topic's heading, body and screenshots to sBodyText. The string is passed ByRef,
    ''' so the caller's variable grows in place, and a Nothing value acts as an empty string under
    ''' Visual Basic concatenation. Two calls without clearing in between give two topics, one after
    ''' the other. sHelpItem serves as both the heading text and the Select key, so a topic offered
    ''' to the user must be spelled exactly like one of the Case labels; otherwise the Case Else
    ''' prompt appears under that heading.
    ''' </summary>
    Friend Sub GetLYTHelpItem(sHelpItem As String, ByRef sBodyText As String)

        ' Both shared image fields start empty on every call, so a path or caption left by an
        ' earlier topic cannot reach the placement call at the end. Case Else also depends on
        ' sImageName being empty so that no picture appears.
        sImageName = ""
        sCaption = ""

        ' An empty div takes no height, so divs holding a non-breaking space act as blank lines
        ' above and below the heading. Each fragment ends with vbCrLf, which only breaks lines in
        ' the HTML source; the rendered layout comes from the div, ul and li elements.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        ' The topic name goes into the heading exactly as passed, inside a bold span, so the
        ' heading reads the same as the key used for the Select below. The class names here and in
        ' the blocks below have effect only if the stylesheet of the page that shows this HTML
        ' defines them.
        sBodyText = sBodyText & "<div><span class=""txt-lg txt-dkblue""><strong>" & sHelpItem & "</strong></span></div>" & vbCrLf
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

        ' Matching compares whole strings under the project's Option Compare setting, so a name
        ' with different spelling or spacing falls through to Case Else. Where a Case lists two
        ' labels, both names produce identical content, and only the heading shows which name was
        ' chosen.
        Select Case sHelpItem
            ' Three screenshots appear in this order: LYT1 and LYT1a are placed inside this block,
            ' and LYT1b with its caption is left in the shared fields for the call after End
            ' Select, so it lands last and below the bullet list.
            Case "Marker Layout"
                ' Bullets are li elements of class blue-marker inside a ul of class list-body.
                ' Every block that writes a list closes its ul before it sets images or ends, so
                ' the markup stays balanced.
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Marker Layout provides the means to determine the amount of fabric needed for making a particular garment. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Marker Layout functions by positioning patterns on a fabric rectangle of a chosen width.  The length of the layout can be calculated.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The layouts can be printed or plotted in any scale to provide a guide for cutting the patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Marker Layout can be used to create sample or production markers. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The Marker Layout Home screen provides access to all Marker Layout functions.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                ' sImagePath is joined directly to the subfolder name, so it must end with a path
                ' separator. With sImagePath = "Help\" the result is "Help\LYTHelp\LYT1.png",
                ' while "Help" would give "HelpLYTHelp\LYT1.png".
                sImageName = sImagePath & "LYTHelp\LYT1.png"
                sCaption = "Cameo Home Screen"
                ' This call has to run before the next pair of assignments, because both shared
                ' fields are overwritten there and the first screenshot would otherwise never be
                ' placed.
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                ' The fields are reused for the second picture; the path and caption handed over
                ' in the call above already hold the first picture's values.
                sImageName = sImagePath & "LYTHelp\LYT1a.png"
                sCaption = "Cameo Marker Layout Home Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                ' This last pair has no call in the block; the placement after End Select places
                ' it.
                sImageName = sImagePath & "LYTHelp\LYT1b.png"
                sCaption = "Cameo Markers"

            ' The image path is set before any text is written, but it is placed only by the call
            ' after End Select, so the screenshot still follows all of the text below.
            Case "Create Markers"
                sImageName = sImagePath & "LYTHelp\LYT2.png"
                sCaption = "Create Marker Screen"
                ' Two separate lists follow: first the prerequisites, then the creation steps.
                ' Each has its own lead-in div and its own ul, so they render as two blocks rather
                ' than one long list.
                sBodyText = sBodyText & "<div>Prior to creating a layout, complete the following tasks:  </div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Create patterns in Pattern Design or one of the Pattern Libraries.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Create a style sheet in the Style Manager.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Create a pattern sheet in the Style Manager.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Create a materials record in the Style Manager.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Alter or grade the patterns, as desired.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                ' The second list starts here after the first ul was closed above; the steps are
                ' written in the order the user performs them on screen.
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
            ' Both menu names reach this block, and the image and caption do not depend on which
            ' name was passed.
            Case "Material Selection", "Marker Material Selection"
                sImageName = sImagePath & "LYTHelp\LYT3.png"
                sCaption = "Select Layout Material"
                ' A single lead-in paragraph comes before the steps; the LYT3 image set above is
                ' placed after the closing ul by the final call.
                sBodyText = sBodyText & "<div>The material selection will be used to create the initial fabric rectangle.  The width, selvages, and spread type will determine how the fabric rectangle is displayed.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the material group.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the material from the list box.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Make any changes to the material details as desired.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press Next to select the material for the layout.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
            ' The Lay All Patterns sentence and the grainline paragraph and bullets here repeat,
            ' word for word, text in the Lay All Patterns and Align Grainlines blocks below.
            ' Editing one copy does not change the others.
            Case "Review Marker Setup"
                ' Only one screenshot, LYT4, belongs to this topic, and the final call places it
                ' after all the paragraphs and the list.
                sImageName = sImagePath & "LYTHelp\LYT4.png"
                sCaption = "Review Marker Setup"
                sBodyText = sBodyText & "<div>Review the marker setup and press Back to make any changes, if necessary.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                ' Spacer divs separate the three paragraphs, and the grainline bullets that follow
                ' are a list of their own under the last paragraph.
                sBodyText = sBodyText & "<div>If you wish to lay all of the selected patterns upon the initial creation of the marker, check the Lay All Patterns checkbox.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>To align the grainline of each pattern as it is placed in the marker, check the Align Grainline on Placement checkbox.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Grainlines must have been designated in Pattern Design for this feature to function.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If a pattern has a designated grainline, the pattern will be rotated such that the grainline is parallel to the fabric selvages.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If no grainline is present the pattern will not be rotated upon initial placement but can be rotated with the Rotate tool, if desired.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
            ' Unlike Review Marker Setup, this block writes its text first and sets images
            ' afterwards. LYT4b is placed inside the block, and LYT4c with the caption "Patterns
            ' Aligned by Grainline" is left for the call after End Select.
            Case "Align Grainlines"
                sBodyText = sBodyText & "<div>To align the grainline of each pattern as it is placed in the marker, check the Align Grainline on Placement checkbox.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Grainlines must have been designated in Pattern Design for this feature to function.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If a pattern has a designated grainline, the pattern will be rotated such that the grainline is parallel to the fabric selvages.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">If no grainline is present the pattern will not be rotated upon initial placement but can be rotated with the Rotate tool, if desired.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                ' This image must be placed by the call just below, before LYT4c overwrites the
                ' shared fields.
                sImageName = sImagePath & "LYTHelp\LYT4b.png"
                sCaption = "Align Grainline on Placement"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYT4c.png"
                sCaption = "Patterns Aligned by Grainline"


            ' For sHelpItem = "Lay All Patterns" the page gets the heading, this one sentence,
            ' then LYT4a captioned "Lay All Patterns" from the call inside the block, then LYT5
            ' captioned "All Patterns Laid on Marker Screen" from the final call: two images in
            ' all.
            Case "Lay All Patterns"
                sBodyText = sBodyText & "<div>If you wish to lay all of the selected patterns upon the initial creation of the marker, check the Lay All Patterns checkbox.</div>" & vbCrLf
                sImageName = sImagePath & "LYTHelp\LYT4a.png"
                sCaption = "Lay All Patterns"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                ' LYT5.png is the same file that the Lay Marker block shows; only the caption
                ' differs, so replacing that file changes both topics.
                sImageName = sImagePath & "LYTHelp\LYT5.png"
                sCaption = "All Patterns Laid on Marker Screen"
            ' The image is assigned before the list but placed after it by the final call. The
            ' list describes how the layout screen opens under the two checkbox settings chosen in
            ' Review Marker Setup.
            Case "Lay Marker"
                sImageName = sImagePath & "LYTHelp\LYT5.png"
                sCaption = "Marker Layout Screen"
                ' Each bullet is one self-contained instruction; the last one points to the
                ' Placement Tools topic by name, which matches a Case label below.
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
            ' The goal-length and flat-or-folded wording is fixed text; nothing in this method
            ' checks the values it describes.
            Case "Marker Setup", "Change Marker Setup"
                sImageName = sImagePath & "LYTHelp\LYT8.png"
                sCaption = "Change Marker Setup"
                ' Only one image, LYT8, is placed for this topic, below the list, by the final
                ' call.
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
            ' Each bullet starts with the tool name as a bold span in the gray label style,
            ' followed by its description. The final call places the single LYT7 screenshot after
            ' the whole list.
            Case "Placement Tools", "Marker Placement Tools"
                sImageName = sImagePath & "LYTHelp\LYT7.png"
                sCaption = "Marker Layout and Placement Tools"
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                ' The tool descriptions refer to Pattern Constraints for their increments; that
                ' name is also a Case label, so the user can open that topic directly.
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
            ' Both names reach this block. Three paragraphs separated by spacer divs come before
            ' two lists: the setup steps, then the Show and Override commands in a list of their
            ' own.
            Case "Pattern Constraints", "Constraints"
                sImageName = sImagePath & "LYTHelp\LYT9.png"
                sCaption = "Pattern Contraints Setup"
                ' The paragraphs are plain divs with no class, so they take the page's default
                ' text style, unlike the styled list items.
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
                ' A second ul is opened right after the first is closed, so the two commands form
                ' a separate group with no blank line between the lists.
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Show Constraints:</strong></span>  To view the current pattern constraints, choose Show Constraints.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Override Constraints:</strong></span>  To override the existing pattern constraints, press Override Constraints.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
            ' Both names reach this block. Three images appear in the order LYT11a, LYT11, LYT11b.
            ' The file numbering does not follow the display order; only the order of the calls
            ' sets it.
            Case "Stripes/Plaids", "Stripes/Plaids - Markers"
                ' The text comes before any image here, so all three screenshots appear below the
                ' command list.
                sBodyText = sBodyText & "<div>If a stripe or plaid has been created in Materials Sheets, you can choose show or hide the stripe/plaid as desired.  See the section on the Materials and Vendors for creating stripes and plaids that can be displayed in Marker Layout.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Select Stripe/Plaid:</strong></span>  To select an existing stripe/plaid and display it on the fabric rectangle, choose Select Stripe/Plaid.  Select the desired stripe/plaid from the list box and press the Select button to display it.  Use the Placement tools and zooms to match patterns along stripe or plaid lines.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Show Stripe/Plaid:</strong></span>  If a stripe or plaid has been drawn inside the fabric rectangle, you can press the Hide/Show button to toggle the display of the stripe or plaid.  When the Calculate button is pressed, display of the stripe or plaid will be turned on.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Clear Stripe/Plaid:</strong></span>  To remove an existing stripe/plaid from the fabric layout, press the Clear Stripe/Plaid.  The stripe/plaid will be deleted from the layout.  This command CANNOT be undone.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                ' This image and the next are each placed right after their assignment, because
                ' the shared fields are overwritten by the following pair.
                sImageName = sImagePath & "LYTHelp\LYT11a.png"
                sCaption = "Select Stripes/Plaids"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYT11.png"
                sCaption = "Show/Hide Stripes/Plaids"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                ' The third image is left in the fields for the call after End Select.
                sImageName = sImagePath & "LYTHelp\LYT11b.png"
                sCaption = "Stripes/Plaid Layout"
            ' The text comes first and then the two screenshots: LYT6 is placed inside the block,
            ' and LYT6a by the call after End Select.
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
                ' The NOTE label uses the txt-dkred class instead of the gray label style used for
                ' tool names, so it stands out from the surrounding bullets.
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-dkred""><strong>NOTE:  </strong></span>  If a vertical guide is desired to mark the current end of the marker, place the vertical guide using the Length on the status bar.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                sImageName = sImagePath & "LYTHelp\LYT6.png"
                sCaption = "Marker Guides Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYT6a.png"
                sCaption = "Marker Guides Display"

            ' The caption is the topic name itself, so the screenshot is captioned "Layout
            ' Information". This is the only block whose caption comes from sHelpItem rather than
            ' a literal.
            Case "Layout Information"
                sImageName = sImagePath & "LYTHelp\LYTInfo.png"
                sCaption = sHelpItem
                ' This topic has only a paragraph and no list; the LYTInfo image is placed below
                ' it by the final call.
                sBodyText = sBodyText & "<div>To display a list of all patterns placed in the layout and the number of placements, choose Layout Information from the Layout menu.  You can also view the number of placements of any pattern by selecting in the list box on the right.  The number of placements will be displayed on the bottom status bar.</div>" & vbCrLf
            ' Both names reach this block. The single LYT10 image is set after the list and placed
            ' by the final call.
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

            ' Both names reach this block. The image is assigned before the list but placed after
            ' it by the call that follows End Select.
            Case "Calculate", "Calculate Marker"
                sImageName = sImagePath & "LYTHelp\LYT12.png"
                sCaption = "Calculate Marker Length"
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To calculate the current layout length, press the Calculate button on the toolbar.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The RED line on the right side of the fabric rectangle will move to reflect the position of the right most pattern in the layout.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">The current length will be displayed in both inches and centimeters and yards and meters on the status bar at the bottom of the screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To increase the length of the layout, place additional patterns to the RIGHT of the RED line.  Press Calculate again to move the RED line to the right of the right most patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
            ' LYTMnu1.png with the caption "Save or Export Marker", left for the final call, is
            ' the same file and caption that Save Marker places first, so the two topics share
            ' that screenshot.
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
                ' LYT13 is placed here because the next assignment replaces both shared fields.
                sImageName = sImagePath & "LYTHelp\LYT13.png"
                sCaption = "Edit Marker"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYTMnu1.png"
                sCaption = "Save or Export Marker"
            ' Both names reach this block. Three screenshots follow the list in the order LYT14,
            ' LYTMnu2, LYT14a, and the last one is placed after End Select.
            Case "Print Marker", "Print Markers"
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To print the layout, choose Print Markers on the Marker Layouts Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the layout to print and choose Print from the top toolbar on the View/Edit/Print Markers screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose Print on the Marker Layout screen File drop down menu.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Print the layout in full, half, quarter scale, or fit to paper as desired.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">See the chapter on Printing/Plotting/Cutting for complete details on using the Print Files and Cut Files screens.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                ' Each of the first two images is placed immediately after its fields are set,
                ' before the next pair overwrites them.
                sImageName = sImagePath & "LYTHelp\LYT14.png"
                sCaption = "Print Marker on Edit/Print Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYTMnu2.png"
                sCaption = "Print Marker on Marker Layout Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYT14a.png"
                sCaption = "Print Marker on Print Screen"
            ' Spacer divs separate the intro, the explanation and the note. The note's label uses
            ' the same txt-dkred style as the Marker Guides note, and the steps follow as a
            ' separate list.
            Case "RePrint Marker"
                sBodyText = sBodyText & "<div>Markers can be reprinted from the Marker Layout Print screen.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The Cameo Print screen automatically saves the layout of your patterns as seen on the Print screen each time you close the Print screen.  Reprint Patterns allows you to recall a style that has been previously printed and reprint it.  You can choose to print one or all patterns. </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE: </strong></span> If settings for the printer you originally selected have changed since saving the selected print layout OR you have a different printer, the printer layout CANNOT reopen exactly the same as it was saved.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                ' The step list starts after the last spacer, so there is one blank line between
                ' the note and the list.
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">To reprint graded patterns, choose Print Markers on the Marker Layout Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the <strong>RePrint</strong> button on the toolbar.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the marker to reprint.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Print button on the Reprint screen toolbar to open the patterns onto the Cameo Print screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Delete button on the Reprint screen toolbar to delete client patterns from the Reprint list.  <strong>This command CANNOT be undone.</strong></li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Done button to return to the Marker Layout Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                ' There are two images: LYTReprint1 is placed here, and LYTReprint2 is left for
                ' the final call.
                sImageName = sImagePath & "LYTHelp\LYTReprint1.png"
                sCaption = "Reprint on Edit/Print Markers"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYTReprint2.png"
                sCaption = "Reprint Marker Layout"


            ' LYTMnu1 is placed inside this block and LYTSave1 is left for the final call, so here
            ' the shared menu screenshot comes first, while in Edit Marker it comes last.
            Case "Save Marker"
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Save:</strong></span> To save the current layout in the native Cameo format, press Save.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker""><span class=""txt-med txt-dkgray""><strong>Export to DXF:</strong></span>  To export the current layout to a standard AutoCAD DXF file, press the Export to DXF button.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=""blue-marker"">Markers saved to the native Cameo LYT format or exported to DXF are saved in the Cameo Styles\Layouts folder.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf
                ' The same path and caption as in Edit Marker are set here, so both topics show
                ' that screenshot with identical captions.
                sImageName = sImagePath & "LYTHelp\LYTMnu1.png"
                sCaption = "Save or Export Marker"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)
                sImageName = sImagePath & "LYTHelp\LYTSave1.png"
                sCaption = "Saved Markers"

            ' Any unmatched name, including an empty string, lands here. The heading already
            ' written still shows that name, and clearing sImageName stops the final call from
            ' placing any image. sCaption keeps whatever it had, which has no effect because no
            ' image is placed.
            Case Else
                sImageName = ""
                ' This extra spacer follows the spacer written under the heading, so two blank
                ' lines come before the prompt.
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>Please select a help item from the list.</div>" & vbCrLf
        End Select
        ' This is the single placement point for the last image of every matched block. Because it
        ' runs after all text has been appended, that image always follows the block's text and
        ' any images placed inside the block; an empty sImageName from Case Else means nothing is
        ' placed.
        If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

    End Sub

End Module
