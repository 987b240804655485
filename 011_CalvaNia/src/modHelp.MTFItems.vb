' Builds the HTML body of the made-to-fit help pages, one topic per call. GetMTFHelpItem appends a
' heading and the topic's text to the caller's string. It passes screenshot paths and captions to
' PlaceHelpImageBelow through the module-level sImageName and sCaption, and the last image of each
' topic is placed once the Select has ended. Topic names are matched as whole strings, several
' names can share one page, and any unlisted name gets a prompt page with a welcome picture. Every
' image path is built by appending a relative file name to sImagePath.
Imports DevExpress.Utils
Imports System.Math
Imports DevExpress.XtraPrinting
Imports System.Text.RegularExpressions
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Imports System.IO
Imports System.Data.SqlServerCe
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Drawing2D
Imports PLUS
Imports DevExpress.Pdf
Imports System.Runtime.Versioning
Imports DevExpress.XtraCharts
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.CodeParser
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Threading
Imports DevExpress.XtraRichEdit.Model

Partial Module modHelp

#Region " Made to Fit Help "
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
        ' Made to Fit Tasks depends on this reset. It never assigns a caption, so sCaption stays
        ' empty for the whole of that topic.
        sCaption = ""
        ' Every topic opens the same way: a spacer div, the heading and another spacer. This
        ' happens before the Select, so unknown topics get the heading too.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
        ' The heading shows sHelpItem exactly as passed. When a topic has several names (for
        ' example "Attach Tags" and "Attach Client Tags"), the heading follows the name the caller
        ' used, not one fixed title. Chr(34) supplies the double quotes around the class attribute
        ' value.
        sBodyText = sBodyText & "<div><span class=" & Chr(34) & "txt-lg txt-dkblue" & Chr(34) & "><strong>" & sHelpItem & "</strong></span></div>" & vbCrLf
        ' Worked example: with sHelpItem "Measurements" and an empty incoming sBodyText, the
        ' string now holds three lines. They are a spacer div, the heading div with
        ' <strong>Measurements</strong>, and a second spacer, each ended by vbCrLf.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

        ' Every Case follows one rule. All images except the last are placed inside the Case with
        ' PlaceHelpImageBelow. The last image is only stored in sImageName and sCaption, and the
        ' shared call after End Select places it. To add an image at the end of a topic, the
        ' current last one must first get its own PlaceHelpImageBelow call, or it will be
        ' overwritten and never shown.
        Select Case sHelpItem
            ' Select Case takes the first Case whose list holds a string equal to sHelpItem, and
            ' VB does not fall through to later Cases. Labels are compared as whole strings, so
            ' "Made to Fit" does not catch "Made to Fit Tasks". No label appears in two Cases, so
            ' each of the 23 listed names reaches exactly one page. Under VB's default Option
            ' Compare Binary the match is also case- and space-sensitive, so "made to fit" or
            ' "Made to Fit " with a trailing space goes to Case Else.
            Case "Made to Fit"
                ' Body text is raw HTML. Tags inside these literals, such as the <strong> used on
                ' later pages, are rendered as markup rather than shown as text. An ampersand
                ' meant to appear on the page would therefore need to be written as &amp;.
                sBodyText = sBodyText & "<div>Made to Fit provides the ability to alter the patterns you create to any client measurements. Patterns developed to fit a Base size will grow and shrink in the correct places to fit a Client. </div>" & vbCrLf

                ' sImagePath is joined to the file name with no separator added, so it must
                ' already end with one. Otherwise "MTFHelp" runs into the last folder name.
                sImageName = sImagePath & "MTFHelp\MTF1.png"
                ' The caption travels separately from the file name as the second argument, so
                ' changing a caption does not change which picture is used.
                sCaption = "Made to Fit on Cameo HomeScreen"
                ' This condition always holds here. The appended literal is non-empty, so the
                ' joined path is non-empty even when sImagePath is empty or Nothing.
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' MTF1b.png is the second image even though its name sorts after MTF1a.png. The
                ' order on the page follows these calls, not the file names.
                sImageName = sImagePath & "MTFHelp\MTF1b.png"
                sCaption = "Made to Fit Home Screen"
                ' Trace for this topic: PlaceHelpImageBelow runs with MTF1.png, then with
                ' MTF1b.png, and after End Select with MTF1a.png, so three images in all. Each
                ' intermediate call must happen before the next assignment, because the following
                ' line overwrites both variables.
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' This is the last image of the topic. It is only assigned here and is placed by
                ' the call after End Select, after the first two images.
                sImageName = sImagePath & "MTFHelp\MTF1a.png"
                ' Control now goes straight to End Select. Because Select Case does not fall
                ' through, no later Case can overwrite these two values before the shared call
                ' uses them.
                sCaption = "Altered Patterns"

            ' Both names lead to the same page. Only the heading differs between them.
            Case "Garment Types", "Garment Types - Made to Fit"
                ' The image is assigned before the text, but it is still placed only after End
                ' Select. Moving these two lines does not change where it appears relative to the
                ' list below.
                sImageName = sImagePath & "MTFHelp\GarmentTypes.png"
                ' This page has a single image, so nothing inside this Case calls
                ' PlaceHelpImageBelow.
                sCaption = "Garment TYpes"

                ' Full stops in these literals are followed by two spaces. HTML collapses runs of
                ' whitespace, so they display as a single space.
                sBodyText = sBodyText & "<div>Garment types are selected when creating Style Sheets in Style Manager.  It is critical to the Made to Fit process that you select the correct garment type.  The following garment types can be altered in Made to Fit: </div>" & vbCrLf
                ' The list uses the class list-body and each item uses blue-marker. These are CSS
                ' class names and only take effect if the page that shows this HTML defines them.
                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                ' Each list item is its own append, in display order. Adding a garment type means
                ' adding another li line between the opening ul and the closing </ul>.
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
                ' Eleven garment types are listed, Blouses through Leotards, and the paragraph
                ' below defines four of them more closely.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Leotards</li>" & vbCrLf

                ' The closing tag must come after the last item. Without it, the spacer and the
                ' definitions paragraph below would fall inside the list.
                sBodyText = sBodyText & "</ul>" & vbCrLf
                ' The &nbsp; keeps this div from being empty. An empty div has no height, while
                ' one holding a non-breaking space takes up a line, so this gives a blank line
                ' between the list and the paragraph.
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                ' The definitions tell dresses from sheaths, and jumpsuits from coveralls, by
                ' whether there is a waistline seam. They tie back to the list items above only
                ' through wording.
                sBodyText = sBodyText & "<div>For Made to Fit, dresses are defined as a garment (bodice and skirt) attached with a waistline seam.  Sheaths are skirted garments that do not have a waistine seam.  Jumpsuits are garments (bodice and pants) attached with a waistline seam.  Coveralls are one-piece garments with a crotch and no waistline seam.</div>" & vbCrLf

            ' The tasks form one unordered list in the order a user works through them. A ul gives
            ' bullets, not numbers, so the sequence is shown only by position.
            Case "Made to Fit Tasks"
                ' sImageName is already "" from the start of the Sub, and this assignment keeps it
                ' empty. sCaption is also still "", so the final If places nothing and this page
                ' is text only.
                sImageName = ""
                ' All text for this page is a single intro div followed by one list of ten items,
                ' with no spacer divs inside the Case.
                sBodyText = sBodyText & "<div>The following tasks must be completed to alter a pattern in Made to Fit:</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                ' Item text names other screens and modules by their on-screen titles. These are
                ' plain strings that nothing checks, so renaming a screen elsewhere does not
                ' update them.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Create the base size patterns in Pattern Design, the Fit Garments module, or one of the Pattern Libraries.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Arrange the patterns on screen as described in Help and save the patterns.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Create a Style Sheet in the Style Manager.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Create a Pattern Sheet in the Style Manager.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Enter one or more client measurement charts.</li>" & vbCrLf
                ' This step and the alteration step two items later are each described in full on
                ' their own pages, "Attach Tags" and "Alter Patterns". Those are separate Cases
                ' and share no code with this one.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Attach tags to each pattern.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Add pattern labels, if desired.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Alter the patterns to the selected client measurements.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Edit patterns, if necessary.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Save the final pattern set.</li>" & vbCrLf
                ' Closing the list ends this topic's text. With no image to place, the page ends
                ' after this line.
                sBodyText = sBodyText & "</ul>" & vbCrLf

            ' "Arrange Client Patterns" uses the same text and images as "Arrange Patterns".
            Case "Arrange Patterns", "Arrange Client Patterns"
                ' The intro div sits directly above the list with no spacer between them, unlike
                ' the Garment Types page, which puts a spacer after its list.
                sBodyText = sBodyText & "<div>Patterns first need to be carefully arranged on the screen to facilitate the Made to Fit process.  Patterns can be arranged in Pattern Design or in Style Manager when creating the pattern sheet.</div>" & vbCrLf
                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                ' Each of the three items holds several sentences in one literal. Any wrapping
                ' inside an item comes from how the HTML is laid out when shown, not from the
                ' string.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Place patterns on the screen with a vertical center line in the middle and pieces arranged to the right and left as they would be placed on the body. This will aid in putting the correct left or right tag on the pattern.  Make certain to allow enough space between the patterns to accommodate the new size.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Imagine standing in front of the computer screen and pulling the patterns directly off the monitor and onto your body.  All patterns on the left side of the screen will wrap around the left side of the body.  All patterns on the right side of the screen will wrap around the right side of the body.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">For symmetrical garments, work with the left side patterns only.  Patterns can be mirrored after the Made to Fit process has been completed.  A mirror reference line is required.  Mirror lines can be designated in Pattern Design or Style Manager.  For pants, the front crotch point should be placed on the center line as shown.  For asymmetrical patterns, work with both left and right side patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' The NOTE is a div of its own after </ul>, so it is not a bullet. The txt-dkred
                ' span covers only the word NOTE and its spaces, and the rest of the sentence
                ' takes the div's default style.
                sBodyText = sBodyText & "<div><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span>Review the Learning Cameo article on Determining Body Side.</div>" & vbCrLf

                ' Symmetrical comes first, then asymmetrical, then the article picture. The first
                ' two are placed inside this Case in that order.
                sImageName = sImagePath & "MTFHelp\SymmPatterns.png"
                sCaption = "Arranging Symmetrical Patterns"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\ASymmPatterns.png"
                sCaption = "Arranging Asymmetrical Patterns"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' This last image comes from the GRDHelp folder, not MTFHelp. Renaming or moving
                ' that file affects this page as well as the help that lives in that folder.
                sImageName = sImagePath & "GRDHelp\ArrangeArticle.png"
                ' The caption repeats the article name from the NOTE above. The text and the
                ' picture are linked by wording only.
                sCaption = "Determining Body Side Article"

            ' "Attach Client Tags" shares this page. Two images follow the text: MTF2 is placed
            ' inside this Case, and MTF3 is left for the final call.
            Case "Attach Tags", "Attach Client Tags"
                ' All body text for this page is appended before the first image assignment, so
                ' every PlaceHelpImageBelow call for this topic runs after the topic's HTML is
                ' already in sBodyText.
                sBodyText = sBodyText & "<div>Tags identify the various points on each pattern as to their location on the body.  A tag must be attached to each construction point on each pattern prior to altering.  Once tags have been attached to the patterns, the pattern file is saved and tags do not have to be attached again.  The style can be opened and altered again using any number of Client measurement charts.</div>" & vbCrLf
                ' Spacer divs here separate the two intro paragraphs from each other and from the
                ' list, each giving one blank line.
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                ' This paragraph is the only place on the page that mentions the Skip function. It
                ' appears as plain text, without the bold used for button names on the Edit and
                ' Print pages.
                sBodyText = sBodyText & "<div>Patterns that are not altered, such as plackets, pockets, etc., must be included in the style when the pattern sheet is created.  Use the Skip function to attach a No Change tag to all points on patterns that will not be altered. </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                ' The first list holds the step-by-step procedure. The notes follow in a second,
                ' separate list after this one is closed.
                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Choose Attach Tags from the Made to Fit screen.  The Tags Setup screen will appear.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">The list box will fill with style numbers matching the selected views.  Styles that have not had tags attached to all patterns in the style will appear with a red minus sign next to the style number.  Styles with all tags attached will appear with a blue plus sign next to the style number.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Choose the desired style number from the list box and press the Next button.   If you selected a style that has not had tags attached, the Attach Tags screen will appear.  If you selected a style that has all tags attached, the Change Tags screen will appear.</li>" & vbCrLf
                ' The steps describe the tagging screen pattern by pattern. They are ordered text
                ' only, and nothing here checks them against the actual screen.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">The patterns will appear on the screen and the tags for the first pattern will now be visible.  The first construction point to tag will be circled and the object(s) connected to that construction point will be highlighted in red.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">If the patterns were designated for the right or left side of the body in the Style Manager, the correct option button will be selected.   If the pattern is asymmetrical and was designated for both sides of the body in the Style Manager, choose the right or left option button to indicate to which side of the body the circled construction point belongs.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">For patterns such as waistbands or pockets, the body side selection may not be relevant.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">As you proceed around the pattern, change the right and left side of the body option buttons, if needed.</li>" & vbCrLf

                ' Two more list items follow after a blank source line. Blank lines in the source
                ' add nothing to sBodyText, so the list continues without a break on the page.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the most appropriate tag for the point circled and press the Attach button.   A tag number will appear next to that point.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Proceed around the pattern until each point has a tag attached. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Once all points on the selected pattern have been tagged, the Next button will be enabled. Press the Next button to tag the next pattern. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Proceed attaching tags on each pattern in the style.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Save button when finished. You may press the Save button at any time to save your work and exit Attach Tags.  Make certain to finish attaching tags to the current pattern prior to saving and exiting.  You can resume attaching tags at a later date by reopening the style number in Attach Tags.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">If you make a mistaked while tagging, you can change the tag after the patterns have been saved.</li>" & vbCrLf
                ' This closes the procedure list, which has fourteen items.
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' A new ul starts here instead of extending the first, so the notes form their own
                ' bulleted block below the steps.
                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                ' Each note is a list item that opens with a dark red NOTE label in a span. The
                ' span closes before the note text, so only the label is coloured.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & "><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span>  To speed the tagging process, you can also DOUBLE CLICK on the option button for the desired tag to set the tag.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & "><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span>  For points that do not correspond to a specific tag listed, choose the tag for a point that is closest to the currently circled point.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & "><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span>  You may not use all of the tags in the list.  Use only those that apply to your particular pattern.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & "><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span>  If the circle hits the same point more than once, you may not have trimmed lines and arcs correctly during the pattern making process.  Simply attach the same tag again and the patterns should alter correctly.</li>" & vbCrLf
                ' The spans are nested here. The outer span (txt-med txt-dkgray) wraps the whole
                ' item text, and the inner span (txt-med txt-dkred) wraps only the Important
                ' label, so the label takes the inner classes and the rest of the sentence takes
                ' the outer ones.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & "><span class=" & Chr(34) & "txt-med txt-dkgray" & Chr(34) & "><span class=" & Chr(34) & "txt-med txt-dkred" & Chr(34) & "><strong>Important:</strong></span>  On patterns with seams that are actually dart equivalents, the seams must be tagged as darts.  For example, a princess bodice with one seam from the shoulder to the waist may actually be a seam replacing two darts.  See the section on Tag Recommendations in the Appendix for examples of seams  used as dart equivalents and seams used as decorative seam lines.</li>" & vbCrLf
                ' Both lists are closed before the image assignments, since nothing after this
                ' point in this Case appends to sBodyText.
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' MTF2 is placed by the call below and MTF3 only after End Select, so the setup
                ' screen appears before the tagging screen.
                sImageName = sImagePath & "MTFHelp\MTF2.png"
                sCaption = "Attach Tags Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\MTF3.png"
                sCaption = "Attach Tags"

            ' "Change Client Tags" shares this page. Its single image is placed only by the final
            ' call.
            Case "Change Tags", "Change Client Tags"
                ' The steps point to Attach Tags as the way into this screen. The two topics are
                ' separate Cases, and editing one page's text does not change the other.
                sBodyText = sBodyText & "<div>Tags can be edited to improve pattern alteration after the tagged patterns have been saved. </div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To edit tags on patterns that have been tagged and saved, choose Attach Tags on the Made to Fit screen.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Choose the desired style number from the list box.  Styles that have had tags attached to all patterns in the style will appear with a blue plus sign next to the style number.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Next button.  The Change Tags screen will appear.</li>" & vbCrLf
                ' Zoom and selection steps are written as plain list items. Button names on this
                ' page are not bolded, unlike the Edit and Print pages.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the piece to change from the list of patterns in the lower right corner.  The corresponding tag screen will appear.  Use the Zoom buttons on the side menu and zoom in on the tag to change. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Click on the tag text to select it or drag a selection window around the tag.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Choose the new tag and press the Change button.  The tag text will change to the new number.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Save button when finished changing tags.</li>" & vbCrLf
                ' This closes the seven-item list. Only the single image assignment follows.
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sImageName = sImagePath & "MTFHelp\MTF4.png"
                sCaption = "Change Tags"

            ' Trace: GetMTFHelpItem("Measurements", s) appends the three header lines, one intro
            ' div, a five-item list and its closing tag. The final If then places MTF12.png with
            ' the caption "Measurement Chart Screen".
            Case "Measurements"
                sBodyText = sBodyText & "<div>Made  to Fit requires two sets of measurements - Base measurements and Client measurements.  The base and client measurement charts are compared during the alteration to change the size of the base patterns to match the client measurements.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">It is important that measurements are taken accurately.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Do not add ease to the measurements.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Mark the body as instructed in the Measuring and Fit Guide.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Alteration of the patterns can only be as accurate as the base and client measurements.  For instructions and tips on taking and entering measurements, see the Measuring and Fit Guide.</li>" & vbCrLf
                ' The Important label here uses txt-med txt-dkred with no outer span around the
                ' rest of the item, unlike the nested spans on the Attach Tags page.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & "><span class=" & Chr(34) & "txt-med txt-dkred" & Chr(34) & "><strong>Important:</strong></span>  The Base measurements entered for Made to Fit MUST be the same measurements used to draft the base patterns that will be altered to the client measurements.</li>" & vbCrLf
                ' The two blank source lines after this close add nothing to the HTML. The page
                ' goes straight from the list to the image.
                sBodyText = sBodyText & "</ul>" & vbCrLf


                ' This is the only image for the topic, so the shared call after End Select places
                ' it.
                sImageName = sImagePath & "MTFHelp\MTF12.png"
                sCaption = "Measurement Chart Screen"

            ' This is the longest text topic: one intro div, a fifteen-item procedure list, a
            ' second five-item list about saving, and five images.
            Case "Alter Patterns"
                sBodyText = sBodyText & "<div>After tags have been attached and measurement charts entered, base patterns may be altered to fit client measurements.  Pattern files that have tags attached to points can be altered any number of times to fit any number of clients.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Choose Alter Patterns from the Made to Fit screen.  The Alter Patterns setup screen will appear.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the desired views to display in the Styles list box.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the style to alter and the Base measurement chart from which the base patterns where created. </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select one or more desired Client measurement charts.  To select all of the Client measurement charts in the list, check the Select All Client Measurement Charts check box.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To delete all of the selected Client charts after the alterations are complete, check the Delete Selected Charts After Altering box.  This command CANNOT be undone.</li>" & vbCrLf
                ' The batch items that follow depend on more than one client chart being selected.
                ' The text states that condition, but nothing in this code tests it.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">If more than one client chart is selected, the Batch Options will become enabled.</li>" & vbCrLf

                ' The text contains a typographic apostrophe, a non-ASCII character. It is stored
                ' as is in the .NET string, and how it appears depends on the encoding used when
                ' the HTML is shown.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the desired Batch Option:  View each alteration before saving - this option will give you the opportunity to view each alteration before saving and use the Move Point tool to make minor changes in the altered patterns;  Save each alteration without viewing - This option will alter the chosen style for each client measurement chart selected and then save the style.  You will not have the opportunity to view the alteration or make any changes to the client patterns prior to saving.  You can view each client’s file in the Pattern Viewer.  If the patterns need editing, you can open and edit client patterns from the Pattern Viewer in Pattern Design.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Set the desired line width for the client patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press Next and the Alter Patterns Screen will appear.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Add the Pattern Labels, if desired.  Pattern labels need to be added prior to altering the pattern.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To view and/or edit the client and base measurement charts, click on the Measurements tab.  Make any desired changes to the measurements and press the corresponding Save Chart button.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Alter button.  The patterns developed to fit the Base size will grow and shrink in the correct places to fit the Client measurements.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Once the patterns have been altered, use the Move Point tool under the Tools menu if minor changes are needed to true the altered pattern.  For substantial changes, save the client patterns and open them in Edit/Print Client Patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To reset the patterns and alter again, press the Reset button.  You can make changes to the Client measurements prior to altering again.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To hide the display of the tags, press the Hide Tags button.  The tags are not deleted only hidden making it easier to view and edit the altered patterns prior to saving.</li>" & vbCrLf
                ' This closes the first list before the saving steps begin, so the two lists show
                ' as separate blocks.
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' The second list covers saving for the single-chart and batch cases in turn.
                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">If only one Client Chart was selected, press the Save button to save the patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Client patterns are saved in the Cameo Styles\Patterns\Clients folder.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">If more than one client measurement chart was selected and the View alterations before saving batch option was selected, press Save to save the client patterns.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Next button to load the style again and the next Client Measurement Chart.  Repeat the alteration process for each chart selected.  </li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">If more than one client measurement chart was selected and the Save alterations before viewing batch option was selected, the alteration will be completed and saved for each selected Client chart.</li>" & vbCrLf

                ' The closing tag for the second list. Nothing else is appended to sBodyText in
                ' this Case after it.
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' Four images are placed here in order, and MTFSave1 is left for the final call,
                ' so five images appear in total. Their order on the page is the order of these
                ' assignments.
                sImageName = sImagePath & "MTFHelp\MTF5.png"
                sCaption = "Alter Patterns Setup"
                ' Trace for this topic: the calls inside the Case run with MTF5, MTF6, MTF8 and
                ' MTF7, and MTFSave1 follows after End Select.
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\MTF6.png"
                sCaption = "Alter Patterns Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' MTF8.png comes before MTF7.png, so the measurement charts picture comes before
                ' the final altered patterns, even though the file numbers run the other way.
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
                ' Whichever of the three names was passed, the body and the single MTF9 image are
                ' the same. That image is left for the final call, so nothing in this Case calls
                ' PlaceHelpImageBelow.
                sBodyText = sBodyText & "<div>Pattern Labels can be added to the client patterns during the alteration process.  Labels can include 10 custom lines of text and the pattern names and client names, as desired.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press Labels on the Alter Patterns screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Labels must be specified prior to altering the style.  The Labels function will be disabled once the Alter button has been pressed.  If you forget to add labels, press the Reset button to start again and enable the Labels button.</li>" & vbCrLf
                ' The limit of 10 lines repeats the number in the intro paragraph. Both are plain
                ' text, and changing one does not change the other.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Enter up to 10 pattern labels in the text boxes.  The first text box will contain the Style Number.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Set the font properties including font name, height, and rotation and choose the desired text justify setting.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select whether to include the Client Name as one of the labels and set whether to include the names of the patterns as labels.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select one or more patterns from the list box on the Labels screen to which to add the labels or check the Select All Patterns box.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Apply button and the press the Done button.</li>" & vbCrLf
                ' A NOTE can also sit inside a list item, as here. The label span comes first in
                ' the li and closes before the note text.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & "><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span> After labels have been added, you can select any of the labels and move them to a new location on the patterns.</li>" & vbCrLf
                ' This closes the eight-item list before the image assignment.
                sBodyText = sBodyText & "</ul>" & vbCrLf

                sImageName = sImagePath & "MTFHelp\MTF9.png"
                sCaption = "Pattern Labels"

            ' A single-paragraph page with no list. Its one image is placed by the call after End
            ' Select.
            Case "Saved Client Patterns"
                ' The backslashes in the folder name are literal. VB string literals have no
                ' escape sequences, so the path text appears exactly as typed.
                sBodyText = sBodyText & "<div>Client patterns are saved in the Cameo Styles\Patterns\Clients folder with the MTF file extension or with the DXF file extension if you exported to a DXF file.</div>" & vbCrLf

                ' This is the same file and caption as the last image of "Alter Patterns".
                sImageName = sImagePath & "MTFHelp\MTFSave1.png"
                sCaption = "Client Patterns Folder"

            ' The <strong> inside the intro div bolds the second and third sentences. The element
            ' opens and closes within this one literal, so it cannot leak into the list below.
            Case "Edit Client Patterns"
                sBodyText = sBodyText & "<div>Client patterns can be edited on the Made to Fit Edit screen. <strong>Only client patterns can be edited.  Base patterns cannot be edited.</strong></div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To edit client patterns, choose Edit Patterns from the Made to Fit screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Set the desired views.</li>" & vbCrLf
                ' <strong>Edit</strong> bolds the button name. The Print page uses the same markup
                ' for its Print button.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the style from the list box and press the <strong>Edit</strong> button.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">On the Edit Client Patterns screen, choose the pattern to edit from the list box.  The pattern selected will be ungrouped and ready for editing.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Editing tools and zooms have been provided under the Tools and Zooms menus.  See the chapter on Pattern Design for instructions on using each editing tool.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">You can also add style text, your company information, and company logo, if desired.  Press the Style Text button and select the desired text items.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">The Style Text blocks can be selected and moved to the desired location.  You can scale your company logo using the Scale tool under the Tools menu, if desired.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To group the Styles, choose Group Style Text from the tools menu.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To regroup all patterns prior to printing, press the Reset button.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Save button to save the edited patterns.  You can choose to save as a native Cameo file or as a standard AutoCAD DXF file.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Done button to return to the Made to Fit Home screen.</li>" & vbCrLf
                ' This closes the eleven-item list. The two image assignments follow.
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' MTF10 is placed here, and MTF11 is left for the final call.
                sImageName = sImagePath & "MTFHelp\MTF10.png"
                sCaption = "Edit Client Patterns Setup"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\MTF11.png"
                sCaption = "Edit Client Patterns"

            ' Same layout as the Edit page: an intro div, an eight-item list, and two images with
            ' the second left for the final call.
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

            ' The label spells "RePrint" with a capital P. Under case-sensitive matching, a caller
            ' passing "Reprint Client Patterns" lands in Case Else instead.
            Case "RePrint Client Patterns"
                sBodyText = sBodyText & "<div>Client patterns can be reprinted from the Made to Fit Print screen.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div>The Cameo Print screen automatically saves the layout of your patterns as seen on the Print screen each time you close the Print screen.  Reprint Patterns allows you to recall a style that has been previously printed and reprint it.  You can choose to print one or all patterns. </div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                ' The NOTE here is a standalone div between spacers and comes before the list, not
                ' after it as on other pages.
                sBodyText = sBodyText & "<div><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span> If settings for the printer you originally selected have changed since saving the selected print layout OR you have a different printer, the printer layout CANNOT reopen exactly the same as it was saved.</div>" & vbCrLf
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">To reprint client patterns, choose Print Patterns from the Made to Fit Home screen.</li>" & vbCrLf
                ' <strong>RePrint</strong> keeps the capital P used in the label, so the button
                ' name matches the page heading.
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the <strong>RePrint</strong> button on the toolbar.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the patterns to reprint.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Print button on the Reprint screen toolbar to open the patterns onto the Cameo Print screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Delete button on the Reprint screen toolbar to delete client patterns from the Reprint list.  <strong>This command CANNOT be undone.</strong></li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Press the Done button to return to the Made to Fit Home screen.</li>" & vbCrLf
                ' This closes the six-item list before the two image assignments.
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' MTF15 is placed here, and MTF16 is left for the final call.
                sImageName = sImagePath & "MTFHelp\MTF15.png"
                ' The caption names the screen where the RePrint button is found, matching the
                ' step that presses it.
                sCaption = "Reprint on Edit/Print Made to Fit Screen"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\MTF16.png"
                sCaption = "Reprint Client Patterns"

            ' This page has a three-item list. The first image caption describes a menu, and the
            ' second reuses the topic name as its caption.
            Case "Pattern Design Pattern Viewer"
                sBodyText = sBodyText & "<div>Client patterns can be opened and edited in Pattern Design via the Pattern Viewer.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Launch Pattern Design from the Cameo Home screen Pattern Manager.</li>" & vbCrLf

                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Choose New Design on the Pattern Design Home screen.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Select the style from the list box, choose to open Client Patterns, and press the Open button.</li>" & vbCrLf

                ' The two blank source lines inside the list add nothing to the HTML, so the three
                ' items sit together.
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' PatternViewer2 is placed here, and PatternViewerMTF is left for the final call.
                sImageName = sImagePath & "MTFHelp\PatternViewer2.png"
                sCaption = "Pattern Design File Menu"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\PatternViewerMTF.png"
                sCaption = "Pattern Design Pattern Viewer"

            ' This is the only topic whose image paths leave MTFHelp for a learning subfolder.
            ' Both of its images come from the same fitmodels folder.
            Case "Fit Models"
                sBodyText = sBodyText & "<div>If you are going to be creating patterns to use in Made to Fit or Grading, you will first need to determine who will be your fit models.</div>" & vbCrLf

                sBodyText = sBodyText & "<ul class=" & Chr(34) & "list-body" & Chr(34) & ">" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Your fit model provides the measurements for the base measurement chart that will be used to draft the initial patterns for all of your styles.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Fitting the fit garments to your fit model is <strong>ABSOLUTELY CRITICAL</strong> to the success of the patterns you alter to fit your clients or create in your standard size ranges.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Once perfected, these body measurements and fit and design settings should then be used to create the base  patterns you will alter in Made to Fit or grade in Grading.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">Your fit model can be anyone appropriate for the types of patterns you wish to create.  It can be yourself, your best friend, or a dress form.</li>" & vbCrLf
                ' The next item applies this rule. Sizes 6 through 24 are ten sizes, more than
                ' five, so there are two fit models. Size 10 sits in the middle of the lower half
                ' (6 to 14) and size 20 in the middle of the upper half (16 to 24).
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">If you wish to create patterns in a range of more than 5 sizes, you will need at least two fit models - one in the middle of the lower size range and one in the middle of the upper size range.</li>" & vbCrLf
                sBodyText = sBodyText & "<li class=" & Chr(34) & "blue-marker" & Chr(34) & ">For instance, if you are creating sizes 6, 8, 10, 12, 14, 16, 18, 20, 22, 24, your fit models should be the size 10 and the size 20.  This will ensure that when graded or altered, the patterns do not become too distorted.</li></li>" & vbCrLf
                sBodyText = sBodyText & "</ul>" & vbCrLf

                ' The NOTE follows the closed list as its own div, like the one on the Arrange
                ' Patterns page.
                sBodyText = sBodyText & "<div><span class=" & Chr(34) & "txt-dkred" & Chr(34) & "><strong>NOTE:  </strong></span>Review the article - Determining Your Fit Models - for additional details.</div>" & vbCrLf

                ' These names use forward slashes and a lowercase folder, unlike the backslash
                ' MTFHelp names. The path is handed to PlaceHelpImageBelow exactly as built.
                sImageName = sImagePath & "learning/fitmodels/fitmodels.png"
                sCaption = "Fit Models"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' fitgarments.png is left for the final call, so this page shows two images,
                ' fitmodels.png and then fitgarments.png.
                sImageName = sImagePath & "learning/fitmodels/fitgarments.png"
                sCaption = "Fit Garments"

            ' This topic has no body text, only 22 screenshots. The first 21 are placed inline in
            ' the order listed, and Tags22 is placed by the final call. Inserting a new image
            ' before Tags22 needs no other change, but adding one after it does.
            Case "Suggested Tags", "Tags"
                ' Trace: with sHelpItem "Tags" the heading reads Tags, and the first call places
                ' Tags1.png with "Bodice Tags". "Suggested Tags" gives the same 22 images under a
                ' different heading.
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

                ' Tags5 and Tags6 cover one-piece and two-piece sleeves in that order. Captions
                ' and file numbers move together here, so swapping two images means swapping both
                ' lines of each pair.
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

                ' Tags13 and Tags14 pair a raglan bodice with its raglan sleeve, and Tags15
                ' follows with the kimono sleeve.
                sImageName = sImagePath & "MTFHelp\Tags13.png"
                sCaption = "Raglan Bodice Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags14.png"
                sCaption = "Raglan Sleeve Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags15.png"
                sCaption = "Kimono Sleeve Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' Tags16 through Tags18 cover neckline, waistline and armhole facings, in that
                ' order.
                sImageName = sImagePath & "MTFHelp\Tags16.png"
                sCaption = "Neckline Facing Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags17.png"
                sCaption = "Waistline Facing Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags18.png"
                sCaption = "Armhole Facing Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' Tags19 and Tags20 both show yoked seams, one tagged as a dart equivalent and one
                ' as a decorative line. The Important note on the Attach Tags page draws the same
                ' distinction.
                sImageName = sImagePath & "MTFHelp\Tags19.png"
                sCaption = "Yoked Seam/Dart Equivalent Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "MTFHelp\Tags20.png"
                sCaption = "Yoked Seam/Decorative Line Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' Tags21 and Tags22 show the same princess seam both ways: as a dart equivalent
                ' here and as a styleline in the last image.
                sImageName = sImagePath & "MTFHelp\Tags21.png"
                sCaption = "Princess Seams as Dart Equivalent Tags"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' This is the last tag image. It stays in sImageName and sCaption for the shared
                ' call after End Select.
                sImageName = sImagePath & "MTFHelp\Tags22.png"
                ' Together with the 21 calls above, the shared call brings this page to 22 images,
                ' the most of any topic.
                sCaption = "Princess Seams as Styleline Tags"

            ' Any name not listed above ends up here, including misspelled names and empty
            ' strings. The heading written before the Select still shows the name that was passed.
            Case Else
                ' With sHelpItem Nothing or "", the & operator treats it as an empty string. The
                ' heading div then holds an empty <strong></strong> and shows no text, so this
                ' prompt is the first visible line.
                sBodyText = sBodyText & "<div><span class=" & Chr(34) & "txt-lg" & Chr(34) & ">Please select a help topic from the list.</span></div>" & vbCrLf
                ' Two spacers here give a double blank line before the welcome picture, where
                ' other pages use a single spacer.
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
            ' This call is shared by every Case. Among the 23 listed names, the pages reached by
            ' all but "Made to Fit Tasks" get their last image here, and any unlisted name gets
            ' the welcome picture.
            Call PlaceHelpImageBelow(sImageName, sCaption)

        End If

    End Sub

#End Region

End Module
