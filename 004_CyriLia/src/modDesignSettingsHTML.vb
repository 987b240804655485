' Builds an HTML summary page for the current style as one string in the module-level field
' sBodyText, then writes it to Summary.htm in the Contents\HTML folder under gsSystemPath.
' HTMLDesignSettings writes the head and a header table from udtStyle, udtMeas and udtGlobal. It
' then calls garment-specific routines chosen by giGarmentType, passing sBodyText to some of them.
' When udtGlobal.InterfaceStyle is 1, it adds tables for description and notes, measurements, spec
' sheets, print-only garment measurements, drawings and pictures. A footer table and the closing
' tags follow, and each call overwrites the file.
Partial Module modDesignSettingsHTML
    Dim iFinLength As Integer = 0
    Dim sBodyText As String = ""
    Dim sSeamAll As String = ""
    Dim sImageTitle As String = ""
    Dim sImageName As String = ""
    Dim sImagePath As String = ""
    Dim sStyleName As String = ""
    ''' <summary>
    ''' Default border image; the sub sets this again before each use, blue for the header and gray
    ''' for the footer.
    ''' </summary>
    Dim sBorderImage As String = "images/grdBlue.png"
    ''' <summary>
    ''' Module field initializers run once, when the module is first used, so this path keeps
    ''' whatever gsSystemPath held at that moment; the save at the end of HTMLDesignSettings builds
    ''' its own path afresh.
    ''' </summary>
    Dim sHTMLName As String = gsSystemPath & "\Contents\HTML\Summary.htm"
    Dim sColSpan As String = "3"
    Dim sCSSFile As String = ""
    Friend Sub HTMLDesignSettings()

        ' The stylesheet name is relative, so the browser resolves it against the folder that
        ' holds Summary.htm.
        sCSSFile = "summary.css"        '31122019
        ' sBodyText is module-level and keeps the previous page between calls; without this reset
        ' each call would append a second document to the old one.
        sBodyText = ""         'Clear the String Value
        sBodyText = sBodyText & "<!doctype html>" & vbCrLf
        sBodyText = sBodyText & "<html>" & vbCrLf
        sBodyText = sBodyText & "<head>" & vbCrLf

        ' No vbCrLf follows this meta tag, so the next tag sits on the same line of output;
        ' browsers ignore that whitespace difference.
        sBodyText = sBodyText & "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & " >"

        ' Declares UTF-8, matching the StreamWriter at the end, which writes UTF-8 when no
        ' encoding is given.
        sBodyText = sBodyText & "<meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=utf-8" & Chr(34) & ">" & vbCrLf        '25-Mar-2024

        sBodyText = sBodyText & "<title>" & "Style Summary: " & udtStyle.StyleName & "</title>" & vbCrLf      '12-Mar-2024

        sBodyText = sBodyText & "<link href=" & Chr(34) & sCSSFile & Chr(34) & " rel=" & Chr(34) & "stylesheet" & Chr(34) & " type=" & Chr(34) & "text/css" & Chr(34) & ">" & vbCrLf
        sBodyText = sBodyText & "</head>" & vbCrLf
        sBodyText = sBodyText & "<body>" & vbCrLf

        ' Reset to blue because the footer leaves sBorderImage set to the gray image, and that
        ' value would otherwise carry into the header on the next call.
        sBorderImage = "images/grdBlue.png"                                                 '12-Mar-2024

        'Table start
        sBodyText = sBodyText & "<table>" & vbCrLf
        'Style Name
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' The header cell spans both columns used by the label/data rows below it.
        sBodyText = sBodyText & "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textHeader" & Chr(34) & ">" & "Style Summary: " & udtStyle.StyleName & "</div>" & vbCrLf
        sBodyText = sBodyText & "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & "" & Chr(34) & Chr(34) & " /></div>" & vbCrLf                '06-Mar-2024
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        'Chart Name
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Chart:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtMeas.ChartName & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        'Program ID
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Program:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">Cameo Bodywear Library</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        'Date
        If udtStyle.DateEntered = "" Then
            ' When no date was saved, today's short date in the current culture's format is
            ' written back into udtStyle, so the shared record changes as well as the page.
            udtStyle.DateEntered = Date.Today.ToShortDateString
        End If
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Date Saved:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyle.DateEntered & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        'Date Updated
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Last Update:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtGlobal.LastUpdate & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        'Units
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Units:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Only 0 and 1 produce a data div; any other unit value leaves this cell empty.
        Select Case udtGlobal.iUnits
            Case 0
                sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & "Inches" & "</div>" & vbCrLf
            Case 1
                sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & "Centimeters" & "</div>" & vbCrLf
        End Select
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' These routines run before the closing table tag, so their rows land inside the header
        ' table; a garment type with no matching case, as well as 7 and 9, adds nothing here.
        Select Case giGarmentType
            Case 1                                '14-June-2023
                SloperDesignSettingsHTML()
            Case 10
                FoundationDesignSettingsHTML()
            Case 11                     '01-Jan-2019
                ActivewearDesignSettingsHTML()
            Case 6
                PantsDesignSettingsHTML()
            Case 8
                SkirtDesignSettingsHTML()
            Case 12                     '22-Dec-2023
                SwimwearDesignSettingsHTML()
            Case 7
            Case 9
        End Select

        'Table end
        sBodyText = sBodyText & "</table>" & vbCrLf

        'If InterfaceStyle = 1 then ============
        If udtGlobal.InterfaceStyle = 1 Then '26-feb-2022 start
            ' Everything from here to the footer is written only when InterfaceStyle is 1; any
            ' other value gives just the header table and footer. The notes table itself is
            ' emitted only when at least one of Description or Notes is non-empty.
            If udtStyle.Description <> "" Or udtStyle.Notes <> "" Then
                sBodyText = sBodyText & "<table>" & vbCrLf

                If udtStyle.Description <> "" Then
                    sBodyText = sBodyText & "<tr align=" & Chr(34) & "left" & Chr(34) & ">"
                    sBodyText = sBodyText & "<td class=" & Chr(34) & "textNotes" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">"

                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;Style Description:</div>" & vbCrLf

                    sBodyText = sBodyText & "<br />"
                    ' The description is placed after a line break and two non-breaking spaces, so
                    ' it starts indented below its label.
                    sBodyText = sBodyText & "&nbsp;&nbsp;" & udtStyle.Description & "<br />"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

                If udtStyle.Notes <> "" Then
                    sBodyText = sBodyText & "<tr align=" & Chr(34) & "left" & Chr(34) & ">"
                    sBodyText = sBodyText & "<td class=" & Chr(34) & "textNotes" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">"

                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">&nbsp;Notes:</div>" & vbCrLf

                    sBodyText = sBodyText & "<br />"
                    sBodyText = sBodyText & "&nbsp;&nbsp;" & udtStyle.Notes & "<br />"
                    ' Only the notes block ends with an extra spacer div; the description block
                    ' has none.
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

                sBodyText = sBodyText & "</table>" & vbCrLf
            End If

            '24-OCt-2023 Start
            sBodyText = sBodyText & "<table>" & vbCrLf

            ' Called between the table tags opened above and the blank row below, so whatever it
            ' adds falls inside this table.
            PrintSummaryMeasurementsHTML()

            'Blank Row
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf


            sBodyText = sBodyText & "</table>" & vbCrLf


            'After measurements - added 06-Nov-2018
            sBodyText = sBodyText & "<table>" & vbCrLf

            ' Spec sheets exist only for garment types 1 and 10. For type 10, the two style lists
            ' do not overlap, so at most one spec routine runs: "Teddy" gets
            ' FoundationSpecSheetHTML and "Longline Bra" gets FoundationStretchSpecsHTML. A style
            ' in neither list gets only the blank row.
            Select Case giGarmentType                                   '14-June-2023
                Case 1
                    SloperSpecSheetHTML(sBodyText)

                Case 10
                    Select Case udtStyleText.UStyle
                        Case "Paneled Corset", "Waist Cincher", "Teddy"
                            FoundationSpecSheetHTML(sBodyText)
                    End Select

                    Select Case udtStyleText.UStyle
                        Case "Underwire Bra", "Unwired Bra", "Full Coverage Bra", "Longline Bra", "Seamless Bra"
                            FoundationStretchSpecsHTML(sBodyText)
                    End Select

            End Select

            'Blank Row
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "</table>" & vbCrLf
            '24-OCt-2023 End

            Select Case gsFormFlag
                ' Garment measurements and technical drawings are added only when the page is
                ' built for the print or save form; any other gsFormFlag value skips this whole
                ' block.
                Case "frmPrint", "frmSave"                  '05-mar-2021
                    sBodyText = sBodyText & "<table>" & vbCrLf

                    Select Case giGarmentType                                   '14-June-2023
                        Case 1
                            ' A "Fitting Bra" sloper gets no fitted garment measurement rows;
                            ' every other type-1 style does.
                            If udtStyleText.UStyle <> "Fitting Bra" Then        '20-Aug-2023
                                PrintFitGarmentMeasurementsHTML(sBodyText)
                            End If

                        Case 10
                            Select Case udtStyleText.UStyle
                                Case "Paneled Corset", "Waist Cincher", "Body Shaper", "Teddy"              '31-Jan-2019
                                    PrintFoundationGarmentMeasurementsHTML(sBodyText)
                            End Select
                            ' Panties measurements are added for every type-10 style, after the
                            ' foundation rows. "Body Shaper" gets both blocks, while "Underwire
                            ' Bra" gets only the panties rows.
                            PrintPantiesGarmentMeasurementsHTML(sBodyText)

                        Case 11
                            PrintActivewearGarmentMeasurementsHTML(sBodyText)

                        Case 6
                            PrintPantGarmentMeasurementsHTML(sBodyText)             '17-Feb-2021


                        Case 8
                            PrintSkirtGarmentMeasurementsHTML(sBodyText)


                        Case 12
                            PrintSwimwearGarmentMeasurementsHTML(sBodyText)

                        Case 7
                        Case 9
                    End Select

                    'Blank Row
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "</table>" & vbCrLf

                    sBodyText = sBodyText & "<table>" & vbCrLf

                    ' The drawings table is opened and closed whether or not LoadTechDrawings adds
                    ' any rows.
                    LoadTechDrawings()

                    sBodyText = sBodyText & "</table>" & vbCrLf

            End Select

            ' Style pictures get a table only when at least one of the front, back or side views
            ' is set.
            If udtStyle.FrontView <> "" Or udtStyle.BackView <> "" Or udtStyle.SideView <> "" Then
                sBodyText = sBodyText & "<table>" & vbCrLf
                LoadStylePics()

                sBodyText = sBodyText & "</table>" & vbCrLf
            End If

            'Load (up to) three measurement pictures one on each line.
            If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then
                ' The photo table is wrapped around LoadMeasPics only when at least one of the
                ' three measurement photos is set.
                sBodyText = sBodyText & "<table>" & vbCrLf
                LoadMeasPics()
                sBodyText = sBodyText & "</table>" & vbCrLf
            End If

        End If      'If InterfaceStyle = 1 then  ========================================================26-feb-2022 end of edit
        ' Gray border for the footer; because this value stays in the field after the call ends,
        ' the header code sets it back to blue on the next call.
        sBorderImage = "images/grdGray.png"                                                 '12-Mar-2024
        sBodyText = sBodyText & "<table>" & vbCrLf
        'Center Text Footer
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td align=" & Chr(34) & "center" & Chr(34) & ">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=" & Chr(34) & sBorderImage & Chr(34) & "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & "" & Chr(34) & Chr(34) & " /></div>" & vbCrLf                '06-Mar-2024
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textFooter" & Chr(34) & ">Copyright: 1995-Present Bluefern Designs Ltd.</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "</table>" & vbCrLf

        'Finished  
        sBodyText = sBodyText & "</body>" & vbCrLf
        sBodyText = sBodyText & "</html>" & vbCrLf

        'Save the file     07-Mar-2024
        Using myFile3 As New System.IO.StreamWriter(gsSystemPath & "\Contents\HTML\Summary.htm", False)
            ' The False argument makes the StreamWriter overwrite any earlier Summary.htm instead
            ' of appending. The constructor throws if the Contents\HTML folder does not exist.
            ' WriteLine adds one trailing line break, and the Using block closes the file even if
            ' the write fails.
            With myFile3
                .WriteLine(sBodyText)
            End With
        End Using

    End Sub
End Module
