' Builds the HTML body for one topic of the measurement-chart help and shows the screenshots that
' go with it. The topic name is written as a bold heading into the caller's string, and then a
' Select Case appends that topic's paragraphs and lists. Images are shown through
' PlaceHelpImageBelow, using the shared sImageName and sCaption variables. Each branch places all
' but its last picture at once and leaves the last one in those variables, so the single call
' after End Select shows it. For the standard size charts in retail mode, the procedure also opens
' a PDF that goes with them.
Option Explicit On
Imports System.Windows.Forms
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit
Imports DevExpress.Utils

Partial Module modHelp

    ''' <summary>
    ''' sHelpItem picks the topic and also becomes the visible heading. sBodyText is ByRef and is
    ''' only appended to, so whatever the caller already holds stays at the front. An unknown topic
    ''' name falls through to the Case Else prompt rather than failing.
    ''' </summary>
    Friend Sub GetMeasuresHelpItem(ByVal sHelpItem As String, ByRef sBodyText As String)

        ' Both shared variables are cleared first because the closing call only runs when
        ' sImageName is not empty. The evaluation-mode branch of the standard charts sets no
        ' image, so without this reset a picture left over from an earlier topic would be shown
        ' again.
        sImageName = ""
        sCaption = ""

        ' Heading block: an empty spacer div, the topic name in the large dark-blue class inside
        ' strong tags, then another spacer, so every topic starts with the same layout before its
        ' own text.
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
        sBodyText = sBodyText & "<div><span class=""txt-lg txt-dkblue""><strong>" & sHelpItem & "</strong></span></div>" & vbNewLine
        sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine

        ' Each case is an exact string match against a topic label; several cases list two labels
        ' so that either name opens the same page.
        Select Case sHelpItem
            ' This topic has two screenshots: the first is placed here, and the second is left for
            ' the call after End Select.
            Case "Taking Measurements"
                sBodyText = sBodyText & "<div>Body measurements are required for women, men, and children for the Fit Garments, Made to Fit, Grading and Pattern Libraries to function.  Instructions for taking each measurement will appear on the Measurement Chart screen when you click in any measurement text box.  You can also access measuring instructions from the Measuring and Fit Guide on the menu at the top of this help screen.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>The Measuring and Fit Guide provides detailed instructions on taking measurments for women, men, and children as required by Cameo.  Access the Measurements and Fit Guide from the menu at the top of this help screen.  The guide will open in Adobe Acrobat Reader and can be printed, if desired.</div>" & vbNewLine

                ' sImagePath is put in front of a file name under the ChartsHelp folder. The
                ' caption is set before each call because PlaceHelpImageBelow takes both values
                ' together.
                sImageName = sImagePath & "ChartsHelp\meashelp.png"
                sCaption = "Measurements Help"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' This is the last image of the topic, so it is only stored here; placing it here
                ' as well would show it twice once the final call runs.
                sImageName = sImagePath & "ChartsHelp\cameohelpguides.png"
                sCaption = "Measurements and Fit Guide"

            ' "Photos" and "Chart Photos" produce the same page; its single screenshot is shown
            ' only by the call after End Select.
            Case "Photos", "Chart Photos"
                sBodyText = sBodyText & "<div>Photos can be saved with measurement charts.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To save front, back, and side view photos with the measurement chart, click on the Photos tab on the Measurement Charts screen.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the Open button next to each view you would like to open.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Browse to the location of the photo to open it. </li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To clear a photo, press the Clear button next to the view.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Save the measurement chart. The photos will be included when you print the measurement chart.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

                sImageName = sImagePath & "ChartsHelp\chartphotos.png"
                sCaption = "Measurement Chart Photos"

            ' Three diagrams follow in the order women, men, children; the first two are placed
            ' here and the children's one waits for the closing call.
            Case "Measurements"
                sBodyText = sBodyText & "<div>The body measurements pictured below are required for women, men, and children for the Fit Garments, Made to Fit, Grading, and Pattern Libraries to function.</div>" & vbNewLine

                sImageName = sImagePath & "ChartsHelp\measwomen.png"
                sCaption = "Women's Measurements"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ChartsHelp\measmen.png"
                sCaption = "Men's Measurements"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ChartsHelp\measchildren.png"
                sCaption = "Children's Measurements"

            ' Longest topic: nine bullet items, each showing the toolbar or control name in the
            ' medium dark-gray class, followed by four screenshots.
            Case "Chart Functions", "Measurement Charts"
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To enter a new measurement chart, press <span class=""txt-med txt-dkgray""><strong>New</strong></span> on the top menu.  Enter the first and last name for the chart.  Enter the measurements according to the measuring instructions in the <span class=""txt-med txt-dkgray""><strong>Measuring and Fit Guide</strong></span>.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Select the Chart Type - <span class=""txt-med txt-dkgray""><strong>Client or Base</strong></span>.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Press the <span class=""txt-med txt-dkgray""><strong>Save</strong></span> button to add the measurement chart to the database.  You must enter a complete and valid set of measurements.  You cannot enter zero for any of the measurements.  See also Calc Measures.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To open an existing chart, select the name from the list box on the left and press the <span class=""txt-med txt-dkgray""><strong>Open</strong></span> button OR double click on the name in the list box.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To delete an existing chart, select the name from the list box and press the <span class=""txt-med txt-dkgray""><strong>Delete</strong></span> button.  This command CANNOT be undone.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To print an existing measurement chart, select the name from the list box and press <span class=""txt-med txt-dkgray""><strong>Print</strong></span> on the toolbar.  The selected chart will open in the Print Preview window.  Make any desired print settings and press the Print button.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">You can also save charts to a file in the RTF, PDF, or HTML formats.  Press <span class=""txt-med txt-dkgray""><strong>Report</strong></span> on the toolbar.  The Report Editor will open.  You can edit the document using the Report Editor's built in functions and then save the report to the desired format.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">You can also designate a chart as active or inactive by checking or unchecking the <span class=""txt-med txt-dkgray""><strong>Chart Is Active box</strong></span>.  Marking a chart as inactive will not delete it.  It will only hide the display of the chart when the Show All Charts box is unchecked.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Choose to display all charts or only active records by checking or unchecking the <span class=""txt-med txt-dkgray""><strong>Show All Charts</strong></span> box.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

                ' Images are placed in call order, so the toolbar, chart type and first
                ' active/inactive pictures appear before chartactive2, which the closing call
                ' adds.
                sImageName = sImagePath & "ChartsHelp\meastoolbar.png"
                sCaption = "Measurement Chart Screen Toolbar"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ChartsHelp\meascharttype.png"
                sCaption = "Measurement Chart Type"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ChartsHelp\chartactive1.png"
                sCaption = "Measurement Charts Active/Inactive"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                ' This has the same caption as the previous image, so the two active/inactive
                ' pictures differ only by file name.
                sImageName = sImagePath & "ChartsHelp\chartactive2.png"
                sCaption = "Measurement Charts Active/Inactive"

            ' Both labels lead to the bra-measurement page. The NOTE line uses the dark-red class,
            ' and the list below uses plain items without the blue-marker class.
            Case "Optional Measurements", "Optional Bra Measures"
                sBodyText = sBodyText & "<div>The Measurements screen provides several optional measurements for drafting bras for women.</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span>The program can calculate any or all of these measurements as desired.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li>To calculate measurements, you must enter a valid NON-zero number for ALL measurements that do not have a check box next to them.  <strong>Any measurment that does not have check box next to it is REQUIRED</strong>.</li>" & vbNewLine
                sBodyText = sBodyText & "<li>Check the boxes next to any of the optional measurements you want to enter and then enter the measurements in those boxes.</li>" & vbNewLine
                sBodyText = sBodyText & "<li>Press <strong>Save</strong> on the toolbar to calculate any bra measurements.</li>" & vbNewLine
                sBodyText = sBodyText & "<li>To make changes to any calculated measurements, check the box next to the measurement to enable it and change the data as desired.</li>" & vbNewLine
                sBodyText = sBodyText & "<li>Press <strong>Save</strong> on the toolbar to save the final chart.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

                ' measbra.png is placed now, and measbra2.png, which shows the check boxes, is
                ' placed by the call after End Select.
                sImageName = sImagePath & "ChartsHelp\measbra.png"
                sCaption = "Optional Bra Measurements"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ChartsHelp\measbra2.png"
                sCaption = "Optional Bra Check Boxes"

            ' This topic has one screenshot, shown only by the closing call.
            Case "Measurement Movies"
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">To access movies illustrating each measurement and how it is taken, press the Videos button on the top menu.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">The video for the currently selected measurement will begin to play.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

                sImageName = sImagePath & "ChartsHelp\cameomeasvideo.png"
                sCaption = "Measurement Tutorial Videos"

            ' Text-only steps for the Optional Data tab; its one image is again left to the final
            ' call.
            Case "Optional Data"
                sBodyText = sBodyText & "<div>To enter and save optional data with the measurement chart, click on the Optional Data tab on the Measurement Chart screen. </div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div><span class=""txt-med txt-dkgray""><strong>NOTE: </strong></span> Data entered here is optional.  It is not used directly by the program and will not affect how the patterns draft.  This data can be used as a reference for making design and fit settings.</div>" & vbNewLine
                sBodyText = sBodyText & "<ul class=""list-body"">" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">There are several pre-set measurements that you can use as desired.  Pre-set measurements may vary among the body types and pattern libraries.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">You can also enter and save additional custom measurements.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Enter the measurement label and then enter the desired measurement.</li>" & vbNewLine
                sBodyText = sBodyText & "<li class=""blue-marker"">Check whether to save the measurement labels as default.  If checked, the labels will appear for each measurement chart.</li>" & vbNewLine
                sBodyText = sBodyText & "</ul>" & vbNewLine

                sImageName = sImagePath & "ChartsHelp\measoptionaldata.png"
                sCaption = "Optional Measurement Data"

            ' Three images: the summary and print preview are placed here, and the report image by
            ' the closing call.
            Case "Chart Summary"
                sBodyText = sBodyText & "<div>A summary of the measurement chart including the body measurements, optional data, and photos can be viewed by clicking on the Chart Summary tab.</div>" & vbNewLine

                sImageName = sImagePath & "ChartsHelp\ChartSummary.png"
                sCaption = "Measurement Chart Summary"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ChartsHelp\ChartPrintPreview.png"
                sCaption = "Measurement Chart Print Preview"
                If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                sImageName = sImagePath & "ChartsHelp\MeasChartReport.png"
                sCaption = "Measurement Chart Report"

            ' This is the only branch whose output depends on program state: gbRetailMode decides
            ' between a short notice and the full set of size-range charts.
            Case "Standard Meas. Charts"
                ' In evaluation mode no image is stored, so sImageName keeps the empty value from
                ' the reset and the closing call does nothing; this page is text only.
                If gbRetailMode = False Then
                    sBodyText = sBodyText & "<div>This program is running in evaluation mode.  The standard measurement charts are not available.</div>"
                Else
                    ' Seven size ranges follow in alphabetical order. Six are placed here, and
                    ' Womens is placed by the call after End Select, after the PDF has been
                    ' requested.
                    sBodyText = sBodyText & "<div>Standard measurement charts have been developed for several size ranges.</div>"

                    sImageName = sImagePath & "ChartsHelp\StandardAdolescents.png"
                    sCaption = "Adolescents"
                    If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                    sImageName = sImagePath & "ChartsHelp\StandardChildrens.png"
                    sCaption = "Childrens"
                    If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                    sImageName = sImagePath & "ChartsHelp\StandardInfants.png"
                    sCaption = "Infants"
                    If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                    sImageName = sImagePath & "ChartsHelp\StandardJuniors.png"
                    sCaption = "Juniors"
                    If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                    sImageName = sImagePath & "ChartsHelp\StandardMens.png"
                    sCaption = "Mens"
                    If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                    sImageName = sImagePath & "ChartsHelp\StandardMisses.png"
                    sCaption = "Misses"
                    If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

                    ' The Womens image is stored but not placed here; it is shown only after the
                    ' PDF block below has run.
                    sImageName = sImagePath & "ChartsHelp\StandardWomens.png"
                    sCaption = "Womens"

                    ' The PDF is opened only when it exists in the Help folder under gsSystemPath,
                    ' so when the file is absent the help page simply appears without it.
                    ' Process.Start is given the document path itself rather than a program to
                    ' run.
                    If System.IO.File.Exists((gsSystemPath & "\Help\CameoStandardMeasCharts.pdf")) Then
                        System.Diagnostics.Process.Start(gsSystemPath & "\Help\CameoStandardMeasCharts.pdf")
                    End If
                End If

            ' Any label not matched above, including an empty string, gets a prompt to pick a
            ' topic, two spacer lines and the welcome picture.
            Case Else
                sBodyText = sBodyText & "<div><span class=""txt-lg"">Please select a help topic from the list.</span></div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbNewLine

                ' The welcome picture comes from the SysMgrHelp folder rather than ChartsHelp, and
                ' its caption is empty, so it is passed to PlaceHelpImageBelow with no caption
                ' text.
                sImageName = sImagePath & "SysMgrHelp\CameoWelcome.png"
                sCaption = ""
        End Select

        ' Shared final step: this places the image each branch left in sImageName, with its
        ' caption. It is skipped only when sImageName is still empty, which above happens only in
        ' the evaluation-mode branch of the standard charts.
        If sImageName <> "" Then Call PlaceHelpImageBelow(sImageName, sCaption)

    End Sub
End Module
