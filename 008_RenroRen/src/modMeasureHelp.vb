' Builds a one-page HTML help file for a single body measurement and writes it to the path in
' gsMeasHelpHTML, replacing whatever was there. Each generator clears the module-level sBodyText
' and appends the head and a header row with the measurement's label. It then hands that same
' string to a Get...Item routine, which appends the instructions and, when the picture file
' exists, an image row. The image and border helpers append straight to the module field rather
' than to a parameter, so every part ends up in one string because the generators pass that field
' ByRef. The page chosen depends on giMeasIndex, or on the caller's index, together with
' udtGlobal.BodyType as read at call time.
Option Strict Off
Option Explicit On
Module modMeasureHelp

    ''' <summary>
    ''' Accumulates the HTML page being built. Each generator clears it first and every helper in
    ''' the module appends to it, so the page is whole only once the generator that cleared it has
    ''' written it out.
    ''' </summary>
    Private sBodyText As String = ""
    ''' <summary>
    ''' Picture file name chosen by the last Get...Item call. If it is still empty after the Select,
    ''' no entry matched and no image row is added.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Folder for the measurement pictures. Each Get...Item call sets it from
    ''' udtImagePath.Measurements plus a Children, Men or Women subfolder, and it keeps its last
    ''' value between calls.
    ''' </summary>
    Private sImagePath As String = ""

    ''' <summary>
    ''' Writes the help page for the measurement in giMeasIndex. The header label depends only on
    ''' the index, while the instructions and picture below it also depend on body type. An index
    ''' that has a label but no entry for the current body type gives a page with a title and an
    ''' empty body row, e.g. index 25 (Age) with BodyType 1.
    ''' </summary>
    Friend Sub GenerateMeasuresHelpHTML()

        Dim sMsgCaption As String = ""
        Dim sMsgText As String = ""

        ' Clearing here drops any text left from the previous page; the helpers called below
        ' append to this same field, so it must start empty.
        sBodyText = ""
        sBodyText = sBodyText & "<!doctype html>" & vbNewLine
        sBodyText = sBodyText & "<html>" & vbNewLine
        sBodyText = sBodyText & "<head>" & vbNewLine
        sBodyText = sBodyText & "<title>Measurements Help</title>" & vbNewLine
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbNewLine
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbNewLine
        ' The stylesheet and the blue and green border images are relative links, resolved against
        ' the location of the written HTML file by whatever displays it.
        sBodyText = sBodyText & "<link href=measure_help.css rel=""stylesheet"" type=""text/css"">" & vbNewLine
        sBodyText = sBodyText & "</head>" & vbNewLine



        sBodyText = sBodyText & "<body>" & vbNewLine
        sBodyText = sBodyText & "<table>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The header cell spans three columns, the same colspan the border and picture rows added
        ' by the helpers use.
        sBodyText = sBodyText & "<td class=""textHeader"" colspan=""3"">" & vbNewLine

        ' Indexes with no case here, such as 20 to 22, leave the header with only the border row
        ' below it. Cases 12 to 19 add no newline, which changes only the layout of the written
        ' file.
        Select Case giMeasIndex
            Case 1
                sBodyText = sBodyText & "<div class=""textLabel"">Chest Circumference:</div>" & vbNewLine
            Case 2
                sBodyText = sBodyText & "<div class=""textLabel"">Center Back Length</div>" & vbNewLine
            Case 3
                sBodyText = sBodyText & "<div class=""textLabel"">Back Shoulder Width</div>" & vbNewLine
            Case 4
                sBodyText = sBodyText & "<div class=""textLabel"">Back Shoulder Slope</div>" & vbNewLine
            Case 5
                sBodyText = sBodyText & "<div class=""textLabel"">Neck Circumference</div>" & vbNewLine
            Case 6
                sBodyText = sBodyText & "<div class=""textLabel"">Waist Circumference</div>" & vbNewLine
            Case 7
                sBodyText = sBodyText & "<div class=""textLabel"">Hip Circumference</div>" & vbNewLine
            Case 8
                sBodyText = sBodyText & "<div class=""textLabel"">Crotch Length</div>" & vbNewLine
            Case 9
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder to Wrist</div>" & vbNewLine
            Case 10
                sBodyText = sBodyText & "<div class=""textLabel"">Bicep Circumference</div>" & vbNewLine
            Case 11
                sBodyText = sBodyText & "<div class=""textLabel"">Height</div>" & vbNewLine
            ' Weight, Seated Figure and Age use indexes 23 to 25, numbered after the bust entries
            ' 12 to 19.
            Case 23
                sBodyText = sBodyText & "<div class=""textLabel"">Weight</div>" & vbNewLine
            Case 24
                sBodyText = sBodyText & "<div class=""textLabel"">Seated Figure</div>" & vbNewLine
            Case 25
                sBodyText = sBodyText & "<div class=""textLabel"">Age</div>" & vbNewLine
            Case 14
                sBodyText = sBodyText & "<div class=""textLabel"">Bra Cup Size</div>"
            Case 12
                sBodyText = sBodyText & "<div class=""textLabel"">Bust Depth</div>"
            Case 13
                sBodyText = sBodyText & "<div class=""textLabel"">Bust Point</div>"
            Case 15
                sBodyText = sBodyText & "<div class=""textLabel"">Bra Bust Circumference </div>"
            Case 16
                sBodyText = sBodyText & "<div class=""textLabel"">Bra Bust Point</div>"
            Case 18
                sBodyText = sBodyText & "<div class=""textLabel"">Bust Curve</div>"
            Case 17
                sBodyText = sBodyText & "<div class=""textLabel"">Bust Mound</div>"
            Case 19
                sBodyText = sBodyText & "<div class=""textLabel"">Bust Radius</div>"
        End Select

        ' The border row is appended while the header cell is still open, so the tr it writes sits
        ' inside this td, ahead of the closing tags below.
        Call PlaceMeasHelpBorderImage("images/grdBlue.png")

        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' Second row holds the instructions and picture for the measurement.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine

        ' When gbShowAllMeasuresEntries is True this row is written empty, leaving only the header
        ' label and the blue border on the page.
        If gbShowAllMeasuresEntries = False Then
            ' The module field itself is passed ByRef, so text GetMeasureItem adds through its
            ' parameter and rows the image helper adds straight to the field land in the same
            ' string, in call order.
            Call GetMeasureItem(sBodyText)
        End If

        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "</table>"

        sBodyText = sBodyText & "</body>"
        sBodyText = sBodyText & "</html>"

        'Output text file of code for web page
        Using objWriter As New System.IO.StreamWriter(gsMeasHelpHTML, False)
            ' The False argument overwrites gsMeasHelpHTML rather than appending, so each call
            ' replaces the previous page. The writer's default UTF-8 encoding matches the charset
            ' declared in the head, and WriteLine adds one trailing newline.
            With objWriter
                .WriteLine(sBodyText)
            End With
        End Using

    End Sub

    ''' <summary>
    ''' Appends the instructions for giMeasIndex and the current body type to sBodyText, then the
    ''' matching picture. It works as intended when given the module's own sBodyText: the picture
    ''' row goes to the module field directly, so a caller passing some other string would get the
    ''' text in that string and the picture in the field.
    ''' </summary>
    Friend Sub GetMeasureItem(ByRef sBodyText As String)

        ' Clearing the name first is what lets an unmatched index skip the picture; otherwise the
        ' name left from the previous page would be reused.
        sImageName = ""

        ' BodyType 2 picks Children and 1 picks Men; any other value, such as 0 or 3, falls to
        ' Women. The inner Select below uses the same rule, so the folder and the file name prefix
        ' agree.
        Select Case udtGlobal.BodyType
            Case 2
                sImagePath = udtImagePath.Measurements & "Children\"
            Case 1
                sImagePath = udtImagePath.Measurements & "Men\"
            Case Else
                sImagePath = udtImagePath.Measurements & "Women\"
        End Select

        ' Each body type recognises its own set of indexes, and case order inside has no effect
        ' since only one Case can match. An index outside a body type's set adds no text and
        ' leaves sImageName empty.
        Select Case udtGlobal.BodyType
            Case 1 'Men
                Select Case giMeasIndex
                    ' The Seated Figure wording is the same for every body type; only the picture
                    ' differs.
                    Case 24
                        sImageName = "MaleSeatedFigure.png"
                        sBodyText = sBodyText & "<div class=""textStep"">Check the Seated Figure option to provide pattern adaptations for individuals in wheel chairs or with mobility issues.  See the article on Adaptive Patterns on the Help Screen Articles tab.</div>" & vbNewLine
                    ' Men cover 1 to 11 and 24; Weight (23), Age (25) and the bust entries 12 to
                    ' 19 get a header label only.
                    Case 1
                        sImageName = "MaleChest.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The measurement taken around the chest, crossing the bust points, and PARALLEL to the floor.</div>" & vbNewLine
                    Case 2
                        sImageName = "MaleCb.png"
                        sBodyText = sBodyText & "<div class=""textStep"">Waistline should be marked PARALLEL to the floor. Measure  from the protruding bone at the back of the neck to the waistline.  Center Back Length should be approximately 1.5 longer than the Center Front Length.</div>" & vbNewLine

                    Case 3
                        sImageName = "MaleBWidth.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from shoulder point to shoulder point across the back of the body.   The Back Shoulder Width should be about .5 inches to 2 inches longer than the Front Shoulder Width.</div>" & vbNewLine
                    Case 4
                        sImageName = "MaleBSlope.png"
                        sBodyText = sBodyText & "<div class=""textStep"">From the shoulder point to the waist.  This measurement is usually 1 to 1.5 longer than center back.</div>" & vbNewLine
                    Case 5
                        sImageName = "MaleNeck.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The measurement taken around the neck.  This measurement will be approximately 16 inches for the average man.  This measurement is taken high around the middle of the neck.</div>" & vbNewLine
                    Case 6
                        sImageName = "MaleWaist.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The measurement taken around the natural waist and PARALLEL to the floor.</div>" & vbNewLine
                    Case 7
                        sImageName = "MaleHip.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The measurement taken around the hip at its fullest point and PARALLEL to the floor.  If the circumference around the thighs is larger than around the hip, use the larger measurement.</div>" & vbNewLine
                    Case 8
                        sImageName = "MaleCrotchLength.png"
                        sBodyText = sBodyText & "<div class=""textStep"">Measured from the center front at waist through the legs to the center back at waist.</div>" & vbNewLine
                    Case 11
                        sImageName = "MaleHeight.png"
                        sBodyText = sBodyText & "<div class=""textStep"">Measured from the top of the head to the bottom of the feet without shoes.</div>" & vbNewLine
                    Case 9
                        sImageName = "MaleShWrist.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The measurement is taken from the shoulder point down the arm to the wrist bone with the elbow slightly bent.</div>" & vbNewLine
                    Case 10
                        sImageName = "MaleBicep.png"
                        sBodyText = sBodyText & "<div class=""textStep"">Around the fullest part of the upper arm with the arm bent slightly.</div>" & vbNewLine

                End Select

            ' Children cover 1 to 11, 24 and 25; Weight (23) and the bust entries 12 to 19 get a
            ' header label only.
            Case 2 'Children
                Select Case giMeasIndex
                    Case 1
                        sImageName = "ChildChest.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Chest measurement is taken around the chest, crossing the bust points, and PARALLEL to the floor.</div>" & vbNewLine
                    Case 2
                        sImageName = "ChildCb.png"
                        sBodyText = sBodyText & "<div class=""textStep"">With the waistline be marked PARALLEL to the floor, measure Center Back Length from the protruding bone at the back of the neck to the waistline.  The Center Back Length should be approximately 1.5 longer than the Center Front Length.</div>" & vbNewLine
                    Case 4
                        sImageName = "ChildBSlope.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Back Shoulder Slope measurement is taken from the shoulder point to the waist.  This measurement is usually .5 to 1 longer than center back.</div>" & vbNewLine
                    Case 3
                        sImageName = "ChildBWidth.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Back Shoulder Width measurement taken from shoulder point to shoulder point across the back of the body.   The Back Shoulder Width should be about .5 inches to 2 inches longer than the Front Shoulder Width.</div>" & vbNewLine
                    Case 5
                        sImageName = "ChildNeck.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Neck Circumference measurement taken around the neck.  This measurement will be approximately 13 inches for the average woman.  This measurement is taken high around the middle of the neck.</div>" & vbNewLine
                    Case 6
                        sImageName = "ChildWaist.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Waist Circumference measurement taken around the natural waist and PARALLEL to the floor.</div>" & vbNewLine
                    Case 7
                        sImageName = "ChildHip.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Hip Circumference measurement taken around the hip at its fullest point and PARALLEL to the floor.  If the circumference around the thighs is larger than around the hip, use the larger measurement.</div>" & vbNewLine
                    Case 8
                        sImageName = "ChildCrotchLength.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Crotch Length is measured from the center front at waist through the legs to the center back at waist.</div>" & vbNewLine
                    Case 9
                        sImageName = "ChildShWrist.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Shoulder to Wrist measurement is taken from the shoulder point down the arm to the wrist bone with the elbow slightly bent.</div>" & vbNewLine
                    Case 10
                        sImageName = "ChildBicep.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Bicep Circumference measurement is taken around the fullest part of the upper arm with the arm bent slightly.</div>" & vbNewLine
                    Case 11
                        sImageName = "ChildHeight.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Height is measured from the top of the head to the bottom of the feet without shoes.</div>" & vbNewLine
                    Case 24
                        sImageName = "ChildSeatedFigure.png"
                        sBodyText = sBodyText & "<div class=""textStep"">Check the Seated Figure option to provide pattern adaptations for individuals in wheel chairs or with mobility issues.  See the article on Adaptive Patterns on the Help Screen Articles tab.</div>" & vbNewLine
                    Case 25
                        sImageName = "ChildAge.png"
                        sBodyText = sBodyText & "<div class=""textStep"">Select the age of the child.</div>" & vbNewLine
                End Select

            ' Women, and any BodyType other than 1 or 2, cover 1 to 19, 23 and 24. Age (25) has a
            ' header label but no entry here.
            Case Else 'women
                Select Case giMeasIndex
                    Case 1
                        sImageName = "FemaleChest.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Chest measurement is taken around the chest, crossing the bust points, and PARALLEL to the floor.</div>" & vbNewLine
                    Case 2
                        sImageName = "FemaleCb.png"
                        sBodyText = sBodyText & "<div class=""textStep"">With the waistline be marked PARALLEL to the floor, measure Center Back Length from the protruding bone at the back of the neck to the waistline.  The Center Back Length should be approximately 1.5 longer than the Center Front Length.</div>" & vbNewLine
                    Case 3
                        sImageName = "FemaleBWidth.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Back Shoulder Width measurement taken from shoulder point to shoulder point across the back of the body.   The Back Shoulder Width should be about .5 inches to 2 inches longer than the Front Shoulder Width.</div>" & vbNewLine
                    Case 4
                        sImageName = "FemaleBSlope.png"
                        sBodyText = sBodyText & "<div class=""textStep"">From the shoulder point to the waist.  This measurement is usually 1 to 1.5 longer than center back.</div>" & vbNewLine
                    Case 5
                        sImageName = "FemaleNeck.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Neck Circumference measurement taken around the neck.  This measurement will be approximately 13 inches for the average woman.  This measurement is taken high around the middle of the neck.</div>" & vbNewLine
                    Case 6
                        sImageName = "FemaleWaist.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Waist Circumference measurement taken around the natural waist and PARALLEL to the floor.</div>" & vbNewLine
                    Case 7
                        sImageName = "FemaleHip.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Hip Circumference measurement taken around the hip at its fullest point and PARALLEL to the floor.  If the circumference around the thighs is larger than around the hip, use the larger measurement.</div>" & vbNewLine
                    Case 8
                        sImageName = "FemaleCrotchLength.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Crotch Length is measured from the center front at waist through the legs to the center back at waist.</div>" & vbNewLine
                    Case 9
                        sImageName = "FemaleShWrist.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The measurement is taken from the shoulder point down the arm to the wrist bone with the elbow slightly bent.</div>" & vbNewLine
                    Case 10
                        sImageName = "FemaleBicep.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Bicep Circumference measurement is taken around the fullest part of the upper arm with the arm bent slightly.</div>" & vbNewLine
                    Case 11
                        sImageName = "FemaleHeight.png"
                        sBodyText = sBodyText & "<div class=""textStep"">The Height is measured from the top of the head to the bottom of the feet without shoes.</div>" & vbNewLine
                    Case 23
                        sImageName = "FemaleWeight.png"
                        sBodyText = sBodyText & "<div class=""textStep"">Enter Weight here for information purposes only.  Weight does not affect how patterns draft.</div>" & vbNewLine
                    Case 14
                        ' This picture has no Female prefix but is still looked up in the Women
                        ' folder chosen above.
                        sImageName = "BraSize.png"
                        sBodyText = sBodyText & "<div class=""textStep"">Retail Bra Cup Size is used to calculate the size of the side bust dart and adjustments needed to allow for the size of the breasts.</div>" & vbNewLine
                    Case 24
                        sImageName = "FemaleSeatedFigure.png"
                        sBodyText = sBodyText & "<div class=""textStep"">Check the Seated Figure option to provide pattern adaptations for individuals in wheel chairs or with mobility issues.  See the article on Adaptive Patterns on the Help Screen Articles tab.</div>" & vbNewLine
                    Case 19
                        sImageName = "FemaleBustRadius.png"
                        sBodyText = sBodyText & "<div class=""textStep"">From the ribcage directly under the breast over the bust mound to the apex of the breast.  This measurement should be taken while bending over and wearing your best fitting bra.</div>" & vbNewLine
                    Case 15
                        sImageName = "FemaleBraBust.png"
                        sBodyText = sBodyText & "<div class=""textStep"">Around the fullest part of the bust following the contours of the breasts and parallel to the floor.  This measurement should be taken while wearing your best fitting bra.</div>" & vbNewLine
                    Case 16
                        sImageName = "FemaleBraBustPt.png"
                        sBodyText = sBodyText & "<div class=""textStep"">From the center front at the breast bone over the curve of the breast to the nipple.  This measurement should be taken while wearing your best fitting bra.</div>" & vbNewLine
                    Case 18
                        sImageName = "FemaleBustCurve.png"
                        sBodyText = sBodyText & "<div class=""textStep"">From the center front at the breast bone around and under the breast to sideseam.  This measurement can be the measurement of the desired underwire.  This measurement should be taken without a bra on.</div>" & vbNewLine
                    Case 12
                        sImageName = "FemaleBustDepth.png"
                        sBodyText = sBodyText & "<div class=""textStep"">From the shoulder at the neck intersection to the apex of the bust.</div>" & vbNewLine
                    Case 17
                        sImageName = "FemaleBustMound.png"
                        sBodyText = sBodyText & "<div class=""textStep"">From the breastbone at center front (between the breasts) around the fullest part of the breast and across the nipple to the side of the body where the breast flesh ends.  This measurement should be taken while bending over and wearing your best fitting bra.</div>" & vbNewLine
                    Case 13
                        sImageName = "FemaleBustPt.png"
                        sBodyText = sBodyText & "<div class=""textStep"">From bust apex to bust apex.</div>" & vbNewLine
                End Select

        End Select

        ' For example, BodyType 1 with index 5 gives the Measurements folder plus "Men\" plus
        ' "MaleNeck.png". Whether that file exists is checked inside PlaceMeasureImageBelow, which
        ' adds nothing if it does not.
        If sImageName <> "" Then Call PlaceMeasureImageBelow(sImagePath & sImageName)

    End Sub 'GetMeasureItem

    ''' <summary>
    ''' Writes the help page for optional measurement iMeas (1 to 10) in the same layout as
    ''' GenerateMeasuresHelpHTML. Here the index comes from the caller instead of giMeasIndex, and
    ''' the body row is filled whatever gbShowAllMeasuresEntries holds.
    ''' </summary>
    Friend Sub GenerateOptionalMeasuresHelpHTML(ByVal iMeas As Integer)

        Dim sMsgCaption As String = ""
        Dim sMsgText As String = ""

        ' As in the main generator, this reset must come before any helper appends, since they all
        ' write to this field.
        sBodyText = ""
        sBodyText = sBodyText & "<!doctype html>" & vbNewLine
        sBodyText = sBodyText & "<html>" & vbNewLine
        sBodyText = sBodyText & "<head>" & vbNewLine
        sBodyText = sBodyText & "<title>Measurements Help</title>" & vbNewLine
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbNewLine
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbNewLine
        sBodyText = sBodyText & "<link href=measure_help.css rel=""stylesheet"" type=""text/css"">" & vbNewLine
        sBodyText = sBodyText & "</head>" & vbNewLine



        sBodyText = sBodyText & "<body>" & vbNewLine
        sBodyText = sBodyText & "<table>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' This header cell spans two columns, while the border and picture rows placed inside it
        ' use three.
        sBodyText = sBodyText & "<td class=""textHeader"" colspan=""2"">" & vbNewLine

        ' Values outside 1 to 10 leave the header without a label. GetOptionalMeasureItem then
        ' adds no text or picture either, giving a page with only the blue border.
        Select Case iMeas
            Case 1
                sBodyText = sBodyText & "<div class=""textLabel"">Center Back/Top Length</div>" & vbNewLine
            Case 2
                sBodyText = sBodyText & "<div class=""textLabel"">Center Back/Knee Length</div>" & vbNewLine
            Case 3
                sBodyText = sBodyText & "<div class=""textLabel"">Center Back/Floor Length</div>" & vbNewLine
            Case 4
                sBodyText = sBodyText & "<div class=""textLabel"">Pant Inseam Length</div>" & vbNewLine
            Case 5
                sBodyText = sBodyText & "<div class=""textLabel"">Knee Depth</div>" & vbNewLine
            Case 6
                sBodyText = sBodyText & "<div class=""textLabel"">Sideseam to Floor Length</div>" & vbNewLine
            Case 7
                sBodyText = sBodyText & "<div class=""textLabel"">Under Bust Circumference</div>" & vbNewLine
            Case 8
                sBodyText = sBodyText & "<div class=""textLabel"">Low Waist Circumference</div>" & vbNewLine
            Case 9
                sBodyText = sBodyText & "<div class=""textLabel"">Underarm to Elbow Length</div>" & vbNewLine
            Case 10
                sBodyText = sBodyText & "<div class=""textLabel"">Underarm to Wrist Length</div>" & vbNewLine
        End Select

        Call PlaceMeasHelpBorderImage("images/grdBlue.png")

        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine

        ' The module field is passed ByRef, as in the main generator, so the text and the picture
        ' rows end up in one string.
        GetOptionalMeasureItem(sBodyText, iMeas)

        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "</table>"

        sBodyText = sBodyText & "</body>"
        sBodyText = sBodyText & "</html>"

        'Output text file of code for web page
        Using objWriter As New System.IO.StreamWriter(gsMeasHelpHTML, False)
            ' This is the same file the main generator writes, so whichever of the two runs last
            ' decides what the file holds.
            With objWriter
                .WriteLine(sBodyText)
            End With
        End Using

    End Sub


    ''' <summary>
    ''' Appends the instruction and picture for optional measurement iMeas. The text and file name
    ''' depend only on iMeas; the body type only chooses the folder.
    ''' </summary>
    Friend Sub GetOptionalMeasureItem(ByRef sBodyText As String, ByVal iMeas As Integer)

        ' Cleared so an iMeas outside 1 to 10 skips the picture instead of reusing the last name.
        sImageName = ""

        Select Case udtGlobal.BodyType
            Case 2
                sImagePath = udtImagePath.Measurements & "Children\"
            Case 1
                sImagePath = udtImagePath.Measurements & "Men\"
            Case Else
                sImagePath = udtImagePath.Measurements & "Women\"
        End Select

        ' For example, iMeas 7 with BodyType 2 looks for Underbust.png in the Children folder. If
        ' that folder lacks the file, the page has the text and no picture.
        Select Case iMeas
            Case 1 'Center Back Top Length
                sImageName = "CBTopLength.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from center back at neck to the desired top length along the back of body.</div>" & vbNewLine
            Case 2 'Center Back Knee Length
                sImageName = "CBKneeLength.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from center back at neck to the knee along the back of body.</div>" & vbNewLine
            Case 3 'Center Back Floor Length
                sImageName = "CBFloorLength.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from center back at neck to the floor along the back of body.</div>" & vbNewLine
            Case 4 'Inseam Length
                sImageName = "InseamLength.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from the crotch to the ankle along the inside of the leg.</div>" & vbNewLine
            Case 5 'Knee Depth
                sImageName = "KneeDepth.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement take from the natural waist to the knee.</div>" & vbNewLine
            Case 6 'Sideseam to Floor
                sImageName = "SideseamFloor.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from the natural waist to the floor along the side of the body.</div>" & vbNewLine
            Case 7 'Under Bust Circ
                sImageName = "Underbust.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken around the rib cage directly under the breasts and PARALLEL to the floor.</div>" & vbNewLine
            Case 8 'Low Waist
                sImageName = "LowWaistCir.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken around the body between the waist and hip and PARALLEL to the floor.</div>" & vbNewLine
            Case 9 'Underarm to Elbow
                sImageName = "ElbowLength.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from the underarm to the elbow.</div>" & vbNewLine
            Case 10 'Underarm to Wrist
                sImageName = "WristLength.png"
                sBodyText = sBodyText & "<div class=""textStep"">The measurement taken from the underarm to the wrist with the elbow bent.</div>" & vbNewLine
        End Select

        ' As in GetMeasureItem, the picture row is appended to the module field, not to the
        ' parameter.
        If sImageName <> "" Then Call PlaceMeasureImageBelow(sImagePath & sImageName)


    End Sub

    'Adds an image to the body text of an HTML file.
    Private Sub PlaceMeasureImageBelow(ByVal sImageName As String)

        ' Scale divisor for the picture; left at 1, a picture 700 pixels wide or narrower keeps
        ' its own size.
        Dim iDiv As Double = 1.0#

        ' If the file is missing nothing is appended at all, not even the green border, so the
        ' body row ends after the instruction text. File.Exists resolves a relative path against
        ' the process's current directory.
        If System.IO.File.Exists(sImageName) Then
            ' The bitmap is opened only to read its pixel size and is disposed at End Using, which
            ' releases the file.
            Using objImage As New System.Drawing.Bitmap(sImageName)
            ' A green border row goes just before the picture row.
            Call PlaceMeasHelpBorderImage("images/grdGreen.png")
            sBodyText = sBodyText & "<tr>" & vbNewLine

            If objImage.Width > 700 Then
                ' The divisor works out to Width / 700, so a wide picture comes out exactly 700
                ' wide with its height scaled alike. For example, 1400 by 900 gives iDiv 2 and 700
                ' by 450; 1050 by 600 gives 1.5 and 700 by 400.
                iDiv = ((objImage.Width - 700) / 700) + 1
            End If
            sBodyText = sBodyText & "<td colspan=""3"">" & vbNewLine
            ' CInt rounds the scaled size to the nearest whole number, with halves going to even,
            ' so a height of 1001 divided by 2 becomes 500. The src is the path passed in, so the
            ' viewer must be able to reach the picture by that same path.
            sBodyText = sBodyText & "<div><img src=""" & sImageName & """class=""center""alt="""" width=""" & CInt(objImage.Width / iDiv) & """ height=""" & CInt(objImage.Height / iDiv) & """ /></div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Appends a full-width row showing the given image as a divider. It writes to the module field
    ''' sBodyText directly and opens no file, so the row is added whether or not the image exists.
    ''' </summary>
    Private Sub PlaceMeasHelpBorderImage(ByVal sImageName As String)
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=""3"">" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sImageName & """class=""center""alt="""""" /></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
    End Sub



End Module
