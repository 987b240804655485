' Builds the HTML body for specification-sheet help topics and picks the screenshots that go with
' them. GetSpecsHelpItem appends a bold heading with the topic name to the caller's sBodyText. It
' then appends a block of divs chosen by exact match on the topic string, and leaves an image path
' and caption in the shared sImageName and sCaption variables. Each path is sImagePath plus a
' subfolder and file name. At the end, any non-empty path is passed to PlaceHelpImageBelow with
' its caption. Two topics hand over a first image partway through their case, then overwrite the
' shared variables with a second one.
Option Strict Off
Option Explicit On

Imports CADEngineCameo.NET
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Module modHelp

    '------------------------------------------------
    '   SPEC SHEET
    '------------------------------------------------
    Friend Sub GetSpecsHelpItem(ByVal sHelpItem As String, ByRef sBodyText As String)

        ' Clearing both shared variables first matters because the Federal Stitch Types case sets
        ' no image. With them empty, the check at the end skips placement, and no path or caption
        ' left over from an earlier call is shown again.
        sImageName = ""
        sCaption = ""

        ' sBodyText is passed ByRef and only ever appended to, so whatever the caller already
        ' built stays in front of this topic. The divs holding only a non-breaking space act as
        ' blank spacer lines.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
        ' The heading echoes sHelpItem exactly as passed, so aliases such as Costing and Cost
        ' Sheets share one body but show different headings.
        sBodyText = sBodyText & "<div><span class=""txt-lg txt-dkblue""><strong>" & sHelpItem & "</strong></span></div>" & vbNewLine
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine

        ' Topics match only these literal strings; any other text falls through to Case Else.
        Select Case sHelpItem
            ' The overview topic repeats the opening paragraphs of the garment, sewing, pattern
            ' and cost topics word for word, so a wording change to any of them has to be made in
            ' both places.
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
                ' Paths are built by plain concatenation with a relative part that has no leading
                ' separator, so sImagePath must already end with one; a prefix of C:\Help\ gives
                ' C:\Help\Specs\CameoSpecHome.png.
                sImageName = sImagePath & "Specs\CameoSpecHome.png"
                sCaption = "Specification Sheets on Cameo Home Screen"

            ' Single-image topics only set sImageName and sCaption here; the image is handed over
            ' by the shared check after End Select, once all body text for the topic has been
            ' appended.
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
                ' The first image has to be handed over here, before the two assignments below
                ' overwrite sImageName and sCaption; moving this call after them would drop the
                ' Pattern Specifications screenshot and pass only the trim one.
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                ' This second pair is handed to PlaceHelpImageBelow by the check after End Select,
                ' so it always goes after the pattern screenshot.
                sImageName = sImagePath & "Specs\PatternSpecs2.png"
                sCaption = "Trim Specifications"

            Case "Sewing Specifications"
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Sewing Specification Sheets</strong></span> provide a detailed list of all garment construction operations and sequencing as well as federal seam classifications for each operation.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>See Sewing Specs in Learning Cameo for instructions.</div>" & vbNewLine
                sImageName = sImagePath & "Specs\SewSpec.png"
                sCaption = "Sewing Specifications Sheet"

            ' Costing and Cost Sheets are two names for one topic and produce identical body text
            ' and image.
            Case "Costing", "Cost Sheets"
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>Cost sheets</strong></span> incorporate both direct and indirect materials and labor cost, indirect expenses, and gross margin to provide an overall style cost.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>See Cost Sheets in Learning Cameo for instructions.</div>" & vbNewLine
                sImageName = sImagePath & "Specs\CostingSpec.png"
                sCaption = "Cost Sheet"

            ' Same two-step order as Pattern Specifications: the selection image is handed over
            ' immediately and the creation image is left in the shared variables for the final
            ' check.
            Case "Templates", "Spec Templates"
                sBodyText = sBodyText & "<div>The Style Manager module ships with templates for most garment types.  You can mix and match templates and add and delete template items to create custom templates for your spec sheets.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>See Templates in Learning Cameo for instructions.</div>" & vbNewLine
                sImageName = sImagePath & "Specs\Templates1.png"
                sCaption = "Template Selection"
                If sImageName <> "" Then
                    PlaceHelpImageBelow(sImageName, sCaption)
                End If
                sImageName = sImagePath & "Specs\Templates2.png"
                sCaption = "Template Creation"

            ' The only case that assigns no image; the content is a fixed list where each stitch
            ' class is a div heading followed, when it has members, by a ul of its numbered stitch
            ' types.
            Case "Federal Stitch Types"
                sBodyText = sBodyText & "<div>There are seven basic classes of stitches identified by the Federal Specifications Board.  These classes are:</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>100 Single Thread Chainstitch</div>" & vbNewLine
                ' list-body and blue-marker are CSS class names, so the page that displays this
                ' HTML has to define them for the lists to get their styling.
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">101 Single Thread Chainstitch</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">103 Single Thread Blindstitch</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">104 Saddle(Stitch)</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine
                ' The 200 and 700 classes carry no sub-list; 200 is followed by a spacer div
                ' instead, and 700 ends the topic.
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
                sBodyText = sBodyText & "<div>700 Single Thread Lockstitches</div>" & vbNewLine

            ' Unrecognised topics get a prompt instead of content, plus the general welcome image
            ' from the SysMgrHelp folder rather than the Specs folder.
            Case Else
                sBodyText = sBodyText & "<div><span class=""txt-lg"">Please select a help topic from the list.</span></div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sImageName = sImagePath & "SysMgrHelp\CameoWelcome.png"
                ' The caption is set empty explicitly so the welcome image is handed over without
                ' one.
                sCaption = ""

        End Select

        ' Single point where the last image chosen by the case is handed to PlaceHelpImageBelow;
        ' the empty check is what lets the stitch-types topic finish with text only.
        If sImageName <> "" Then
            PlaceHelpImageBelow(sImageName, sCaption)
        End If

    End Sub

End Module
