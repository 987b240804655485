' Builds a one-page HTML help document for a single body measurement and writes it to the file
' named by gsMeasHelpHTML, replacing its contents. GenerateMeasuresHelpHTML serves the main list,
' keyed by giMeasIndex, and GenerateOptionalMeasuresHelpHTML serves the optional list, keyed by
' its iMeas argument. Each one clears the shared module string sBodyText, appends the head and
' header, then lets GetMeasureItem or GetOptionalMeasureItem choose step text and a picture by
' index and udtGlobal.BodyType. The two image helpers append straight onto sBodyText, so the
' output stays in order only when they run inside a Generate routine.
Imports System.IO

Module modMeasureHelp
    ''' <summary>
    ''' Page text under construction, shared by every routine here. Each Generate routine clears it
    ''' first, and the two image helpers append to it directly rather than to any argument, so the
    ''' order of calls is the order of the output.
    ''' </summary>
    Dim sBodyText As String = ""
    ''' <summary>
    ''' File name of the picture chosen for the current measurement. An empty value means no case
    ''' matched and no picture row is written. It is reset at the start of each item routine so a
    ''' name from an earlier page cannot carry over.
    ''' </summary>
    Dim sImageName As String = ""
    ''' <summary>
    ''' Body-type folder under udtImagePath.Measurements, ending in a backslash so an image file
    ''' name can be appended directly, e.g. the Measurements path followed by Men\ and then
    ''' MaleNeck.png.
    ''' </summary>
    Dim sImagePath As String = ""

    ' ---------------------------------------------------------------------------------------------------------
    ' Function to Generate Measures Help
    ' ---------------------------------------------------------------------------------------------------------
    Friend Sub GenerateMeasuresHelpHTML()
        Dim sType As String = ""
        Dim sSubType As String = ""
        Dim iWidth As Int32
        Dim iHeight As Int32

        ' Clearing the shared text is required, because otherwise the previous page would stay
        ' ahead of this one and be written to the file again. The steps below build a single
        ' table: a header cell holding the measurement label and the blue border row, then one
        ' body cell holding the step text and the picture rows.
        sBodyText = ""

        'Add Doctype
        sBodyText &= "<!doctype html>" & vbNewLine
        sBodyText &= "<html>" & vbNewLine

        'Start HTML Head Tag 
        sBodyText &= "<head>" & vbNewLine
        ' The title is the same for every measurement; only the visible label in the header cell
        ' changes.
        sBodyText &= "<title>Measurements Help</title>" & vbNewLine
        ' Asks Internet Explorer to render with its newest engine, and with Chrome Frame where
        ' present, rather than falling back to a compatibility mode.
        sBodyText &= "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & " >" & vbNewLine
        sBodyText &= "<meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=utf-8" & Chr(34) & ">" & vbNewLine
        ' The stylesheet is linked by a relative name, so measure_help.css must sit beside the
        ' written HTML file for the textHeader, textLabel, textStep and center classes to take
        ' effect.
        sBodyText &= "<link href=measure_help.css rel=" & Chr(34) & "stylesheet" & Chr(34) & " type=" & Chr(34) & "text/css" & Chr(34) & ">" & vbNewLine
        sBodyText &= "</head>" & vbNewLine

        'Start HTML Body Tag
        sBodyText &= "<body>" & vbNewLine

        'Start Main Table
        sBodyText &= "<table>" & vbNewLine

        'Start Header Row
        sBodyText &= "<tr>" & vbNewLine
        ' The header cell spans three columns, while the optional page's header spans two.
        sBodyText &= "<td class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbNewLine

        'Add Page Header
        Select Case giMeasIndex
            ' The label follows giMeasIndex alone, not the body type, so for example index 19
            ' titles the page Bra Cup Size even for a child, whose body then gets no text. Indices
            ' 20 to 22, or any other value not listed, match no case and leave the header without
            ' a label, but the rest of the page is still built and written.
            Case 1
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Chest Circumference:</div>" & vbNewLine
            Case 2
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Back Length</div>" & vbNewLine
            Case 3
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Shoulder Width</div>" & vbNewLine
            Case 4
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Back Shoulder Slope</div>" & vbNewLine
            Case 5
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Neck Circumference</div>" & vbNewLine
            Case 6
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Waist Circumference</div>" & vbNewLine
            Case 7
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Hip Circumference</div>" & vbNewLine
            Case 8
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Crotch Length</div>" & vbNewLine
            Case 9
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Shoulder to Wrist</div>" & vbNewLine
            Case 10
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Bicep Circumference</div>" & vbNewLine
            Case 11
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Height</div>" & vbNewLine
            Case 23
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Weight</div>" & vbNewLine
            Case 24
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Seated Figure</div>" & vbNewLine
            Case 25
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Age</div>" & vbNewLine
            Case 19
                ' From here the bust and bra labels are appended without a line break, so they
                ' share a source line with the following tag; this changes only the file layout,
                ' not the rendered page.
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Bra Cup Size</div>"
            Case 12
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Bust Depth</div>"
            Case 13
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Bust Point</div>"
            Case 14
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Bra Bust Circumference </div>"
            Case 15
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Bra Bust Point</div>"
            Case 17
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Bust Curve</div>"
            Case 16
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Bust Mound</div>"
            Case 18
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Bust Radius</div>"
        End Select

        'Add Page Top Border Image 
        PlaceMeasHelpBorderImage("images/grdBlue.png")

        'End Header Row
        sBodyText &= "</td>" & vbNewLine
        ' The header row closes only after the border helper has appended its own row, so the blue
        ' border markup sits inside the header cell.
        sBodyText &= "</tr>" & vbNewLine

        '************** Start Main Body Elements *******************************
        '    Measurements Body
        'Start Main Body Row
        sBodyText &= "<tr>" & vbNewLine
        ' This cell is the container for everything GetMeasureItem appends: first the step text,
        ' then the green border row and the picture row.
        sBodyText &= "<td>" & vbNewLine

        'Add Step Text
        'Select sMeasures Element
        If gbShowAllMeasuresEntries = False Then
            ' Passing the module field ByRef gives the item routine the same storage the image
            ' helpers append to, so the text and the pictures come out in one sequence. When
            ' gbShowAllMeasuresEntries is True this call is skipped and the body cell is written
            ' empty, leaving only the title and the blue border.
            GetMeasureItem(sBodyText)
        End If

        sBodyText &= "</td>" & vbNewLine
        ' Closes the body row opened above; the image helpers have already closed their own rows
        ' by this point.
        sBodyText &= "</tr>" & vbNewLine

        'End  Body Row
        '********************* End Main Body Elements ********************


        'End Main Table
        sBodyText &= "</table>"

        'End HTML Body Tag
        sBodyText &= "</body>"

        'End HTML Tag
        sBodyText &= "</html>"

        'Write the Help HTML file
        Using MeasHelp As New StreamWriter(gsMeasHelpHTML, False)
            ' Opening with append set to False replaces any existing file at gsMeasHelpHTML. The
            ' Using block disposes the writer, which flushes the text to disk, even if WriteLine
            ' throws. A failure to open the path, such as a missing folder, propagates to the
            ' caller.
            With MeasHelp
                ' The whole page goes out in one write, and WriteLine adds a single line break
                ' after the closing html tag.
                .WriteLine(sBodyText)
            End With
        End Using
    End Sub
    ' ---------------------------------------------------------------------------------------------------------
    ' End of GenerateMeasuresHelpHTML
    ' ---------------------------------------------------------------------------------------------------------

    ' ---------------------------------------------------------------------------------------------------------
    ' Measurements Help Items
    ' ---------------------------------------------------------------------------------------------------------
    Friend Sub GetMeasureItem(ByRef sBodyText As String)
        ' Works in two steps: choose the picture folder by body type, then choose the instruction
        ' text and image name by body type and giMeasIndex, appending the text at once. The
        ' picture row is added only afterwards, and only if a case set a name, so it always
        ' follows the text. If this routine is called with a string other than the module field,
        ' the text goes to that argument while the picture rows still go to the module field.
        ' Clearing the name here keeps an unmatched index from reusing the previous page's
        ' picture.
        sImageName = ""

        'Select Image Path based on body type
        Select Case udtGlobal.BodyType
            ' Any body type other than Children or Men falls to the Women folder, matching the
            ' Case Else branch of the text selection below.
            Case BodyType.Children
                sImagePath = udtImagePath.Measurements & "Children\"
            Case BodyType.Men
                sImagePath = udtImagePath.Measurements & "Men\"
            Case Else
                sImagePath = udtImagePath.Measurements & "Women\"
        End Select

        'Select the measuremnt based on its body type and index
        Select Case udtGlobal.BodyType
            ' Men support indices 1 to 11 and 24 only. The bust, bra, weight and age indices fall
            ' through with no text and no picture, so the body cell stays empty under a titled
            ' header.
            Case BodyType.Men
                ' Case order does not matter, since each index appears once per branch. Example:
                ' Men with index 5 appends the neck text and sets MaleNeck.png, giving a picture
                ' path of the Measurements folder plus Men\MaleNeck.png.
                Select Case giMeasIndex
                    Case 24
                        sImageName = "MaleSeatedFigure.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">Check the Seated Figure option to provide pattern adaptations for individuals in wheel chairs or with mobility issues.  See the article on Adaptive Patterns on the Help Screen Articles tab.</div>" & vbNewLine
                    Case 1
                        sImageName = "MaleChest.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement taken around the chest, crossing the bust points, and PARALLEL to the floor.</div>" & vbNewLine
                    Case 2
                        sImageName = "MaleCb.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">Waistline should be marked PARALLEL to the floor. Measure  from the protruding bone at the back of the neck to the waistline.  Center Back Length should be approximately 1.5 longer than the Center Front Length.</div>" & vbNewLine
                    Case 3
                        sImageName = "MaleBWidth.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement taken from shoulder point to shoulder point across the back of the body.   The Back Shoulder Width should be about .5 inches to 2 inches longer than the Front Shoulder Width.</div>" & vbNewLine
                    Case 4
                        sImageName = "MaleBSlope.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">From the shoulder point to the waist.  This measurement is usually 1 to 1.5 longer than center back.</div>" & vbNewLine
                    Case 5
                        sImageName = "MaleNeck.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement taken around the neck.  This measurement will be approximately 16 inches for the average man.  This measurement is taken high around the middle of the neck.</div>" & vbNewLine
                    Case 6
                        sImageName = "MaleWaist.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement taken around the natural waist and PARALLEL to the floor.</div>" & vbNewLine
                    Case 7
                        sImageName = "MaleHip.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement taken around the hip at its fullest point and PARALLEL to the floor.  If the circumference around the thighs is larger than around the hip, use the larger measurement.</div>" & vbNewLine
                    Case 8
                        sImageName = "MaleCrotchLength.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">Measured from the center front at waist through the legs to the center back at waist.</div>" & vbNewLine
                    Case 11
                        sImageName = "MaleHeight.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">Measured from the top of the head to the bottom of the feet without shoes.</div>" & vbNewLine
                    Case 9
                        sImageName = "MaleShWrist.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement is taken from the shoulder point down the arm to the wrist bone with the elbow slightly bent.</div>" & vbNewLine
                    Case 10
                        sImageName = "MaleBicep.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">Around the fullest part of the upper arm with the arm bent slightly.</div>" & vbNewLine
                End Select
            ' Children support indices 1 to 11, 24 and the age entry 25. The weight and all bust
            ' and bra indices produce nothing.
            Case BodyType.Children
                Select Case giMeasIndex
                    Case 1
                        sImageName = "ChildChest.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Chest measurement is taken around the chest, crossing the bust points, and PARALLEL to the floor.</div>" & vbNewLine
                    Case 2
                        sImageName = "ChildCb.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">With the waistline be marked PARALLEL to the floor, measure Center Back Length from the protruding bone at the back of the neck to the waistline.  The Center Back Length should be approximately 1.5 longer than the Center Front Length.</div>" & vbNewLine
                    Case 4
                        sImageName = "ChildBSlope.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Back Shoulder Slope measurement is taken from the shoulder point to the waist.  This measurement is usually .5 to 1 longer than center back.</div>" & vbNewLine
                    Case 3
                        sImageName = "ChildBWidth.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Back Shoulder Width measurement taken from shoulder point to shoulder point across the back of the body.   The Back Shoulder Width should be about .5 inches to 2 inches longer than the Front Shoulder Width.</div>" & vbNewLine
                    Case 5
                        sImageName = "ChildNeck.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Neck Circumference measurement taken around the neck.  This measurement will be approximately 13 inches for the average woman.  This measurement is taken high around the middle of the neck.</div>" & vbNewLine
                    Case 6
                        sImageName = "ChildWaist.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Waist Circumference measurement taken around the natural waist and PARALLEL to the floor.</div>" & vbNewLine
                    Case 7
                        sImageName = "ChildHip.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Hip Circumference measurement taken around the hip at its fullest point and PARALLEL to the floor.  If the circumference around the thighs is larger than around the hip, use the larger measurement.</div>" & vbNewLine
                    Case 8
                        sImageName = "ChildCrotchLength.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Crotch Length is measured from the center front at waist through the legs to the center back at waist.</div>" & vbNewLine
                    Case 9
                        sImageName = "ChildShWrist.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Shoulder to Wrist measurement is taken from the shoulder point down the arm to the wrist bone with the elbow slightly bent.</div>" & vbNewLine
                    Case 10
                        sImageName = "ChildBicep.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Bicep Circumference measurement is taken around the fullest part of the upper arm with the arm bent slightly.</div>" & vbNewLine
                    Case 11
                        sImageName = "ChildHeight.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Height is measured from the top of the head to the bottom of the feet without shoes.</div>" & vbNewLine
                    Case 24
                        sImageName = "ChildSeatedFigure.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">Check the Seated Figure option to provide pattern adaptations for individuals in wheel chairs or with mobility issues.  See the article on Adaptive Patterns on the Help Screen Articles tab.</div>" & vbNewLine
                    ' The age entry exists only in this branch, so other body types get the Age
                    ' title with no text or picture.
                    Case 25
                        sImageName = "ChildAge.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">Select the age of the child.</div>" & vbNewLine
                End Select
            ' Every other body type gets the widest set, indices 1 to 19 plus 23 and 24; only the
            ' age index 25 goes unmatched.
            Case Else
                ' Example: a woman with index 19 appends the bra cup text and sets BraSize.png, so
                ' the picture path becomes the Measurements folder plus Women\BraSize.png.
                Select Case giMeasIndex
                    Case 1
                        sImageName = "FemaleChest.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Chest measurement is taken around the chest, crossing the bust points, and PARALLEL to the floor.</div>" & vbNewLine
                    Case 2
                        sImageName = "FemaleCb.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">With the waistline be marked PARALLEL to the floor, measure Center Back Length from the protruding bone at the back of the neck to the waistline.  The Center Back Length should be approximately 1.5 longer than the Center Front Length.</div>" & vbNewLine
                    Case 3
                        sImageName = "FemaleBWidth.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Back Shoulder Width measurement taken from shoulder point to shoulder point across the back of the body.   The Back Shoulder Width should be about .5 inches to 2 inches longer than the Front Shoulder Width.</div>" & vbNewLine
                    Case 4
                        sImageName = "FemaleBSlope.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">From the shoulder point to the waist.  This measurement is usually 1 to 1.5 longer than center back.</div>" & vbNewLine
                    Case 5
                        sImageName = "FemaleNeck.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Neck Circumference measurement taken around the neck.  This measurement will be approximately 13 inches for the average woman.  This measurement is taken high around the middle of the neck.</div>" & vbNewLine
                    Case 6
                        sImageName = "FemaleWaist.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Waist Circumference measurement taken around the natural waist and PARALLEL to the floor.</div>" & vbNewLine
                    Case 7
                        sImageName = "FemaleHip.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Hip Circumference measurement taken around the hip at its fullest point and PARALLEL to the floor.  If the circumference around the thighs is larger than around the hip, use the larger measurement.</div>" & vbNewLine
                    Case 8
                        sImageName = "FemaleCrotchLength.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Crotch Length is measured from the center front at waist through the legs to the center back at waist.</div>" & vbNewLine
                    Case 9
                        sImageName = "FemaleShWrist.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement is taken from the shoulder point down the arm to the wrist bone with the elbow slightly bent.</div>" & vbNewLine
                    Case 10
                        sImageName = "FemaleBicep.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Bicep Circumference measurement is taken around the fullest part of the upper arm with the arm bent slightly.</div>" & vbNewLine
                    Case 11
                        sImageName = "FemaleHeight.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The Height is measured from the top of the head to the bottom of the feet without shoes.</div>" & vbNewLine
                    ' Weight has text only in this branch. For Men and Children, index 23 gets the
                    ' Weight title but an empty body.
                    Case 23
                        sImageName = "FemaleWeight.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">Enter Weight here for information purposes only.  Weight does not affect how patterns draft.</div>" & vbNewLine
                    Case 19
                        ' Unlike the other names in this branch, the bra size picture has no
                        ' Female prefix, so the file in the Women folder must be named exactly
                        ' BraSize.png.
                        sImageName = "BraSize.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">Retail Bra Cup Size is used to calculate the size of the side bust dart and adjustments needed to allow for the size of the breasts.</div>" & vbNewLine
                    Case 24
                        sImageName = "FemaleSeatedFigure.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">Check the Seated Figure option to provide pattern adaptations for individuals in wheel chairs or with mobility issues.  See the article on Adaptive Patterns on the Help Screen Articles tab.</div>" & vbNewLine
                    Case 18
                        sImageName = "FemaleBustRadius.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">From the ribcage directly under the breast over the bust mound to the apex of the breast.  This measurement should be taken while bending over and wearing your best fitting bra.</div>" & vbNewLine
                    Case 14
                        sImageName = "FemaleBraBust.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">Around the fullest part of the bust following the contours of the breasts and parallel to the floor.  This measurement should be taken while wearing your best fitting bra.</div>" & vbNewLine
                    Case 15
                        sImageName = "FemaleBraBustPt.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">From the center front at the breast bone over the curve of the breast to the nipple.  This measurement should be taken while wearing your best fitting bra.</div>" & vbNewLine
                    Case 17
                        sImageName = "FemaleBustCurve.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">From the center front at the breast bone around and under the breast to sideseam.  This measurement can be the measurement of the desired underwire.  This measurement should be taken without a bra on.</div>" & vbNewLine
                    Case 12
                        sImageName = "FemaleBustDepth.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">From the shoulder at the neck intersection to the apex of the bust.</div>" & vbNewLine
                    Case 16
                        sImageName = "FemaleBustMound.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">From the breastbone at center front (between the breasts) around the fullest part of the breast and across the nipple to the side of the body where the breast flesh ends.  This measurement should be taken while bending over and wearing your best fitting bra.</div>" & vbNewLine
                    Case 13
                        sImageName = "FemaleBustPt.png"
                        sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">From bust apex to bust apex.</div>" & vbNewLine
                End Select
        End Select

        'Place the measurement Image 
        If sImageName <> "" Then PlaceMeasureImageBelow(sImagePath & sImageName)

    End Sub
    ' ---------------------------------------------------------------------------------------------------------
    ' End of GetMeasureItem
    ' ---------------------------------------------------------------------------------------------------------

    ' ---------------------------------------------------------------------------------------------------------
    ' Optional Measurements Generate Optional Measures Help
    ' ---------------------------------------------------------------------------------------------------------
    Friend Sub GenerateOptionalMeasuresHelpHTML(ByVal iMeas As Int32)
        Dim sType As String = ""
        Dim sSubType As String = ""
        Dim iWidth As Int32
        Dim iHeight As Int32

        ' Uses the same page skeleton as GenerateMeasuresHelpHTML, but the measurement comes from
        ' iMeas rather than giMeasIndex and the header spans two columns. There is no show-all
        ' check, so the body is always filled. Clearing sBodyText first keeps the previous page
        ' out of this one.
        sBodyText = ""

        'Add Doctype
        sBodyText &= "<!doctype html>" & vbNewLine
        sBodyText &= "<html>" & vbNewLine

        'Start HTML Head Tag 
        sBodyText &= "<head>" & vbNewLine
        sBodyText &= "<title>Measurements Help</title>" & vbNewLine
        sBodyText &= "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & " >" & vbNewLine
        sBodyText &= "<meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=utf-8" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<link href=measure_help.css rel=" & Chr(34) & "stylesheet" & Chr(34) & " type=" & Chr(34) & "text/css" & Chr(34) & ">" & vbNewLine
        sBodyText &= "</head>" & vbNewLine

        'Start HTML Body Tag
        sBodyText &= "<body>" & vbNewLine

        'Start Main Table
        sBodyText &= "<table>" & vbNewLine

        'Start Header Row
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine

        'Add Page Header
        Select Case iMeas
            ' iMeas numbers the optional list on its own, so index 1 here is Center Back/Top
            ' Length, not the Chest entry of the main page. Values outside 1 to 10 leave the
            ' header without a label.
            Case 1
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Back/Top Length</div>" & vbNewLine
            Case 2
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Back/Knee Length</div>" & vbNewLine
            Case 3
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Center Back/Floor Length</div>" & vbNewLine
            Case 4
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pant Inseam Length</div>" & vbNewLine
            Case 5
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Knee Depth</div>" & vbNewLine
            Case 6
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Sideseam to Floor Length</div>" & vbNewLine
            Case 7
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Under Bust Circumference</div>" & vbNewLine
            Case 8
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Low Waist Circumference</div>" & vbNewLine
            Case 9
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Underarm to Elbow Length</div>" & vbNewLine
            Case 10
                sBodyText &= "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Underarm to Wrist Length</div>" & vbNewLine
        End Select

        'Add Page Top Border Image 
        PlaceMeasHelpBorderImage("images/grdBlue.png")

        'End Header Row
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        '************** Start Main Body Elements *******************************
        '    Measurements Body
        'Start Main Body Row
        sBodyText &= "<tr>" & vbNewLine
        ' This body cell receives the step text and the picture rows that GetOptionalMeasureItem
        ' and PlaceMeasureImageBelow append through the shared module text.
        sBodyText &= "<td>" & vbNewLine

        'Add Step Text
        'Select sMeasures Element
        GetOptionalMeasureItem(sBodyText, iMeas)

        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'End  Body Row
        '********************* End Main Body Elements ********************


        'End Main Table
        sBodyText &= "</table>"

        'End HTML Body Tag
        sBodyText &= "</body>"

        'End HTML Tag
        sBodyText &= "</html>"

        'Write the Help HTML file
        Using MeasHelp As New StreamWriter(gsMeasHelpHTML, False)
            ' Writes to the same gsMeasHelpHTML as the main page, so whichever Generate routine
            ' ran last decides what the file holds.
            With MeasHelp
                .WriteLine(sBodyText)
            End With
        End Using
    End Sub
    ' ---------------------------------------------------------------------------------------------------------
    ' End of GenerateOptionalMeasuresHelpHTML
    ' ---------------------------------------------------------------------------------------------------------

    ' ---------------------------------------------------------------------------------------------------------
    ' Optional Measurements Measurements Help Items
    ' ---------------------------------------------------------------------------------------------------------
    Friend Sub GetOptionalMeasureItem(ByRef sBodyText As String, ByVal iMeas As Int32)
        ' Only the folder depends on the body type. The file name and the text depend on iMeas
        ' alone, so each body-type folder needs its own copy of every name below, e.g.
        ' Men\Underbust.png for a man with iMeas 7; otherwise the existence check in
        ' PlaceMeasureImageBelow silently drops the picture. An index outside 1 to 10 leaves the
        ' name empty and appends nothing.
        sImageName = ""

        'Select Image Path based on body type
        Select Case udtGlobal.BodyType
            Case BodyType.Children
                sImagePath = udtImagePath.Measurements & "Children\"
            Case BodyType.Men
                sImagePath = udtImagePath.Measurements & "Men\"
            Case Else
                sImagePath = udtImagePath.Measurements & "Women\"
        End Select

        'Select the measuremnt based on its index
        Select Case iMeas
            ' Each case both appends the instruction div and sets the image name, so the text is
            ' written even when the image file turns out to be missing.
            Case 1
                sImageName = "CBTopLength.png"
                sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement taken from center back at neck to the desired top length along the back of body.</div>" & vbNewLine
            Case 2
                sImageName = "CBKneeLength.png"
                sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement taken from center back at neck to the knee along the back of body.</div>" & vbNewLine
            Case 3
                sImageName = "CBFloorLength.png"
                sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement taken from center back at neck to the floor along the back of body.</div>" & vbNewLine
            Case 4
                sImageName = "InseamLength.png"
                sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement taken from the crotch to the ankle along the inside of the leg.</div>" & vbNewLine
            Case 5
                sImageName = "KneeDepth.png"
                sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement take from the natural waist to the knee.</div>" & vbNewLine
            Case 6
                sImageName = "SideseamFloor.png"
                sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement taken from the natural waist to the floor along the side of the body.</div>" & vbNewLine
            Case 7
                sImageName = "Underbust.png"
                sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement taken around the rib cage directly under the breasts and PARALLEL to the floor.</div>" & vbNewLine
            Case 8
                sImageName = "LowWaistCir.png"
                sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement taken around the body between the waist and hip and PARALLEL to the floor.</div>" & vbNewLine
            Case 9
                sImageName = "ElbowLength.png"
                sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement taken from the underarm to the elbow.</div>" & vbNewLine
            Case 10
                sImageName = "WristLength.png"
                sBodyText &= "<div class=" & Chr(34) & "textStep" & Chr(34) & ">The measurement taken from the underarm to the wrist with the elbow bent.</div>" & vbNewLine
        End Select

        'Place the measurement Image 
        If sImageName <> "" Then PlaceMeasureImageBelow(sImagePath & sImageName)

    End Sub
    ' ---------------------------------------------------------------------------------------------------------
    ' End of GetOptionalMeasureItem
    ' ---------------------------------------------------------------------------------------------------------

    ' ---------------------------------------------------------------------------------------------------------
    ' Place Measurement Image Below Text
    ' ---------------------------------------------------------------------------------------------------------
    Private Sub PlaceMeasureImageBelow(ByVal sImageName As String)
        ' Reads the picture's pixel size so it can write explicit width and height attributes,
        ' shrinking any image wider than 700 pixels. The parameter holds the full path and shadows
        ' the module field of the same name. The starting ratio of 1.0 leaves narrower images at
        ' their natural size.
        Dim iRatio As Double = 1.0

        ' A missing file writes nothing, not even the green border, so the page simply ends after
        ' the step text. A path that is not absolute is checked against the process's current
        ' directory.
        If IO.File.Exists(sImageName) = True Then
            ' The Bitmap is opened only to read Width and Height. Disposing it at End Using
            ' releases the lock a Bitmap holds on its source file.
            Using file As New Bitmap(sImageName)

            'Add Green Border Image 
            PlaceMeasHelpBorderImage("images/grdGreen.png")

            ' The picture gets its own row below the green border row just appended. For widths
            ' above 700, the ratio works out to width divided by 700: a 1050 by 900 image gives
            ' (1050 - 700) / 700 + 1 = 1.5, so it is written as 700 by 600 with its proportions
            ' kept.
            sBodyText &= "<tr>" & vbNewLine

            'Scale down images wider than 700 pixels
            If file.Width > 700 Then iRatio = (file.Width - 700) / 700 + 1

            sBodyText &= "<td colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbNewLine
            ' CInt rounds the divided sizes to whole pixels, using banker's rounding at exactly
            ' .5. The src attribute is the same path used to load the file, so the browser shows
            ' the picture only if that path also resolves from the written HTML file's location.
            sBodyText &= "<div><img src=" & Chr(34) & sImageName & Chr(34) & "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & " width=" & Chr(34) & CInt(file.Width / iRatio) & Chr(34) & " height=" & Chr(34) & CInt(file.Height / iRatio) & Chr(34) & " /></div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

            End Using
        End If
    End Sub
    ' ---------------------------------------------------------------------------------------------------------
    ' End of PlaceMeasureImageBelow
    ' ---------------------------------------------------------------------------------------------------------

    ' ---------------------------------------------------------------------------------------------------------
    ' Place Help Sections Border
    ' ---------------------------------------------------------------------------------------------------------
    Private Sub PlaceMeasHelpBorderImage(ByVal sImageName As String)
        'Add Top Border Image
        sBodyText &= "<tr>" & vbNewLine

        ' Appends one full-width row holding a decorative image, with no size attributes, so the
        ' stylesheet or the image's own size decides how it displays. It writes to the module text
        ' directly, so it must be called while a Generate routine is building the page. Unlike
        ' PlaceMeasureImageBelow, it does not check that the file exists, and the browser resolves
        ' its path relative to the HTML file.
        sBodyText &= "<td colspan=" & Chr(34) & "3" & Chr(34) & ">" & vbNewLine
        sBodyText &= "<div><img src=" & Chr(34) & sImageName & Chr(34) & "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & Chr(34) & " /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
    End Sub
    ' ---------------------------------------------------------------------------------------------------------
    ' End of PlaceMeasHelpBorderImage
    ' ---------------------------------------------------------------------------------------------------------

End Module
