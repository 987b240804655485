' Builds a style-summary web page as one HTML string and writes it to Summary.htm under the system
' path. A header table of fixed label/data rows comes first. Then a branch on the garment type
' adds rows for that garment. When InterfaceStyle is 1, more tables follow for description and
' notes, measurements, garment measurements and technical drawings (only for the print and save
' forms), and pictures. A footer table closes the page. Every piece is appended to the
' module-level sBodyText, so the string must be cleared at the start and written to disk only at
' the end.
Imports System.IO

Partial Module modDesignSettingsHTML

    Private iFinLength As Integer = 0
    ''' <summary>
    ''' Shared page buffer, kept at module level so other routines of this partial module that take
    ''' no argument can add to the same string while the page is built.
    ''' </summary>
    Private sBodyText As String = ""
    ''' <summary>
    ''' Set once when the module starts, from whatever gsSystemPath holds at that moment;
    ''' HTMLDesignSettings sets it again just before writing, so a later change to gsSystemPath is
    ''' still used.
    ''' </summary>
    Private sHTMLName As String = gsSystemPath + "\Contents\HTML\Summary.htm"
    Private sSeamAll As String = ""

    Private sImageTitle As String = ""
    Private sImageName As String = ""
    Private sImagePath As String = ""
    Private sStyleName As String = ""
    Private sBorderImage As String = ""

    ''' <summary>
    ''' Clears sBodyText before doing anything else, so a second call starts a new page and does not
    ''' add to the old one. The table sections are appended in order, and the file is overwritten as
    ''' the last step.
    ''' </summary>
    Friend Sub HTMLDesignSettings()

        Dim ssw As StreamWriter

        'Set up HTML Page
        sBodyText = ""

        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >"
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        sBodyText &= "<title>Style Summary: " & udtStyle.StyleName & "</title>" & vbCrLf
        sBodyText &= "<link href=summary.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf
        sBodyText &= "<body>" & vbCrLf

        ' The header uses the blue rule image; the footer changes this same field to the gray one
        ' before reusing it.
        sBorderImage = "images/grdBlue.png"

        'Setup Table
        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""2"">" & vbCrLf
        sBodyText &= "<div class=""textHeader"">Style Summary: " & udtStyle.StyleName & "</div>" & vbCrLf
        ' The empty alt attribute comes out as alt="" after VB unescapes the doubled quotes.
        sBodyText &= "<div><img src=""" & sBorderImage & """ class=""center"" alt=""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Chart:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & udtMeas.ChartName & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Program:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & "Cameo Daywear Library" & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' Fills in a missing save date with today's short date. The value is written back into
        ' udtStyle, so it stays set after the page is built.
        If udtStyle.DateEntered = "" Then
            udtStyle.DateEntered = Date.Today.ToShortDateString
        End If

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Date Saved:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & udtStyle.DateEntered & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Last Update:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & udtGlobal.LastUpdate & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Units:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf

        sBodyText &= "<td>" & vbCrLf
        ' Only 0 and 1 are mapped; any other units value leaves the data cell empty, but the row
        ' is still closed.
        Select Case udtGlobal.iUnits
            Case 0
                sBodyText &= "<div class=""textData"">Inches</div>" & vbCrLf
            Case 1
                sBodyText &= "<div class=""textData"">Centimeters</div>" & vbCrLf
        End Select
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' Picks the routine that adds the garment-specific rows to the open table; a garment type
        ' with no case here adds nothing.
        Select Case giGarmentType
            Case 1
                'Fit
                SloperDesignSettingsHTML()
            Case 2
                ' Garment type 2 is split by the style name: the listed corset and bustier names
                ' get the corset rows, and any other name gets the blouse rows.
                Select Case udtStyleText.UStyle
                    Case "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6", "Bustier"
                        'Corset
                        CorsetDesignSettingsHTML()
                    Case Else
                        'Blouse
                        BlouseDesignSettingsHTML()
                End Select
            Case 3
                'Dress
                DressDesignSettingsHTML()
            Case 4
                'Jacket
                JacketDesignSettingsHTML()
            Case 5
                'Jumpsuit
                JumpsuitDesignSettingsHTML()
            Case 6
                'Pants
                PantsDesignSettingsHTML()
            Case 7
                'Sheath
                SheathDesignSettingsHTML()
            Case 8
                'Skirt
                SkirtDesignSettingsHTML()
            Case 14
                'Historic Patterns
                Select Case udtStyle.CollectionName
                    Case "PMB01-C"
                        HistoricPMB01DesignSettingsHTML(sBodyText)
                    Case "PMB02-C"
                        HistoricPMB02DesignSettingsHTML(sBodyText)
                    Case "PMB03-C"
                        HistoricPMB03DesignSettingsHTML(sBodyText)
                    Case "PMB04-C"
                        HistoricPMB04DesignSettingsHTML(sBodyText)
                End Select
        End Select

        ' Closes the table opened for the header rows, after any garment rows have been added
        ' inside it.
        sBodyText &= "</table>" & vbCrLf

        If udtGlobal.InterfaceStyle = 1 Then
            ' The description/notes table is emitted only when at least one of the two has text,
            ' so no empty table is written.
            If udtStyle.Description <> "" Or udtStyle.Notes <> "" Then
                sBodyText &= "<table>" & vbCrLf

                If udtStyle.Description <> "" Then
                    sBodyText &= "<tr align=""left"">"
                    sBodyText &= "<td class=""textNotes"" colspan=""2"">"
                    sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">&nbsp;Style Description:</div>" & vbCrLf
                    sBodyText &= "<br />"
                    sBodyText &= "&nbsp;&nbsp;" & udtStyle.Description & "<br />"
                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                End If
                If udtStyle.Notes <> "" Then
                    sBodyText &= "<tr align=""left"">"
                    sBodyText &= "<td class=""textNotes"" colspan=""2"">"
                    sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">&nbsp;Notes:</div>" & vbCrLf
                    sBodyText &= "<br />"
                    sBodyText &= "&nbsp;&nbsp;" & udtStyle.Notes & "<br />"
                    sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                End If

                sBodyText &= "</table>" & vbCrLf

            End If

            sBodyText &= "<table>" & vbCrLf

            ' For historic patterns, summary measurements are printed only for PMB01-C to PMB03-C,
            ' so PMB04-C gets an empty table holding only the spacer row below.
            Select Case giGarmentType
                Case Is = 14
                    Select Case udtStyle.CollectionName
                        Case "PMB01-C", "PMB02-C", "PMB03-C"
                            PrintSummaryMeasurementsHTML()
                    End Select
                Case Else
                    PrintSummaryMeasurementsHTML()
            End Select
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>" & vbCrLf

            ' Garment measurements and technical drawings appear only when the page is built for
            ' the print or save form; for any other gsFormFlag value these tables are left out.
            Select Case gsFormFlag
                Case Is = "frmPrint", "frmSave"
                    sBodyText &= "<table>" & vbCrLf
                    ' Fit, jumpsuit, pants and skirt have their own measurement routines; other
                    ' types use the general one, except historic patterns outside PMB01-C to
                    ' PMB03-C, which add nothing.
                    Select Case giGarmentType
                        Case Is = 1
                            modGarmentMeasurementsHTML.PrintFitGarmentMeasurementsHTML(sBodyText)
                        Case Is = 5
                            modGarmentMeasurementsHTML.PrintJumpsuitGarmentMeasurementsHTML(sBodyText)
                        Case Is = 6
                            modGarmentMeasurementsHTML.PrintPantGarmentMeasurementsHTML(sBodyText)
                        Case Is = 8
                            modGarmentMeasurementsHTML.PrintSkirtGarmentMeasurementsHTML(sBodyText)
                        Case Is = 14
                            Select Case udtStyle.CollectionName
                                Case "PMB01-C", "PMB02-C", "PMB03-C"
                                    modGarmentMeasurementsHTML.PrintGarmentMeasurementsHTML(sBodyText)
                            End Select
                        Case Else
                            modGarmentMeasurementsHTML.PrintGarmentMeasurementsHTML(sBodyText)
                    End Select
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div>&nbsp;</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                    sBodyText &= "</table>" & vbCrLf

                    sBodyText &= "<table>" & vbCrLf
                    LoadTechDrawings()
                    sBodyText &= "</table>" & vbCrLf
            End Select

            ' The style picture table is added only if at least one of the front, back or side
            ' view fields is filled in.
            If udtStyle.FrontView <> "" Or udtStyle.BackView <> "" Or udtStyle.SideView <> "" Then

                sBodyText &= "<table>" & vbCrLf
                LoadStylePics()
                sBodyText &= "</table>" & vbCrLf
            End If

            'Measurement Pics
            If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then

                ' Same rule for measurement photos: the table is written only when at least one of
                ' the three photo fields is not empty.
                sBodyText &= "<table>" & vbCrLf
                LoadMeasPics()
                sBodyText &= "</table>" & vbCrLf

            End If
        End If

        'Footer Table
        sBorderImage = "images/grdGray.png"
        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td align=""center"">" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """ class=""center"" alt=""""" & " /></div>" & vbCrLf
        sBodyText &= "<div class=""textFooter"">Copyright: 1995-Present Sample Pattern Company</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>" & vbCrLf

        'Finish Page
        sBodyText &= "</body>" & vbCrLf
        sBodyText &= "</html>" & vbCrLf

        ' The path is rebuilt here so the write uses the current gsSystemPath and not the value
        ' captured at module start.
        sHTMLName = gsSystemPath + "\Contents\HTML\Summary.htm"

        ' Passing False overwrites any existing Summary.htm instead of appending to it.
        ' StreamWriter writes UTF-8 by default, which matches the charset declared in the page
        ' head.
        ssw = New StreamWriter(sHTMLName, False)
        Using ssw

            ' The whole page goes out in one write; WriteLine adds one more line break after the
            ' closing html tag. Leaving the Using block disposes the writer, which flushes and
            ' closes the file.
            ssw.WriteLine(sBodyText)
        End Using


    End Sub

End Module
