' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Math

Partial Module modDesignSettingsHTML

    Private iFinLength As Integer = 0
    Private sBorderImage As String = ""
    Private sBodyText As String = ""
    Private sImageName As String = ""
    Private sImagePath As String = ""
    Private sHTMLName As String = gsSystemPath + "\Contents\HTML\Summary.htm"
    Private sSeamAll As String = ""
    Private sImageTitle As String = ""
    Private sStyleName As String = ""

    ''' <summary>
    ''' Builds the full style summary page in memory and writes it to Summary.htm in one step at the
    ''' end. The page has a header, the settings table, an optional description and notes section,
    ''' drawings, pictures and a footer.
    ''' </summary>
    Friend Sub AccesoriesDesignSettingsHTML()
        Dim sw As StreamWriter
        sBorderImage = "images/grdBlue.png"
        ' The buffer is cleared here, so nothing from an earlier page carries over. Any helper
        ' that appends before this line has its output discarded.
        sBodyText = ""
        'write head of summary.htm
        sBodyText = sBodyText + "<!doctype html>" + vbCrLf
        sBodyText = sBodyText + "<html>" + vbCrLf
        sBodyText = sBodyText + "<head>" + vbCrLf
        sBodyText = sBodyText + "<title>Style Summary: " & udtStyle.StyleName & "</title>" & vbCrLf
        sBodyText = sBodyText + "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & " >" + vbCrLf
        sBodyText = sBodyText + "<meta http-equiv=" + Chr(34) + "Content-Type" + Chr(34) + " content=" + Chr(34) + "text/html; charset=utf-8" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "<link href=summary.css rel=" + Chr(34) + "stylesheet" + Chr(34) + " type=" + Chr(34) + "text/css" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "</head>" + vbCrLf
        sBodyText = sBodyText + "<body>" + vbCrLf
        'begin table and write title
        sBodyText = sBodyText + "<table>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "<div>&nbsp;</div>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textHeader" + Chr(34) + ">Style Summary: " & udtStyleText.UStyle & "</div>" + vbCrLf
        sBodyText = sBodyText + "<div>&nbsp;</div>" + vbCrLf
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) & Chr(34) & Chr(34) & " /></div>" & vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Date:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" & CStr(Today) & "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Units:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf

        sBodyText = sBodyText + "<td>" + vbCrLf
        ' Only 0 and 1 are mapped to a label. Any other value leaves the data cell empty, but the
        ' cell is still closed below, so the table stays well formed.
        Select Case udtGlobal.iUnits
            Case 0
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">Inches</div>" & vbCrLf
            Case 1
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">Centimeters</div>" & vbCrLf
        End Select
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        ' These two calls add rows to the table opened above. They must run after the Units row
        ' and before the table is closed below, or their rows would fall outside it.
        Call SeamsAndEaseHTML(9)
        Call AccessoryDesignSettings()
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div>&nbsp;</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "</table>" + vbCrLf
        'did we write a description or notes
        If udtStyle.Description <> "" Or udtStyle.Notes <> "" Then
            sBodyText = sBodyText + "<table>" + vbCrLf
            If udtStyle.Description <> "" Then
                sBodyText = sBodyText + "<tr align=" + Chr(34) + "left" + Chr(34) + ">"
                sBodyText = sBodyText + "<td class=" + Chr(34) + "textNotes" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">"
                sBodyText = sBodyText + "<div>&nbsp;</div>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">&nbsp;&nbsp;&nbsp;&nbsp;Style Description:</div>" + vbCrLf
                sBodyText = sBodyText + "<br />"
                sBodyText = sBodyText + "&nbsp;&nbsp;" + udtStyle.Description + "<br />"
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
            End If
            If udtStyle.Notes <> "" Then
                sBodyText = sBodyText + "<tr align=" + Chr(34) + "left" + Chr(34) + ">"
                sBodyText = sBodyText + "<td class=" + Chr(34) + "textNotes" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">"
                sBodyText = sBodyText + "<div>&nbsp;</div>" + vbCrLf
                sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">&nbsp;&nbsp;&nbsp;&nbsp;Notes:</div>" + vbCrLf
                sBodyText = sBodyText + "<br />"
                sBodyText = sBodyText + "&nbsp;&nbsp;" + udtStyle.Notes + "<br />"
                sBodyText = sBodyText + "<div>&nbsp;</div>" + vbCrLf
                sBodyText = sBodyText + "</td>" + vbCrLf
                sBodyText = sBodyText + "</tr>" + vbCrLf
            End If
            sBodyText = sBodyText + "</table>" + vbCrLf
        End If
        ' Technical drawings are added only when gsFormFlag is one of these three form names. For
        ' any other value this section is left out completely.
        Select Case gsFormFlag
            Case "frmCatalog", "frmPrint", "frmSave"
                sBodyText = sBodyText + "<table>" & vbCrLf
                Call LoadTechDrawings()
                sBodyText = sBodyText + "</table>" & vbCrLf
            Case Else
        End Select

        ' The picture table is written only when at least one view name is set, so no empty table
        ' is left behind.
        If udtStyle.FrontView <> "" Or udtStyle.BackView <> "" Or udtStyle.SideView <> "" Then
            sBodyText = sBodyText + "<table>" & vbCrLf
            Call LoadStylePics()
            sBodyText = sBodyText + "</table>" & vbCrLf
        End If
        'populate footer and close table
        sBorderImage = "images/grdGray.png"
        sBodyText = sBodyText + "<table>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" + vbCrLf
        sBodyText = sBodyText + "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) & Chr(34) & Chr(34) & " /></div>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textFooter" + Chr(34) + ">Copyright: 1995-Present Contoso Ltd.</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "</table>" + vbCrLf

        'end html doc
        sBodyText = sBodyText + "</body>" + vbCrLf
        sBodyText = sBodyText + "</html>" + vbCrLf
        ' Passing False overwrites any existing Summary.htm. The css and images paths in the page
        ' are relative, so they resolve against this Contents\HTML folder. StreamWriter writes
        ' UTF-8 by default, which matches the charset declared in the head.
        sw = New System.IO.StreamWriter(gsSystemPath & "\Contents\HTML\Summary.htm", False)
        'write all of the code created for the summary.htm file
        Using sw
            sw.WriteLine(sBodyText)
        End Using
    End Sub

    ''' <summary>
    ''' Builds the whole style summary page in sBodyText, in page order, then writes it to
    ''' Contents\HTML\Summary.htm under the system path.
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
        ' The stylesheet and image paths are relative, so they resolve against the folder that
        ' holds Summary.htm.
        sBodyText &= "<link href=summary.css rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf
        sBodyText &= "<body>" & vbCrLf

        ' The blue divider marks the header. The footer swaps it for the gray one before reusing
        ' the same markup.
        sBorderImage = "images/grdBlue.png"

        'Setup Table
        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""2"">" & vbCrLf
        sBodyText &= "<div class=""textHeader"">Style Summary: " & udtStyle.StyleName & "</div>" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt=""""" & """ /></div>" & vbCrLf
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

        ' A blank entry date is set to today and written back into udtStyle, so the change
        ' outlasts this page.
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
        ' Only 0 (inches) and 1 (centimeters) are handled. Any other value leaves the Units cell
        ' empty.
        Select Case udtGlobal.iUnits
            Case 0
                sBodyText &= "<div class=""textData"">Inches</div>" & vbCrLf
            Case 1
                sBodyText &= "<div class=""textData"">Centimeters</div>" & vbCrLf
        End Select
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' Garment types not listed here add no design-setting rows. Type 2 picks corset or blouse
        ' settings by style name, and type 14 picks by collection name. An unknown collection adds
        ' nothing.
        Select Case giGarmentType
            Case 1
                'Fit
                SloperDesignSettingsHTML()
            Case 2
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

        sBodyText &= "</table>" & vbCrLf

        ' Only interface style 1 adds notes, measurements, drawings and photos. Otherwise the page
        ' has just the header rows, the design settings and the footer.
        If udtGlobal.InterfaceStyle = 1 Then
            ' The notes table is written only when there is text to put in it.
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

            ' For historic patterns, summary measurements are printed only for the collection
            ' names listed. Every other garment type always gets them.
            Select Case giGarmentType
                Case Is = 14
                    Select Case udtStyle.CollectionName
                        Case "PMB01-C", "PMB02-C", "PMB0-03"
                            PrintSummaryMeasurementsHTML()
                    End Select
                Case Else
                    PrintSummaryMeasurementsHTML()
            End Select
            ' An empty row adds spacing between this table and the next section.
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div>&nbsp;</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>" & vbCrLf

            ' Garment measurements and technical drawings appear only when the summary is built
            ' from the print or save form.
            Select Case gsFormFlag
                Case Is = "frmPrint", "frmSave"
                    sBodyText &= "<table>" & vbCrLf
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
                                Case "PMB01-C", "PMB02-C", "PMB0-3"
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

            ' The style photo table is added only when at least one view is set.
            If udtStyle.FrontView <> "" Or udtStyle.BackView <> "" Or udtStyle.SideView <> "" Then

                sBodyText &= "<table>" & vbCrLf
                LoadStylePics()
                sBodyText &= "</table>" & vbCrLf
            End If

            'Measurement Pics
            If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then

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
        sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt=""""" & """ /></div>" & vbCrLf
        sBodyText &= "<div class=""textFooter"">Copyright: 1995-Present Sample Pattern Company</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>" & vbCrLf

        'Finish Page
        sBodyText &= "</body>" & vbCrLf
        sBodyText &= "</html>" & vbCrLf

        ' The path is rebuilt here so it uses gsSystemPath as it stands at write time, not the
        ' value it had when the module's fields were first initialized.
        sHTMLName = gsSystemPath + "\Contents\HTML\Summary.htm"

        ' Passing False overwrites any earlier summary instead of appending to it. StreamWriter's
        ' default UTF-8 encoding matches the charset declared in the page head.
        ssw = New StreamWriter(sHTMLName, False)
        Using ssw

            ssw.WriteLine(sBodyText)
        End Using


    End Sub

    ''' <summary>
    ''' Appends one row for each nonzero neckline adjustment: front height, front width, back
    ''' height, back width, in that order. Each row's label gives the direction taken from the sign,
    ''' and the data cell gives the raw click count. The adjustments are shown as counts, without
    ''' unit conversion or rounding. A spacer row is written before and after, even when all four
    ''' values are zero.
    ''' </summary>
    Friend Sub GetNeckShapeHTML()

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf 'Empty cell 1
        sBodyText += "</tr>" & vbCrLf

        ' A numeric value used as an If condition is False only when it equals zero. So a zero
        ' adjustment writes no row at all. Any nonzero count, positive or negative, reaches the
        ' sign test below.
        If udtSetting.FNeckHeight Then
            If udtSetting.FNeckHeight > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Neckline Shape Up:" & "</div>" & vbCrLf  'Front Neckline Shape 1
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FNeckHeight & " clicks" & "</div>" & vbCrLf  'Front Neckline Shape 5
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Neckline Shape Down:" & "</div>" & vbCrLf  'Front Neckline Shape 1
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FNeckHeight & " clicks" & "</div>" & vbCrLf  'Front Neckline Shape 5
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        ' A positive front width is labelled Left and a negative one Right. The back width at 294
        ' uses the opposite pairing.
        If udtSetting.FNeckWidth Then
            If udtSetting.FNeckWidth > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Neckline Shape Left:" & "</div>" & vbCrLf  'Front Neckline Shape 1
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FNeckWidth & " clicks" & "</div>" & vbCrLf  'Front Neckline Shape 5
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Neckline Shape Right:" & "</div>" & vbCrLf  'Front Neckline Shape 1
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FNeckWidth & " clicks" & "</div>" & vbCrLf  'Front Neckline Shape 5
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        If udtSetting.BNeckHeight Then
            If udtSetting.BNeckHeight > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Neckline Shape Up:" & "</div>" & vbCrLf   'Back Neckline Shape 10
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BNeckHeight & " clicks" & "</div>" & vbCrLf   'Back Neckline Shape 11
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Neckline Shape Down:" & "</div>" & vbCrLf   'Back Neckline Shape 10
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BNeckHeight & " clicks" & "</div>" & vbCrLf   'Back Neckline Shape 11
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        ' The left/right mapping is reversed between front and back. A positive front width reads
        ' Left (252), while a positive back width reads Right. Copying a block from front to back,
        ' or back to front, means swapping the two labels. Otherwise the report names the wrong
        ' direction.
        If udtSetting.BNeckWidth Then
            If udtSetting.BNeckWidth > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Neckline Shape Right:" & "</div>" & vbCrLf   'Back Neckline Shape 10
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BNeckWidth & " clicks" & "</div>" & vbCrLf   'Back Neckline Shape 11
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Neckline Shape Left:" & "</div>" & vbCrLf   'Back Neckline Shape 10
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BNeckWidth & " clicks" & "</div>" & vbCrLf   'Back Neckline Shape 11
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf 'Empty cell 1
        sBodyText += "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Appends the armhole adjustments using the same rules as the neckline section: zero is
    ''' skipped, the sign picks the direction label, and the count is written as stored with "
    ''' clicks". A spacer row is written before and after, even when no adjustment rows appear.
    ''' </summary>
    Friend Sub GetArmShapeHTML()

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf 'Empty cell 1
        sBodyText += "</tr>" & vbCrLf

        ' The front chest level follows the same rule as the neckline heights: positive reads Up
        ' and negative reads Down.
        If udtSetting.FChestLevel Then
            If udtSetting.FChestLevel > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Armhole Shape Up:" & "</div>" & vbCrLf     'Front Armhole Shape 3
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FChestLevel & " clicks</div>" & vbCrLf               'Front Armhole Shape 7
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Armhole Shape Down:" & "</div>" & vbCrLf    'Front Armhole Shape 3
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FChestLevel & " clicks</div>" & vbCrLf           'Front Armhole Shape 7
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        If udtSetting.FChestWidth Then
            If udtSetting.FChestWidth > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Armhole Shape Left:" & "</div>" & vbCrLf      'Front Armhole Shape 3
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FChestWidth & " clicks</div>" & vbCrLf          'Front Armhole Shape 7
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Front Armhole Shape Right:" & "</div>" & vbCrLf     'Front Armhole Shape 3
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.FChestWidth & " clicks</div>" & vbCrLf         'Front Armhole Shape 7
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        If udtSetting.BChestLevel Then
            If udtSetting.BChestLevel > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Armhole Shape Up:" & "</div>" & vbCrLf         'Back Armhole Shape 13
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BChestLevel & " clicks</div>" & vbCrLf           'Back Armhole Shape 17
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Armhole Shape Down:" & "</div>" & vbCrLf         'Back Armhole Shape 13
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BChestLevel & " clicks</div>" & vbCrLf           'Back Armhole Shape 17
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        ' The back armhole width keeps the same reversal as the back neckline: a positive count
        ' reads Right and a negative count reads Left. The front armhole width at 351 reads Left
        ' for a positive count, matching the front neckline.
        If udtSetting.BChestWidth Then
            If udtSetting.BChestWidth > 0 Then
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Armhole Shape Right:" & "</div>" & vbCrLf         'Back Armhole Shape 13
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BChestWidth & " clicks</div>" & vbCrLf           'Back Armhole Shape 17
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            Else
                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "Back Armhole Shape Left:" & "</div>" & vbCrLf          'Back Armhole Shape 13
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtSetting.BChestWidth & " clicks</div>" & vbCrLf            'Back Armhole Shape 17
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
            End If
        End If
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf 'Empty cell 1
        sBodyText += "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Appends the crotch adjustment rows to the shared sBodyText. Nothing is reset here, so the
    ''' caller must clear sBodyText before a new page, and rows land in the order the HTML subs are
    ''' called.
    ''' </summary>
    Friend Sub GetCrotchShapeHTML()

        ' A blank spacer row is always written, even when all four crotch values are zero and no
        ' rows follow.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>"

        sBodyText &= "&nbsp;"

        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' Zero means no adjustment and writes no row. The sign only picks the direction label, and
        ' the raw value is printed with its sign, so -3 shows as "-3 clicks" under the Down label.
        With udtSetting
            If .FCrotchHeight <> 0 Then
                If .FCrotchHeight > 0 Then
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Front Crotch Shape Up:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    ' The value is printed as a whole number of clicks, with no unit conversion or
                    ' rounding applied.
                    sBodyText &= "<div class=""textData"">" & .FCrotchHeight & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                Else
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Front Crotch Shape Down:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    sBodyText &= "<div class=""textData"">" & .FCrotchHeight & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                End If

            End If


            ' For the front, a positive width is labelled Left and a negative one Right.
            If .FCrotchWidth <> 0 Then
                If .FCrotchWidth > 0 Then
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Front Crotch Shape Left:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    sBodyText &= "<div class=""textData"">" & .FCrotchWidth & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                Else
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Front Crotch Shape Right:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    sBodyText &= "<div class=""textData"">" & .FCrotchWidth & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                End If

            End If


            If .BCrotchHeight <> 0 Then
                If .BCrotchHeight > 0 Then
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Back Crotch Shape Up:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    sBodyText &= "<div class=""textData"">" & .BCrotchHeight & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                Else
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Back Crotch Shape Down:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    sBodyText &= "<div class=""textData"">" & .BCrotchHeight & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                End If

            End If


            ' For the back, the direction labels are the reverse of the front: a positive width is
            ' labelled Right and a negative one Left.
            If .BCrotchWidth <> 0 Then
                If .BCrotchWidth > 0 Then
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Back Crotch Shape Right:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    sBodyText &= "<div class=""textData"">" & .BCrotchWidth & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                Else
                    sBodyText &= "<tr>" & vbCrLf
                    sBodyText &= "<td>" & vbCrLf
                    sBodyText &= "<div class=""textLabel"">Back Crotch Shape Left:</div>" & vbCrLf
                    sBodyText &= "</td>" & vbCrLf

                    sBodyText &= "<td>" & vbCrLf

                    sBodyText &= "<div class=""textData"">" & .BCrotchWidth & " clicks" & "</div>" & vbCrLf

                    sBodyText &= "</td>" & vbCrLf
                    sBodyText &= "</tr>" & vbCrLf
                End If

            End If

        End With

        ' This closing spacer row is also always written, so the crotch block takes at least two
        ' rows.
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>"

        sBodyText &= "&nbsp;"

        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

    End Sub

    'Sub to create the html body text for a Fitting Garment
    Friend Sub SloperDesignSettingsHTML()
        'SLOPER INFO

        sBorderImage = "images/grdGold.png"

        ' Appends the Fitting Garment section to sBodyText as rows of a two-column table. Nothing
        ' here opens or closes a table, so the caller must already have started one and must close
        ' it after this returns. Rows are only ever appended in the order they should appear, and
        ' sBodyText is never cleared here, so calling this twice writes the section twice.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        ' Divider row spanning both columns. sBorderImage is not local to this sub, so it is
        ' assigned just before each divider that reads it. That keeps every divider independent of
        ' whatever value other calls left in the variable.
        sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        ' This heading is the only one written for every style. The Settings and Dart Settings
        ' headings are written inside each branch below.
        sBodyText &= "<div class=""textTabs"" colspan=""2"">Style</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Garment Type:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine

        sBodyText &= "<td>" & vbNewLine
        ' Fixed text, written for every style, including a style that matches none of the branches
        ' below.
        sBodyText &= "<div class=""textData"">Fitting Garment</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Style:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine

        sBodyText &= "<td>" & vbNewLine
        ' The same UStyle string picks the branch below, so the style name shown here and the rows
        ' that follow come from one value.
        sBodyText &= "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' Branches on the exact style text. There is no Case Else. A style matching none of the
        ' four strings gets only the Garment Type and Style rows, with no Settings or Dart
        ' Settings sections at all. Renaming a style without updating these strings silently drops
        ' all of its rows.
        Select Case udtStyleText.UStyle
            Case Is = "Fitting Dress"
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Closure:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' The closure is fixed text in every branch and is not read from the settings.
                sBodyText &= "<div class=""textData"">Back Zipper</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Torso Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' Dart counts are written as they are, without the unit factor or rounding that
                ' the measurement rows use.
                sBodyText &= "<div class=""textData"">" & udtStyle.NumFTorsoDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Torso Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & udtStyle.NumBTorsoDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Upper Back Dart:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' BDarts comes from udtStyleText and is shown as stored text, unlike the numeric
                ' counts above it.
                sBodyText &= "<div class=""textData"">" & udtStyleText.BDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBorderImage = "images/grdGold.png"

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' The report is built purely by appending in call order. Any rows SeamsAndEaseHTML
                ' adds land directly under the Settings heading and ahead of Side/Arm Point, so
                ' moving this call moves those rows.
                Call SeamsAndEaseHTML(giGarmentType)

                'Print Basic Blocking Points.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Side/Arm Point:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' Measurements are multiplied by udtGlobal.dUnits and then rounded to
                ' udtGlobal.RoundUnits decimal places. For example, 1.25 with a factor of 2 and
                ' one place shows as 2.5. Math.Round rounds midpoints to even by default, so 2.5
                ' at zero places shows as 2. A negative RoundUnits makes Math.Round throw. The &
                ' operator turns the result into text using the current culture, so the decimal
                ' separator follows the machine's regional settings.
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Side/Waist Point:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Side/Hip Point:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Spacer row with a single cell. It only separates groups visually; the &nbsp;
                ' gives the cell content so the row keeps a line of height.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Armhole Depth:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' The Armhole Depth row reads ArmDropSetting. The label and the field name differ,
                ' so trace this value by the field.
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Shoulder Height:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Shoulder Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Shoulder Point:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Neckline Depth:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Neckline Depth:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Neckline Point:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Neckline Split:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.NeckSplit * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Neckline Width:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Hip Depth:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Only a positive tummy adjustment gets a row. Zero and negative values are left
                ' out of the report entirely, while the other settings here always print, even
                ' when zero.
                If udtSetting.TummyAdj > 0 Then
                    sBodyText &= "<tr>" & vbNewLine
                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=""textLabel"">Tummy Adjustment:</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine

                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.TummyAdj * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine
                    sBodyText &= "</tr>" & vbNewLine
                End If

                'Get Neck Shape
                If udtSetting.FNeckHeight <> 0 Or _
                udtSetting.FNeckWidth <> 0 Or udtSetting.BNeckWidth <> 0 Or udtSetting.BNeckHeight <> 0 _
                Then
                    ' The neck shape rows are added only when at least one of the four neck values
                    ' is non-zero, so a negative value also triggers them. When all four are zero,
                    ' nothing about neck shape appears. Whatever this writes lands after Hip Depth
                    ' and before the Dart Settings divider.
                    Call GetNeckShapeHTML()
                End If

                'Get Arm Shape
                If udtSetting.FChestLevel <> 0 Or _
                udtSetting.FChestWidth <> 0 Or
                udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 _
                Then
                    ' Same rule as the neck shape check. Any non-zero chest level or width, front
                    ' or back, adds the arm shape rows after the neck shape rows.
                    Call GetArmShapeHTML()
                End If

                'Dart Settings
                sBorderImage = "images/grdGold.png"

                ' The Dart Settings divider and heading are written unconditionally, even when
                ' every dart value below is zero.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Dart Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                'Print Designer Settings
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Dart Pt Vertical:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.DartPtVert * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Dart Pt Horizontal:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.DartPtHorz * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">First Back Dart Position:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Dart Override:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' DartOverride goes through the same unit factor and rounding as the lengths
                ' around it.
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' The dress branch reports upper and lower dart lengths for front and back. The
                ' strapless branch reports only the lower two.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Upper Front Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Lower Front Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Upper Back Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Lower Back Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Only the Fitting Dress branch reports the back shoulder dart length and the
                ' Upper Back Dart style row.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Shoulder Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

            ' The strapless branch repeats a reduced set of the dress rows. It has no Upper Back
            ' Dart style row, no Side/Waist Point, armhole, shoulder or neckline rows, and no
            ' tummy, neck shape or arm shape checks. Edits to rows that both branches share must
            ' be made in each branch separately.
            Case Is = "Strapless Fitting Dress"
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Closure:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div>Back Zipper</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Torso Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & udtStyle.NumFTorsoDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Torso Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & udtStyle.NumBTorsoDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBorderImage = "images/grdGold.png"

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' SeamsAndEaseHTML is passed giGarmentType rather than UStyle. Its output
                ' therefore depends on that value, not on which branch is running.
                Call SeamsAndEaseHTML(giGarmentType)

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Side/Arm Point:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Side/Hip Point:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' This branch goes from Side/Arm Point straight to Side/Hip Point with no waist
                ' point row.
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Hip Depth:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBorderImage = "images/grdGold.png"

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Dart Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Dart Pt Vertical:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.DartPtVert * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Dart Pt Horizontal:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.DartPtHorz * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">First Back Dart Position:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Lower Front Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Lower Back Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

            ' Skirt and pants report waist dart counts (NumFWaistDarts, NumBWaistDarts) instead of
            ' the torso dart counts used by the two dress branches.
            Case Is = "Fitting Skirt"
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Closure:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div>Back Zipper</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Waist Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & udtStyle.NumFWaistDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Waist Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & udtStyle.NumBWaistDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                'Settings
                sBorderImage = "images/grdGold.png"

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' As in the dress branches, rows from this call come right after the Settings
                ' heading and before Sideseam Movement.
                Call SeamsAndEaseHTML(giGarmentType)

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Sideseam Movement:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Center Front Waist Drop:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Center Back Waist Drop:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Sideseam Waist Drop:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Skirt/Pant Circumference:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' The Skirt/Pant Circumference row reads udtSetting.LowWaist. The label and the
                ' field name differ, so trace this value by the field.
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Hip Depth:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBorderImage = "images/grdGold.png"

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Dart Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Dart Position:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Dart Position:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' The skirt puts a spacer between dart positions and dart lengths. The pants
                ' branch does not.
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' These Front and Back Dart Length rows read LFDartLength and LBDartLength. The
                ' dress branches label the same fields Lower Front and Lower Back Dart Length, so
                ' both reports show one stored value under different labels.
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

            ' Pants repeat the skirt rows and add the Wild Cut row, pant hem movement, crotch
            ' extensions, hip shape and the crotch shape check.
            Case Is = "Fitting Pants"
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Closure:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div>Back Zipper</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Waist Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & udtStyle.NumFWaistDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Waist Darts:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & udtStyle.NumBWaistDarts & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' The Back Crotch row appears only when WildCut is True. Otherwise no crotch style
                ' row is written at all.
                If udtStyle.WildCut = True Then
                    sBodyText &= "<tr>" & vbNewLine
                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=""textLabel"">Back Crotch:</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine

                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=""textData"">Wild Cut</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine
                    sBodyText &= "</tr>" & vbNewLine
                End If

                sBorderImage = "images/grdGold.png"

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                ' Same placement rule as the other branches: whatever this call adds sits between
                ' the Settings heading and Sideseam Movement.
                Call SeamsAndEaseHTML(giGarmentType)

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Sideseam Movement:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Pant Hem Movement:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Center Front Waist Drop:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Center Back Waist Drop:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Sideseam Waist Drop:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Crotch Extension:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Crotch Extension:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>"
                sBodyText &= "&nbsp;"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Skirt/Pant Circumference:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Hip Shape:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                ' HipShape is passed through the same unit factor and rounding as the lengths
                ' around it.
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Hip Depth:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 _
                Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 _
                Then
                    ' The crotch shape rows follow the same any-non-zero rule as the neck and arm
                    ' shape checks in the dress branch. A negative value also triggers them, and
                    ' they land after Hip Depth and before the Dart Settings divider.
                    Call GetCrotchShapeHTML()
                End If

                'Dart Settings
                sBorderImage = "images/grdGold.png"

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td colspan=""2"">" & vbNewLine
                sBodyText &= "<div class=""textTabs"" colspan=""2"">Dart Settings</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                ' Unlike the skirt branch, no spacer row separates these dart positions from the
                ' dart lengths that follow.
                sBodyText &= "<div class=""textLabel"">Front Dart Position:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Dart Position:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Front Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">Back Dart Length:</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine

                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine

        End Select

    End Sub

    ''' <summary>
    ''' Appends the corset and bustier summary. Each Select below is independent, so a style can
    ''' pick up rows from several blocks. The order of the blocks fixes the order of the rows.
    ''' </summary>
    Friend Sub CorsetDesignSettingsHTML()

        sBorderImage = "images/grdGold.png"

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += "<div><img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Garment Type:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & "Blouse" & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Style:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' Second divider, which opens the Settings block under the style rows.
        sBorderImage = "images/grdGold.png"

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += "<div><img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        SeamsAndEaseHTML(2)

        Select Case udtStyleText.UStyle

            ' Measurements are stored in base units and scaled by dUnits for display. Math.Round
            ' rounds midpoints to even, for example 4.25 × 2 = 8.5 with RoundUnits 0 shows 8.
            Case "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Front Neckline Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

        End Select

        Select Case udtStyleText.UStyle

            ' Only these two corset styles show a back neckline depth.
            Case "Corset 3", "Corset 5"

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Back Neckline Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

        End Select

        ' Matches only the exact name Corset, not the numbered styles, which are handled by
        ' separate case labels.
        Select Case udtStyleText.UStyle

            Case "Corset"

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Neckline Width:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf
        End Select

        ' Spacer row with a single cell that separates the neckline rows from the side-point rows.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        Select Case udtStyleText.UStyle

            ' Bustier shares the side arm and waist point rows with all six corsets.
            Case "Corset 1",
                 "Corset 2",
                 "Corset 3",
                 "Corset 4",
                 "Corset 5",
                 "Corset 6",
                 "Bustier"

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Side/Arm Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Side/Waist Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

        End Select

        Select Case udtStyleText.UStyle

            Case "Bustier"

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Side/Hip Point:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Length:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                ' The finished length is added to Cb before unit scaling. CInt then rounds to a
                ' whole number with midpoints to even and ignores RoundUnits. For example, 6 +
                ' 16.5 with dUnits 1 gives 22.5, shown as 22.
                sBodyText += "<div class=""textData"">" & CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

        End Select

        ' Corset 5 and Bustier get no waist depth row. Corset 6 gets both the front and back depth
        ' rows.
        Select Case udtStyleText.UStyle

            Case "Corset 1",
                 "Corset 2",
                 "Corset 3",
                 "Corset 4"


                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Cf/Waist Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CfWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

            Case "Corset 6"

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Cf/Waist Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CfWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

                sBodyText += "<tr>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textLabel"">Cb/Waist Depth:</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "<td>" & vbCrLf
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.CbWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText += "</td>" & vbCrLf
                sBodyText += "</tr>" & vbCrLf

        End Select

    End Sub

    ''' <summary>
    ''' Appends the blouse summary as two-column table rows: a divider, the Style heading, the style
    ''' choices, then the optional sections in a fixed order (yoke, darts, sleeve, collar, pockets,
    ''' details, settings).
    ''' </summary>
    Friend Sub BlouseDesignSettingsHTML()

        ' Relative path, so the image resolves against wherever the generated HTML is loaded from.
        sBorderImage = "images/grdGold.png"

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += "<div><img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """ /></div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=""2"">" & vbCrLf
        sBodyText += "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Garment Type:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & "Blouse" & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Style:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Front Neckline:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.FNeckline & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Back Neckline:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.BNeckline & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Front Closure:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.UClosure & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Back Closure:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.BClosure & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Waist Fit:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.WaistFit & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' The extra style row appears only for these two exact style names. The comparison is
        ' case-sensitive, so any other spelling skips the row.
        If udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Dolman" Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textLabel"">Kimono/Dolman Style:</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=""textData"">" & udtStyleText.KimonoStyle & "</div>" & vbCrLf & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "</tr>" & vbCrLf
        End If

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textLabel"">Hemline Sweep:</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div class=""textData"">" & udtStyleText.HemlineSweep & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' The yoke section is added when the style name is Yoked, or when any yoke is chosen on
        ' another style.
        If udtStyleText.UStyle = "Yoked" Or udtStyle.UYoke > 0 Then
            YokeStylesHTML()
        End If

        ' The dart section is added for every blouse, with no condition.
        DartStylesHTML()

        ' A sleeve style of zero or less adds no sleeve section.
        If udtStyle.SleeveStyle > 0 Then
            SleeveDesignSettingsHTML()
        End If

        If udtStyle.CollarStyle > 0 Then
            CollarDesignSettingsHTML()
        End If

        ' One pocket section covers all nine pocket slots. It is added if any one of them is above
        ' zero.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
            PocketDesignSettingsHTML()
        End If

        ' These two run last so that the detail and settings rows follow all the style sections.
        UpperStyleDetailsHTML()
        UpperSettingsHTML()

    End Sub

    Friend Sub DressDesignSettingsHTML()

        'DRESS

#Region " Skirt Style Parameters "
        ' Set variables from setting text strings
        Select Case udtStyle.SkirtLenOption
            ' There is no Case Else. Any code outside 1 to 5 leaves SkirtLenOption as it was, so
            ' the Skirt Length row shows the last text assigned, which may be from an earlier
            ' call.
            Case 1
                udtStyleText.SkirtLenOption = "Mini"
            Case 2
                udtStyleText.SkirtLenOption = "Knee"
            Case 3
                udtStyleText.SkirtLenOption = "Midi"
            Case 4
                udtStyleText.SkirtLenOption = "Maxi"
            Case 5
                udtStyleText.SkirtLenOption = "Floor"
        End Select
#End Region

        ' Builds the dress section as two-column rows, with a label cell and a data cell. The
        ' divider and heading rows span both columns so they line up with the label and data
        ' pairs.
        sBorderImage = "images/grdGold.png"
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & "class=""center""" &
                "alt="""""" />" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Style</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' The garment type is fixed text because this sub is only used for dresses.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Garment Type:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">Dress</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbCrLf & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' From here to the end of the bodice rows, each value is shown as the display text already
        ' set in udtStyleText; nothing is converted here.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Bodice Length:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.ULength & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Waist Fit:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.WaistFit & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Front Neckline:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.FNeckline & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Neckline:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BNeckline & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Front Closure:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.UClosure & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Closure:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BClosure & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        If udtStyle.ULength = 2 Then

            ' The midriff row is added only when the bodice length code is 2. Every other code
            ' skips it.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Midriff Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.MidriffStyle & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.FWaistStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BWaistStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        'end of dress

        If udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Dolman" Then

            ' The test compares display text, not a numeric code. The row appears only when UStyle
            ' reads exactly "Kimono" or "Dolman", so renaming either label elsewhere drops this
            ' row.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Kimono/Dolman Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.KimonoStyle & "</div>" & vbCrLf & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        'load yoke and upper waist details
        If udtStyleText.UStyle = "Yoked" Or udtStyle.UYoke > 0 Then YokeStylesHTML()

        'load dart details
        DartStylesHTML()


        'load sleeve details if any
        If udtStyle.SleeveStyle > 0 Then SleeveDesignSettingsHTML()

        'load collar details if any
        If udtStyle.CollarStyle > 0 Then CollarDesignSettingsHTML()

        ' load pocket details if any 
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 _
        Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or _
        udtStyle.LPocket > 0 Then PocketDesignSettingsHTML()

        'skirt detail title header
        sBorderImage = "images/grdGold.png"
        ' Yoke, dart, sleeve, collar and pocket details are appended before this point. The order
        ' of those calls fixes where their rows sit, always between the bodice rows and the skirt
        ' heading. Darts are always loaded; the others only when their setting is above zero.
        ' Every pocket field is tested, because VB's Or does not short-circuit.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """" & "class=""center""" &
                "alt="""""" />" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Skirt</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Skirt Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Skirt Length:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.SkirtLenOption & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Bodice length codes 1 and 2 always show the stored front and back dart counts, whatever
        ' the skirt style.
        If udtStyle.ULength = 1 Or udtStyle.ULength = 2 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Darts:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumFWaistDarts & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Darts:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumBWaistDarts & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        Else

            ' Codes 3 and 4 choose the dart rows by skirt style. Any other bodice length code adds
            ' no dart rows at all.
            If udtStyle.ULength = 3 Or udtStyle.ULength = 4 Then
                'short dress
                Select Case udtStyleText.LStyle
                    Case "A-Line"
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Darts:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        ' For an A-Line skirt with bodice length 3 or 4, both dart rows show a
                        ' fixed 1. NumFWaistDarts and NumBWaistDarts are ignored here.
                        sBodyText = sBodyText & "<div>" & 1 & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Darts:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div>" & 1 & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                    Case Else
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Front Waist Darts:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumFWaistDarts & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">Back Waist Darts:</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumBWaistDarts & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                End Select

            End If

        End If 'ulength

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Hemline Sweep:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.HemlineSweep & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        If udtStyleText.LStyle = "Inset Panel" Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Inset Panel Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.InsetPleats & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        ' The gore count is shown for the three gored skirt styles. Yoked skirts get the same row
        ' further down, but only when the yoke text is "Gored".
        If udtStyleText.LStyle = "Gored" Or udtStyleText.LStyle = "Straight Gored" Or udtStyleText.LStyle = "Flared Gored" Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Number of Gores:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.NumGores & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        ' For a yoked skirt with gored yoke text, the gore count row comes before the Yoked Skirt
        ' Style row. This is because this block runs before the yoke style block below.
        If udtStyleText.LStyle = "Yoked" Then
            If udtStyleText.LYoke = "Gored" Then
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Number of Gores:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.NumGores & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If
        End If

        ' Tiered, Flounced and Chevron skirts all show the tier count. Flounced also gets its own
        ' Flounce Style row further down.
        If udtStyleText.LStyle = "Tiered" Or udtStyleText.LStyle = "Flounced" Or udtStyleText.LStyle = "Chevron" Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Number of Tiers:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.NumTiers & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        'end tiered skirt styles
        If udtStyleText.LStyle = "Yoked" Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Yoked Skirt Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.LYoke & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If 'yoked

        If udtStyleText.LStyle = "Flounced" Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Flounce Style:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.SkirtFlounce & "</div>" &
                    vbCrLf & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If 'flounced

        If udtStyle.LClosure = 2 Then

            ' The wrap shape row is keyed on skirt closure code 2 only.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Skirt Wrap Shape:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.SkirtWrapShape & "</div>" &
                    vbCrLf & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If 'Wrap

        'Cb Length
        'adjust for pointed ruffles
        If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
            ' The ruffle width is added to the finished length when any hemline treatment is set
            ' other than "Godets". The code is tested as a number and the exclusion as text. CInt
            ' rounds halves to even, so a sum of 22.5 becomes 22 and 23.5 becomes 24.
            iFinLength = CInt(udtSetting.FinLength + udtSetting.RuffleWidth)
        Else
            ' Without a qualifying hemline treatment, the stored finished length is used as it is.
            iFinLength = udtSetting.FinLength
        End If

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Finished Cb/Hem Length:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' The CB measurement is added before unit conversion. The result is rounded to a whole
        ' number with CInt rather than to RoundUnits places like the other rows. For example,
        ' iFinLength 22 plus Cb 16 is 38; with dUnits 2 that gives 76.
        sBodyText = sBodyText & "<div class=""textData"">" & CInt((iFinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        If udtStyleText.LStyle = "Gathered" Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Skirt Gathers:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            ' Math.Round rounds halves to even at RoundUnits decimal places. For example,
            ' SkirtGathers 3.125 with dUnits 2 gives 6.25, which shows as 6.2 with one place.
            ' RoundUnits must be between 0 and 15 or Math.Round throws.
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SkirtGathers * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If 'gathered

        ' Both flare rows depend on hemline sweep code 2. Any other sweep shows neither the flare
        ' nor its depth.
        If udtStyle.HemlineSweep = 2 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Hemline Flare:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.HemFlare * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Hemline Flare Depth:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.FlareDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If 'flared or ruffled hem

        'pleats
        If udtStyle.ULength = 1 Or udtStyle.ULength = 2 Then
            ' The pleat rows for bodice lengths 1 and 2 are chosen by skirt style text. Lengths 3
            ' and 4 use a separate set of tests below, and any other length shows no pleat rows.
            If udtStyleText.LStyle = "Pleated" Then

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Pleat Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            End If 'pleated

            If udtStyleText.LStyle = "Yoked" Then
                ' This test uses the numeric yoke code 3, while the gore check above uses the yoke
                ' text "Gored". Changing how either is set affects these two rows separately.
                If udtStyle.LYoke = 3 Then

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Skirt Gathers:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.SkirtGathers * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf


                End If 'yoked
            End If
            ' Knife pleats show both the pleat count and the pleat width, for both groups of
            ' bodice lengths.
            If udtStyleText.LStyle = "Knife Pleats" Then

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Number of Pleats:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumPleats & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Pleat Width:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            End If

        Else

            If udtStyle.ULength = 3 Or udtStyle.ULength = 4 Then
                'shortdress
                If udtStyle.LStyle = 2 Then

                    ' For bodice lengths 3 and 4, the pleat width is keyed on the numeric skirt
                    ' style code 2, not on the style text.
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pleat Width:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If

                If udtStyleText.LStyle = "Knife Pleats" Then

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Number of Pleats:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumPleats & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pleat Width:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                End If

                If udtStyleText.LStyle = "Inset Panel" Then

                    ' An inset panel skirt with bodice length 3 or 4 also shows the pleat count
                    ' and width. With lengths 1 or 2 it gets only the Inset Panel Style row added
                    ' earlier.
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Number of Pleats:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumPleats & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Pleat Width:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                End If

            End If

        End If 'udrStyle

        ' The hip depth row is always shown, converted and rounded like the other measurements.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Hip Depth:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.HipDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        If udtStyle.FKickPleat = True Or udtStyle.BKickPleat = True Then

            ' One kick pleat height row covers both front and back. It appears if either kick
            ' pleat is set.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Kick Pleat Height:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.KickPleatHeight * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        If udtStyleText.LStyle = "Yoked" Then

            ' The skirt yoke depth is shown for any yoked skirt, whatever the bodice length or
            ' yoke type.
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Skirt Yoke Depth:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.LYokeDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) &
                    "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

        End If

        ' Both extension rows are always shown, even when their value is zero. They are the last
        ' skirt rows. The bodice detail and upper settings rows are appended after them, so they
        ' always follow the skirt section.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Center Front Extension:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.CfExtension * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Center Back Extension:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(CDbl(udtSetting.CbExtension * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' load bodice detail section
        UpperStyleDetailsHTML()
        'load settings in the upper bodice
        UpperSettingsHTML()

    End Sub

    ''' <summary>
    ''' Appends the jacket rows of the design summary to sBodyText. The order of the rows and
    ''' sub-sections follows the order of the calls below, so moving a call moves its block on the
    ''' page.
    ''' </summary>
    Friend Sub JacketDesignSettingsHTML()
        ' Only codes 1 to 6 are mapped. Any other code leaves udtStyleText.SheathLenOption holding
        ' whatever text it had before, and that old text is what the Jacket Length row shows.
        Select Case udtStyle.SheathLenOption
            Case 1
                udtStyleText.SheathLenOption = "Short"
            Case 2
                udtStyleText.SheathLenOption = "Mini"
            Case 3
                udtStyleText.SheathLenOption = "Knee"
            Case 4
                udtStyleText.SheathLenOption = "Midi"
            Case 5
                udtStyleText.SheathLenOption = "Maxi"
            Case 6
                udtStyleText.SheathLenOption = "Floor"
        End Select

        ' The path is relative, so the image resolves against wherever the generated page is saved
        ' or loaded from.
        sBorderImage = "images/grdGold.png"
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div class=""textTabs"" colspan=""2"">Style</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        'Jacket Style
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Garment Type:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & "Jacket" & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Style:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbNewLine
        sBodyText &= "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'center back shape
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Center Back Shape:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.CbBackStyle & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'front neckline
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Front Neckline:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.FNeckline & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'back neckline
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Back Neckline:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.BNeckline & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'front closure
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Front Closure:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.UClosure & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'back closure
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Back Closure:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.BClosure & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'sheath length option
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Jacket Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.SheathLenOption & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'waist fit
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Waist Fit:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.WaistFit & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'kimono or dolman
        If udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Dolman" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Kimono/Dolman Style:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & udtStyleText.KimonoStyle & "</div>" & vbNewLine
            sBodyText &= "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        'hemline sweep
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Hemline Sweep:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.HemlineSweep & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' For a jacket the yoke block depends only on the "Yoked" style text. The jumpsuit version
        ' also triggers on a nonzero UYoke code.
        If udtStyleText.UStyle = "Yoked" Then YokeStylesHTML()

        DartStylesHTML()

        ' A code of 0 means no sleeve. The whole sleeve sub-section is then omitted rather than
        ' shown empty.
        If udtStyle.SleeveStyle > 0 Then
            SleeveDesignSettingsHTML()
        End If
        'Collar Style
        If udtStyle.CollarStyle > 0 Then
            CollarDesignSettingsHTML()
        End If

        'Pocket Styles
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
            PocketDesignSettingsHTML()
        End If

        ' Style details are written before the general settings, so that order sets their order on
        ' the page.
        UpperStyleDetailsHTML()

        UpperSettingsHTML()
    End Sub

    ''' <summary>
    ''' Appends the jumpsuit rows to sBodyText: the bodice first, then a separate Pants section with
    ''' measurements converted by udtGlobal.dUnits. Unlike the jacket version, this one writes no
    ''' UpperStyleDetailsHTML block.
    ''' </summary>
    Friend Sub JumpsuitDesignSettingsHTML()
        sBorderImage = "images/grdGold.png"
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div class=""textTabs"" colspan=""2"">Style</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        'Overall Garment Type
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Garment Type:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & "Jumpsuit" & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Bodice Style
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Style:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.UStyle & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Bodice Length
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Bodice Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.ULength & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Front Neckline
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Front Neckline:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.FNeckline & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Back Neckline
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Back Neckline:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.BNeckline & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Bodice Front Closure
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Front Closure:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.UClosure & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Bodice Back Closure
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Back Closure:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.BClosure & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Upper Yoke
        If udtStyle.UYoke > 0 And udtStyleText.UStyle <> "Yoked" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Yoke:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & udtStyleText.UYoke & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        'Midriff Style  
        If udtStyle.ULength = 2 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Midriff Style:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & udtStyleText.MidriffStyle & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        'kimono or dolman
        If udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Dolman" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Kimono/Dolman Style:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & udtStyleText.KimonoStyle & "</div>" & vbNewLine
            sBodyText &= "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        ' Either condition pulls in the yoke block, so a yoke code set on any bodice style still
        ' lists its details.
        If udtStyleText.UStyle = "Yoked" Or udtStyle.UYoke > 0 Then YokeStylesHTML()

        DartStylesHTML()

        If udtStyle.SleeveStyle > 0 Then
            SleeveDesignSettingsHTML()
        End If
        'Collar Style
        If udtStyle.CollarStyle > 0 Then
            CollarDesignSettingsHTML()
        End If

        'Pocket Styles
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
            PocketDesignSettingsHTML()
        End If

        'Pant Section
        sBorderImage = "images/grdGold.png"
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div class=""textTabs"" colspan=""2"">Pants</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        'Pant Style
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Pant Style:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.LStyle & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Crotch Cut
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Crotch Cut:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.CrotchCut & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Gusset if applicable
        If udtStyle.PantGusset = True Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Crotch Gusset:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        'Legs Style
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Leg Style:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.PantLegStyle & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Pants Length
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Pant Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.PantLenOption & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Front Pant Darts
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Front Waist Darts:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Dart counts are written as they are, with no unit conversion or rounding.
        sBodyText &= "<div class=""textData"">" & udtStyle.NumFWaistDarts & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Back Pant Darts
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Back Waist Darts:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyle.NumBWaistDarts & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'pants crotch shape section
        If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 Then
            GetCrotchShapeHTML()
        End If

        'pants hemline section
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Hemline:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.PantsHemline & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Godet style
        If udtStyleText.PantsHemline = "Godets" Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Godet Style:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & udtStyleText.GodetStyle & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine


        'Front crotch extension
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Front Crotch Extension:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Stored measurements are multiplied by udtGlobal.dUnits and rounded to
        ' udtGlobal.RoundUnits decimals. For example, 3 with a factor of 2.54 and 1 decimal shows
        ' 7.6. Math.Round rounds a midpoint to even by default, so 0.25 at 1 decimal shows 0.2. It
        ' throws ArgumentOutOfRangeException if RoundUnits is below 0 or above 15.
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Back crotch extension
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Back Crotch Extension:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Hip shape
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Hip Shape:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Hip shape goes through the same dUnits conversion as a length.
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Hip depth
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Hip Depth:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Inseam Length
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Inseam Length:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The inseam uses CInt, so it always shows whole units and ignores RoundUnits. For
        ' example, 12 with a factor of 2.54 gives 30.48, which shows 30. CInt rounds an exact .5
        ' to even (30.5 gives 30, 31.5 gives 32). It throws OverflowException past the Int32
        ' range.
        sBodyText &= "<div class=""textData"">" & CInt(udtSetting.PantsFinLength * udtGlobal.dUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Hem circumference
        If udtStyle.PantLegStyle = 1 Or udtStyle.PantLegStyle = 2 Or udtStyle.PantLegStyle = 5 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Hem Circumference:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.PantHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        'Knee Width
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Knee Width:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The label says width, but the value comes from KneeCir, converted and rounded like the
        ' other lengths.
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.KneeCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Knee Depth
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">Knee Depth:</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Hemline Flare for Flared style pants
        If udtStyle.PantLegStyle = 3 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">Hemline Flare:</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & CInt(udtSetting.PantFlare * udtGlobal.dUnits) & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Pants Hemline Settings
        If udtStyle.PantsHemline > 0 Then
            PantsHemlineSettingsHTML()
        End If

        ' The jumpsuit closes with the general upper settings, placed after the whole Pants
        ' section.
        UpperSettingsHTML()
    End Sub

    ''' <summary>
    ''' Appends the pants part of the design summary to sBodyText as two-column table rows. The
    ''' order is Style, then pockets, then Details with hemline, then Settings with seams and ease,
    ''' measurements, and finally crotch shape. Only table rows are emitted, so the caller must
    ''' already have a table open in sBodyText. The caller also owns setting up and clearing the
    ''' buffer, because nothing here resets it.
    ''' </summary>
    Friend Sub PantsDesignSettingsHTML()
        ' The border image is set again before each divider. Each divider therefore uses this
        ' image no matter what sBorderImage held after earlier sections ran.
        sBorderImage = "images/grdGold.png"
        ' The text is always appended and never replaced. Calling this twice without clearing
        ' sBodyText repeats the whole block.
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td colspan=""2"">" + vbNewLine
        sBodyText = sBodyText + "<div><img src=""" + sBorderImage + """" + " class=""center""" + " alt=""""" + " /></div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td colspan=""2"">" + vbNewLine
        sBodyText = sBodyText + "<div class=""textTabs""" + " colspan=""2"">" + "Style</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Garment Type:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + "Pants</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Style:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.LStyle + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Closure:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.LClosure + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        ' Optional flags only add a row when set. A false flag leaves no "No" row, so the table
        ' length varies with the design.
        If udtStyle.BeltLoops = True Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Belt Loops:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + "Yes</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Darts:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.LDarts + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Front Waist Darts:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        ' CStr keeps + as string concatenation here. With a numeric operand, VB's + would attempt
        ' numeric addition and fail on the markup text. CStr follows the current culture, so the
        ' decimal separator can be a comma.
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(udtStyle.NumFWaistDarts) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Back Waist Darts:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(udtStyle.NumBWaistDarts) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Crotch Cut:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.CrotchCut + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Pant Leg Style:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.PantLegStyle + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Waistline:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.LWaistline + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        ' The Back Crotch row appears only when WildCut is set, and its value is always the fixed
        ' text "Wild Cut".
        If udtStyle.WildCut = True Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Back Crotch:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + "Wild Cut</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If
        ' The gusset flag is shown here under Style and is tested again under Settings. Both rows
        ' follow the same flag.
        If udtStyle.PantGusset = True Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Crotch Gusset:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + "Yes</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Pant Length:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.PantLenOption + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        ' The skort panel and skort shape rows are added together or not at all. The shape text
        ' comes from the skirt wrap shape field.
        If udtStyle.SkortPanel = True Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Skort Panel:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + "Yes</div>" + vbNewLine + "</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Skort Shape:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.SkirtWrapShape + "</div>" + vbNewLine + "</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If
        ' The pocket section is added when any pocket slot, or LPocket, is above zero. Zero or a
        ' negative value in every slot counts as no pockets. A new pocket slot must be added to
        ' this test, or it will never bring in the section.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
            PocketDesignSettingsHTML()
        End If
        'Finish Current Pattern
        sBorderImage = "images/grdGold.png"
        ' A divider closes the Style section, after any pocket rows, so pockets always sit inside
        ' Style.
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td colspan=""2"">" + vbNewLine
        sBodyText = sBodyText + "<div><img src=""" + sBorderImage + """" + " class=""center""" + " alt=""""" + " /></div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        'Details Tab
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td colspan=""2"">" + vbNewLine
        sBodyText = sBodyText + "<div class=""textTabs""" + " colspan=""2"">" + "Details</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Hemline:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.PantsHemline + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine
        ' The godet row is chosen by matching the display text exactly, not by a numeric code.
        ' Changing the hemline wording elsewhere silently drops this row.
        If udtStyleText.PantsHemline = "Godets" Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Godet Style:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + udtStyleText.GodetStyle + "</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If
        ' The hemline detail section is chosen by the numeric hemline code, where zero means none.
        ' Its rows come after the Godet Style row and before the Settings divider.
        If udtStyle.PantsHemline > 0 Then
            PantsHemlineSettingsHTML()
        End If

        'Finish Current Pattern
        sBorderImage = "images/grdGold.png"
        ' A divider closes the Details section after any hemline rows.
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td colspan=""2"">" + vbNewLine
        sBodyText = sBodyText + "<div><img src=""" + sBorderImage + """" + " class=""center""" + " alt=""""" + " /></div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        'Settings Tab
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td colspan=""2"">" + vbNewLine
        sBodyText = sBodyText + "<div class=""textTabs""" + " colspan=""2"">" + "Settings</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        'Seams & Ease
        SeamsAndEaseHTML(giGarmentType)

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Sideseam Movement:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        ' Stored settings are scaled by dUnits and then rounded to RoundUnits decimals. For
        ' example, a stored 0.5 with dUnits 2.54 and RoundUnits 1 gives 1.27, which shows as 1.3.
        ' Math.Round throws if the digit count is outside 0 to 15, and it rounds halves to even.
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Pant Hem Movement:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Center Front Waist Drop:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Center Back Waist Drop:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Sideseam Waist Drop:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Front Crotch Extension:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Back Crotch Extension:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Pant Waist Circumference:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        ' The Pant Waist Circumference row shows the LowWaist setting, scaled and rounded like the
        ' other measurements.
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Hip Shape:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Hip Depth:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        ' This single empty cell acts as a blank line separating groups of measurements. It has
        ' one cell, unlike the two-cell data rows.
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>"
        sBodyText = sBodyText + "&nbsp;"
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Front Dart Length:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Back Dart Length:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Front Dart Position:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Back Dart Position:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>"
        sBodyText = sBodyText + "&nbsp;"
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Inseam Length:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        ' CInt rounds to a whole number, so inseam length ignores RoundUnits and drops any
        ' fraction. VB's CInt rounds halves to even: 30.5 shows as 30 and 31.5 as 32. A value
        ' beyond the Integer range throws OverflowException rather than printing.
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(CInt(udtSetting.PantsFinLength * udtGlobal.dUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        ' Leg style codes 1 and 2 get a Hem Circumference row, while 3 and 5 get Hemline Flare
        ' instead. Any other code, including 4, gets neither.
        If udtStyle.PantLegStyle = 2 Or udtStyle.PantLegStyle = 1 Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Hem Circumference:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.PantHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If
        If udtStyle.PantLegStyle = 3 Or udtStyle.PantLegStyle = 5 Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Hemline Flare:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            ' Flare is also truncated to a whole number through CInt, unlike the neighbouring
            ' measurements that honour RoundUnits.
            sBodyText = sBodyText + "<div class=""textData"">" + CStr(CInt(udtSetting.PantFlare * udtGlobal.dUnits)) + "</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Knee Width:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.KneeCir * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Knee Depth:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        ' Like the godet check, this depends on the exact style display text. A different spelling
        ' or wording means no Panel Width row.
        If udtStyleText.LStyle = "Side Panel" Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Panel Width:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            ' Panel width is whole-number only through CInt, with the same half-to-even rounding
            ' and overflow rule as the inseam length.
            sBodyText = sBodyText + "<div class=""textData"">" + CStr(CInt(udtSetting.PantPanelWidth * udtGlobal.dUnits)) + "</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If

        ' Pleat width is listed only for dart codes 2 and 3. Other codes omit the row.
        If udtStyle.LDarts = 2 Or udtStyle.LDarts = 3 Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Pleat Width:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If

        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textLabel"">" + "Waistline Width:</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "<td>" + vbNewLine
        sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        ' Yoke depth is listed only for waist code 9.
        If udtStyle.LWaist = 9 Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Yoke Depth:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + CStr(Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If

        If udtStyle.PantGusset = True Then
            sBodyText = sBodyText + "<tr>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textLabel"">" + "Crotch Gusset:</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "<td>" + vbNewLine
            sBodyText = sBodyText + "<div class=""textData"">" + "Yes</div>" + vbNewLine
            sBodyText = sBodyText + "</td>" + vbNewLine
            sBodyText = sBodyText + "</tr>" + vbNewLine
        End If

        ' A spacer comes before the optional crotch shape rows so they read as a separate group.
        sBodyText = sBodyText + "<tr>" + vbNewLine
        sBodyText = sBodyText + "<td>"
        sBodyText = sBodyText + "&nbsp;"
        sBodyText = sBodyText + "</td>" + vbNewLine
        sBodyText = sBodyText + "</tr>" + vbNewLine

        ' The crotch shape section is appended only when at least one of the four crotch values is
        ' non-zero. When all four are zero, it is skipped. It is always the last thing this
        ' routine adds.
        If udtSetting.FCrotchHeight <> 0 Or udtSetting.FCrotchWidth <> 0 Or udtSetting.BCrotchHeight <> 0 Or udtSetting.BCrotchWidth <> 0 Then
            Call GetCrotchShapeHTML()
        End If

    End Sub

    ''' <summary>
    ''' This appends the sheath section to the module-level sBodyText and never clears it, so the
    ''' caller must start the document first. The order of the appends below is the order of the
    ''' sections on the page.
    ''' </summary>
    Friend Sub SheathDesignSettingsHTML()
        ' Only codes 1 to 6 set the length text. Any other value leaves
        ' udtStyleText.SheathLenOption as it was, so the Sheath Length row shows whatever text it
        ' already held.
        Select Case modStructures.udtStyle.SheathLenOption
            Case 1 : modStructures.udtStyleText.SheathLenOption = "Short"
            Case 2 : modStructures.udtStyleText.SheathLenOption = "Mini"
            Case 3 : modStructures.udtStyleText.SheathLenOption = "Knee"
            Case 4 : modStructures.udtStyleText.SheathLenOption = "Midi"
            Case 5 : modStructures.udtStyleText.SheathLenOption = "Maxi"
            Case 6 : modStructures.udtStyleText.SheathLenOption = "Floor"
        End Select
        ' The image path is relative, so the browser resolves it against the saved HTML file's
        ' folder.
        sBorderImage = "images/grdGold.png"
        ' The gold border row spans both columns and separates this section from what comes before
        ' it.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' Chr(34) is the double-quote character, used here to quote the attribute values.
        sBodyText = sBodyText + "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=" + Chr(34) + sBorderImage + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) + Chr(34) + Chr(34) + " /></div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td colspan=" + Chr(34) + "2" + Chr(34) + ">" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textTabs" + Chr(34) + " colspan=" + Chr(34) + "2" + Chr(34) + ">Style</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Garment Type:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">Sheath</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Style:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.UStyle + "</div>" & vbCrLf
        sBodyText = sBodyText + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Neckline:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.FNeckline + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Neckline:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.BNeckline + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Front Closure:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.UClosure + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Back Closure:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.BClosure + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Waist Fit:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.WaistFit + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        ' This row is added only when the style text is exactly "Kimono" or "Dolman". The other
        ' style values never get it.
        If modStructures.udtStyleText.UStyle = "Kimono" Or modStructures.udtStyleText.UStyle = "Dolman" Then
            sBodyText = sBodyText + "<tr>" & vbCrLf
            sBodyText = sBodyText + "<td>" & vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Kimono/Dolman Style:</div>" & vbCrLf
            sBodyText = sBodyText + "</td>" & vbCrLf
            sBodyText = sBodyText + "<td>" & vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.KimonoStyle + "</div>" & vbCrLf
            sBodyText = sBodyText + "</div>" & vbCrLf
            sBodyText = sBodyText + "</td>" & vbCrLf
            sBodyText = sBodyText + "</tr>" & vbCrLf
        End If
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Hemline Sweep:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.HemlineSweep + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        sBodyText = sBodyText + "<tr>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Sheath Length:</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "<td>" & vbCrLf
        ' This must come after the Select Case at the top, which fills in this text from the
        ' numeric code.
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + modStructures.udtStyleText.SheathLenOption + "</div>" & vbCrLf
        sBodyText = sBodyText + "</td>" & vbCrLf
        sBodyText = sBodyText + "</tr>" & vbCrLf
        ' The yoke section is added when the style text is exactly "Yoked" or a yoke number is
        ' set. Either condition alone is enough.
        If udtStyleText.UStyle = "Yoked" Or udtStyle.UYoke > 0 Then
            YokeStylesHTML()
        End If
        ' Darts are listed for every sheath, with no condition.
        DartStylesHTML()
        ' A SleeveStyle of zero means no sleeve, so the sleeve section is left out.
        If modStructures.udtStyle.SleeveStyle > 0 Then
            SleeveDesignSettingsHTML()
        End If
        ' A CollarStyle of zero means no collar, so the collar section is left out.
        If modStructures.udtStyle.CollarStyle > 0 Then
            CollarDesignSettingsHTML()
        End If
        ' The pocket section appears if any of the nine pocket slots holds a nonzero value. Or
        ' evaluates every slot, but the result is the same as stopping at the first hit.
        If modStructures.udtStyle.Pocket1 > 0 Or
            modStructures.udtStyle.Pocket2 > 0 Or
            modStructures.udtStyle.Pocket3 > 0 Or
            modStructures.udtStyle.Pocket4 > 0 Or
            modStructures.udtStyle.Pocket5 > 0 Or
            modStructures.udtStyle.Pocket6 > 0 Or
            modStructures.udtStyle.Pocket7 > 0 Or
            modStructures.udtStyle.Pocket8 > 0 Or
            modStructures.udtStyle.LPocket > 0 Then
            PocketDesignSettingsHTML()
        End If
        ' These two sections always come last, after any optional sections above.
        UpperStyleDetailsHTML()
        UpperSettingsHTML()
    End Sub

    ''' <summary>
    ''' Appends the skirt rows of the report to sBodyText, so the caller must already have opened
    ''' the table these rows belong to. Every row holds two cells (label, then value) or one cell
    ''' spanning both columns. The sub reads udtStyle, udtStyleText, udtSetting and udtGlobal as
    ''' they stand and changes nothing but sBodyText, sBorderImage and udtStyleText.SkirtLenOption.
    ''' </summary>
    Friend Sub SkirtDesignSettingsHTML()

        ' Turns the numeric length choice into the text printed under Skirt Length. Only 1 to 5
        ' are mapped; any other value leaves udtStyleText.SkirtLenOption holding whatever it held
        ' before.
        Select Case udtStyle.SkirtLenOption
            Case 1
                udtStyleText.SkirtLenOption = "Mini"
            Case 2
                udtStyleText.SkirtLenOption = "Knee"
            Case 3
                udtStyleText.SkirtLenOption = "Midi"
            Case 4
                udtStyleText.SkirtLenOption = "Maxi"
            Case 5
                udtStyleText.SkirtLenOption = "Floor"
        End Select

        '  Draw gold double line border above Style tab data
        sBorderImage = "images/grdGold.png"
        ' Each section opens with a decorative border image in a row spanning both columns. The
        ' empty alt keeps screen readers from announcing it.
        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td colspan=" & chr(34) & "2" & chr(34) & ">" + vbCrLf
        sBodyText &= "<div><img src=" + chr(34) & sBorderImage & chr(34) & _
                     "class=" & chr(34) & "center" & chr(34) & "alt=" & Chr(34) & Chr(34) & _
                     chr(34) & " />" + "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        '  Style Tab Info
        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td colspan=" & chr(34) & "2" & chr(34) & ">" + vbCrLf
        ' The section title sits in its own full-width row above the label and value rows of that
        ' section.
        sBodyText &= "<div class=" & chr(34) & "textTabs" & chr(34) & _
                     " colspan=" & chr(34) & "2" & chr(34) & ">" & "Style" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        ' The garment type is the literal "Skirt", because this sub only builds the skirt section.
        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                     "Garment Type:" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & "Skirt" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                     "Style:" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        ' LStyle is printed here and is also the text the style checks below compare against.
        ' Changing the display wording of a style changes which rows appear.
        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                     udtStyleText.LStyle & "</div>" & vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                     "Skirt Length:" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        ' Prints the text mapped at the top of this sub, so that mapping has to run before this
        ' row.
        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                     udtStyleText.SkirtLenOption & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                     "Waistline:" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                     udtStyleText.LWaistline & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                     "Closure:" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                     udtStyleText.LClosure & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        ' The wrap shape row appears only for closure 2. Closure 1 gets the Button Size row in the
        ' settings block further down.
        If udtStyle.LClosure = 2 Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Skirt Wrap Shape:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.SkirtWrapShape & "</div>" + vbCrLf & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        ' Branches on the displayed style text, not a numeric code, so each Case must match that
        ' text exactly.
        Select Case udtStyleText.LStyle

            Case "A-Line"
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                             "Front Waist Darts:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                ' A-Line always reports one front and one back waist dart, whatever NumFWaistDarts
                ' and NumBWaistDarts hold.
                sBodyText &= "<div>" & CStr(1) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf

                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                             "Back Waist Darts:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div>" & CStr(1) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf

            Case "Classic"
                ' Classic skirts list darts by waist type, and the front and back lists differ.
                ' Waist 4 shows only front darts and waist 7 only back darts. Waists 3, 9 and 10
                ' show neither.
                Select Case udtStyle.LWaist
                    Case 1, 2, 4, 5, 6, 8, 11
                        sBodyText &= "<tr>" + vbCrLf
                        sBodyText &= "<td>" + vbCrLf
                        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                                     "Front Waist Darts:" & "</div>" + vbCrLf
                        sBodyText &= "</td>" + vbCrLf
                        sBodyText &= "<td>" + vbCrLf
                        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                                     CStr(udtStyle.NumFWaistDarts) & "</div>" + vbCrLf
                        sBodyText &= "</td>" + vbCrLf
                        sBodyText &= "</tr>" + vbCrLf
                End Select
                Select Case udtStyle.LWaist
                    Case 1, 2, 5, 6, 7, 8, 11
                        sBodyText &= "<tr>" + vbCrLf
                        sBodyText &= "<td>" + vbCrLf
                        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                                     "Back Waist Darts:" & "</div>" + vbCrLf
                        sBodyText &= "</td>" + vbCrLf
                        sBodyText &= "<td>" + vbCrLf
                        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                                     CStr(udtStyle.NumBWaistDarts) & "</div>" + vbCrLf
                        sBodyText &= "</td>" + vbCrLf
                        sBodyText &= "</tr>" + vbCrLf
                End Select
        End Select

        ' Yoked skirts list the yoke style and the yoke depth. The depth is FYokeDepth times
        ' dUnits, rounded to RoundUnits decimals.
        If udtStyleText.LStyle = "Yoked" Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Yoke Style:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                        udtStyleText.LYoke & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf


            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Yoke Depth:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            ' Math.Round rounds a midpoint to the even digit. With dUnits 2.5 and RoundUnits 1, a
            ' depth of 1.5 gives 3.75, printed as 3.8.
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                        CStr(Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        ' Flounced skirts also get a Number of Tiers row further down.
        If udtStyleText.LStyle = "Flounced" Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Flounce Style:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                        udtStyleText.SkirtFlounce & "</div>" + vbCrLf & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  Belt Loops
        If udtStyle.BeltLoops = True Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Belt Loops:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         "Yes" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                     "Hemline Sweep:" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                     udtStyleText.HemlineSweep & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        '  Number of Tiers
        If udtStyleText.LStyle = "Tiered" Or udtStyleText.LStyle = "Flounced" Or udtStyleText.LStyle = "Chevron" Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Number of Tiers:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.NumTiers & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  Number of Gores
        If udtStyleText.LStyle = "Gored" Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Number of Gores:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.NumGores & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If
        ' A yoked skirt whose yoke text is "Gored" reports gores from the same NumGores value as a
        ' Gored skirt.
        If udtStyleText.LStyle = "Yoked" Then
            If udtStyleText.LYoke = "Gored" Then
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                             "Number of Gores:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                             udtStyleText.NumGores & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If
        End If

        '  Inset Panel
        If udtStyleText.LStyle = "Inset Panel" Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Inset Panel:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.InsetPleats & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  Pockets
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 _
            Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 _
            Or udtStyle.LPocket > 0 Then

            ' This call comes before the Details border, so the pocket rows land inside the Style
            ' section.
            Call PocketDesignSettingsHTML()
        End If

        '  Draw gold double line border above Details
        sBorderImage = "images/grdGold.png"
        ' This border must follow every Style row, pockets included, since it visually closes that
        ' section.
        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td colspan=" & chr(34) & "2" & chr(34) & ">" + vbCrLf
        sBodyText &= "<div><img src=" + chr(34) & sBorderImage & chr(34) & _
                     "class=" & chr(34) & "center" & chr(34) & "alt=" & Chr(34) & Chr(34) & _
                     chr(34) & " />" + "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        '  Details Tab Title Line
        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td colspan=" & chr(34) & "2" & chr(34) & ">" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textTabs" & chr(34) & _
                     " colspan=" & chr(34) & "2" & chr(34) & ">" & "Details" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        '  Hemline treatment data
        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                     "Hemline Shape:" & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                     udtStyleText.HemShape & "</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf

        '  GODET STYLE
        If udtStyle.HemlineTreatment = 6 Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Godet Style:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf

            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.GodetStyle & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  CENTER FRONT BOX PLEAT
        If udtStyle.CFBoxPleat = True Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Center Front Box Pleat:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         "Yes" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  SIDE SEAM BOX PLEAT
        If udtStyle.SsBoxPleat = True Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Side Box Pleat:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         "Yes" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  CENTER BACK BOX PLEAT
        If udtStyle.CbBoxPleat = True Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Center Back Box Pleat:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         "Yes" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  FRONT KICK PLEAT
        If udtStyle.FKickPleat = True Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Front Kick Pleat:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         "Yes" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  BACK KICK PLEAT
        If udtStyle.BKickPleat = True Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Back Kick Pleat:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                            "Yes" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        '  TRAIN STYLE
        If udtStyle.TrainStyle > 0 Then
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Train Style:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.TrainStyle & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Train Waist:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.TrainWaist & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                         "Train Hem:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                         udtStyleText.TrainHemline & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

        ' Interface style 1 is the detailed mode. This first block still belongs to the Details
        ' section. The second block with the same test opens Settings, so the two must stay in
        ' this order.
        If udtGlobal.InterfaceStyle = 1 Then
            '  HEMLINE TREATMENT DATA
            Select Case udtStyle.HemlineTreatment
                Case 1
                    sBodyText &= "<tr>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textLabel" & chr(34) & ">" + vbCrLf
                    ' The leading non-breaking spaces indent these rows under Hemline Shape as
                    ' sub-items.
                    sBodyText &= "<div><b>&nbsp;&nbsp;&nbsp;Hemline Width:</b></div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textData" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div>" & _
                                 CStr(Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "</tr>" + vbCrLf

                    sBodyText &= "<tr>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textLabel" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div><b>&nbsp;&nbsp;&nbsp;Hemline Gathers:</b></div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textData" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div>" & _
                                 CStr(Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "</tr>" + vbCrLf
                Case 2, 4, 5, 7, 8
                    sBodyText &= "<tr>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textLabel" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div><b>&nbsp;&nbsp;&nbsp;Hemline Width:</b></div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textData" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div>" & _
                                 CStr(Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "</tr>" + vbCrLf
                Case 6
                    '  Godet Height
                    sBodyText &= "<tr>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textLabel" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div><b>&nbsp;&nbsp;&nbsp;Godet Height:</b></div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textData" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div>" & _
                                 CStr(Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "</tr>" + vbCrLf

                    '  Godet Width
                    sBodyText &= "<tr>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textLabel" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div><b>&nbsp;&nbsp;&nbsp;Godet Width:</b></div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "<td class=" & chr(34) & "textData" & chr(34) & ">" + vbCrLf
                    sBodyText &= "<div>" & _
                                 CStr(Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "</tr>" + vbCrLf
            End Select

            '  Print Train Length
            If udtStyle.TrainStyle > 0 Then
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" & _
                             "Train Length:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" & _
                             CStr(CInt(udtSetting.TrainLength * udtGlobal.dUnits)) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If
        End If

        If udtGlobal.InterfaceStyle = 1 Then

            '  Draw gold double line border above Settings
            sBorderImage = "images/grdGold.png"
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td colspan=" & chr(34) & "2" & chr(34) & ">" + vbCrLf
            sBodyText &= "<div><img src=" + chr(34) & sBorderImage & chr(34) & _
                         "class=" & chr(34) & "center" & chr(34) & "alt=" & Chr(34) & Chr(34) & _
                         chr(34) & " />" + "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Settings Tab title lines
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td colspan=" & chr(34) & "2" & chr(34) & ">" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textTabs" & chr(34) & _
                         " colspan=" & chr(34) & "2" & chr(34) & ">" & "Settings" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            ' Seam and ease rows come first in Settings, straight after the title. The
            ' giGarmentType value is passed on unchanged.
            Call SeamsAndEaseHTML(giGarmentType)

            '  Yoke Depth
            If udtStyle.LWaist = 9 Then
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Yoke Depth:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  Print Front Dart Length
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Front Dart Length:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Back Dart Length
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Back Dart Length:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Front Dart Position
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Front Dart Position:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Back Dart Position
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Back Dart Position:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Blank Line
            sBodyText &= "<tr>" + vbCrLf
            ' A one-cell row holding a non-breaking space separates the groups of settings. An
            ' empty cell would collapse and show no gap.
            sBodyText &= "<td>"
            sBodyText &= "&nbsp;"
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Finished Length
            Dim dFinLength As Double = udtSetting.FinLength
            If udtStyle.HemlineTreatment > 0 And udtStyleText.HemlineTreatment <> "Godets" Then
                dFinLength = udtSetting.FinLength + udtSetting.RuffleWidth
            End If
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & _
                         ">" + "Finished Length:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(dFinLength * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  HEMLINE FLARE   (NO FLARE OPTION)
            If udtStyle.HemlineSweep = 2 Then
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Hemline Flare:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf

                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Flare Depth:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(CInt(udtSetting.FlareDepth * udtGlobal.dUnits)) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  Print Waistline Width
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Waistline Width:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Gathers
            If udtStyleText.LStyle = "Gathered" Then
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Skirt Gathers:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(Math.Round(udtSetting.SkirtGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  Print Gathers for Flat Waist Yoke
            If udtStyleText.LStyle = "Yoked" Then
                If udtStyleText.LYoke = "Gathered" Then
                    sBodyText &= "<tr>" + vbCrLf
                    sBodyText &= "<td>" + vbCrLf
                    sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                                 "Skirt Gathers:" & "</div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "<td>" + vbCrLf
                    sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                                 CStr(Math.Round(udtSetting.SkirtGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
                    sBodyText &= "</td>" + vbCrLf
                    sBodyText &= "</tr>" + vbCrLf
                End If
            End If

            '  Print Pleat Width for single-pleated skirt
            If udtStyleText.LStyle = "Pleated" Then
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Pleat Width:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(CInt(udtSetting.PleatWidth * udtGlobal.dUnits)) + "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  Print Number and Width of Pleats for Knife Pleated skirt
            If udtStyleText.LStyle = "Knife Pleats" Then
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Number of Pleats:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(CInt(udtStyle.NumPleats)) + "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf

                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Pleat Width:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  PLEAT  WIDTH BOX PLEATS
            If udtStyle.CFBoxPleat = True Or udtStyle.CbBoxPleat = True Or udtStyle.SsBoxPleat = True Then
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Pleat Width:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  Kick Pleat Height
            If udtStyle.FKickPleat = True Or udtStyle.BKickPleat = True Then
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                             "Kick Pleat Height:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(Math.Round(udtSetting.KickPleatHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  Print  Button Width
            If udtStyle.LClosure = 1 Then
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & _
                             ">Button Size:" & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "<td>" + vbCrLf
                sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                             CStr(Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End If

            '  Blank Line
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>"
            sBodyText &= "&nbsp;"
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print center front extension
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Center Front Extension:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Back Extension
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Center Back Extension:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Blank Line
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>"
            sBodyText &= "&nbsp;"
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Sideseam Movement (NO SKIRT FRONT-PANTY BACK OPTION)
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Sideseam Movement:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print center front waist drop
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Center Front Waist Drop:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print center back waist drop
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Center Back Waist Drop:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print sideseam waist drop
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Sideseam Waist Drop:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Blank Line
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>"
            sBodyText &= "&nbsp;"
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Low Waist Circumference
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & _
                         ">" + "Skirt Waist Circumference:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf

            '  Print Hip Depth
            sBodyText &= "<tr>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textLabel" & chr(34) & ">" + _
                         "Hip Depth:" & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "<td>" + vbCrLf
            sBodyText &= "<div class=" & chr(34) & "textData" & chr(34) & ">" + _
                         CStr(Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)) & "</div>" + vbCrLf
            sBodyText &= "</td>" + vbCrLf
            sBodyText &= "</tr>" + vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Appends seam allowance, hem, facing and ease rows for the given garment type. Rows go
    ''' straight into sBodyText; nothing is returned.
    ''' </summary>
    Friend Sub SeamsAndEaseHTML(iGarmentType As Integer)
        Dim sUnit As String = ""
        ' The seam allowance text comes back already formatted and is shown unchanged; no dUnits
        ' conversion or rounding is applied here.
        sUnit = GetSeamsByUnits()
        Select Case iGarmentType
            Case Is = uGarmentType.gSWIMMER_OR_SKIRT
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Seam Allowance:" & "</div>" & vbCrLf
                ' VB names ignore case, so Sbodytext is the same module field as sBodyText.
                Sbodytext = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & sUnit & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            Case Is = uGarmentType.gDRESS
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Seam Allowance:" & "</div>" & vbCrLf
                Sbodytext = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & sUnit & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            Case Else   'all garments but swimmer/skirt and dress
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Seam Allowance:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & sUnit & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
                ' Corsets and the bustier have no hem or facing rows.
                Select Case udtStyleText.UStyle
                    Case Is = "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6", "Bustier"
                    Case Else
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">" & "Hem Allowance:" & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        ' Hem and facing widths always keep three decimals, whatever RoundUnits is
                        ' set to. A stored 0.5 with dUnits 2.54 shows as 1.27.
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, 3) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">" & "Facing Width:" & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, 3) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                End Select

        End Select
        '--------------------------------------------------------
        If giGarmentType = uGarmentType.gSWIMMER_OR_SKIRT Then
            ' The early exit tests the module-wide giGarmentType, not the iGarmentType argument.
            ' For a swimmer or skirt it skips every ease row and the closing spacer row, whatever
            ' was passed in.
            GoTo EndOfProc
        End If
        '--------------------------------------------------------
        Select Case iGarmentType
            ' Chest ease is listed for types 2 to 5 and 7. A dress also gets it for the two
            ' fitting dress styles below.
            Case 2 To 5, 7
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Chest Ease:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            Case Else
        End Select
        If iGarmentType = uGarmentType.gDRESS Then
            Select Case udtStyleText.UStyle
                Case Is = "Fitting Dress", "Strapless Fitting Dress"
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">" & "Chest Ease:" & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                Case Else
            End Select

        End If
        'all garment except swimmer or skirt have waist ease
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Waist Ease:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Only the six corset styles skip hip ease. The bustier, which skips hem and facing above,
        ' still gets a hip ease row.
        Select Case udtStyleText.UStyle
            Case Is = "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"

            Case Else
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Hip Ease:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

        End Select
        ' Crotch ease is listed for pants and shorts. The dress check below adds it for the
        ' "Fitting Pants" style.
        If iGarmentType = uGarmentType.gPANTS Or iGarmentType = uGarmentType.gSHORTS Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Crotch Ease:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If
        If iGarmentType = uGarmentType.gDRESS Then
            Select Case udtStyleText.UStyle
                Case Is = "Fitting Pants"
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">" & "Crotch Ease:" & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                Case Else
            End Select
        End If
        ' This closing spacer is only written when the swimmer/skirt exit above was not taken.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
EndOfProc:
    End Sub

    ''' <summary>
    ''' Appends rows only and opens no table, so the caller must already have one open. Each
    ''' dimension row is written only when its flag is True, and pocket and flap groups appear only
    ''' when their style value is above zero.
    ''' </summary>
    Friend Sub AccessoryDesignSettings()
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>"
        sBodyText = sBodyText + "&nbsp;"
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        sBodyText = sBodyText + "<tr>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Style:</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "<td>" + vbCrLf
        sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + udtStyleText.UStyle + "</div>" + vbCrLf
        sBodyText = sBodyText + "</td>" + vbCrLf
        sBodyText = sBodyText + "</tr>" + vbCrLf
        If udtAccess.bLength = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Length:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' Each stored dimension is multiplied by udtGlobal.dUnits and then rounded to
            ' udtGlobal.RoundUnits decimal places. For example, 4.25 times 2.5 with one place
            ' gives 10.6, because Math.Round sends a midpoint to the even digit by default.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.Length * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        If udtAccess.bWidth = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.Width * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        If udtAccess.bDepth = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Depth:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.Depth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        If udtAccess.bHeight = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Height:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.Height * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        If udtAccess.bDiameter = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Diameter:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.Diameter * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        If udtAccess.bCircum = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Circumference:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.Circum * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        If udtAccess.bOpenHeight = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Opening Height:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.OpenHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        If udtAccess.bOpenWidth = True Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Opening Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(Math.Round(udtAccess.OpenWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        ' A blank spacer row comes before the pocket group to separate it from the dimensions. The
        ' flap group below follows the same layout.
        If udtStyle.Pocket1 > 0 Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>"
            sBodyText = sBodyText + "&nbsp;"
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Pocket Style:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + udtStyleText.Pocket1 + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Pocket Height:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            ' Pocket and flap sizes are converted with CInt, so they are shown as whole numbers
            ' rather than to RoundUnits places. CInt rounds halves to the even number, so 7.5
            ' shows as 8 and 6.5 shows as 6.
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(CInt(udtSetting.PktHeight1 * udtGlobal.dUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Pocket Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(CInt(udtSetting.PktWidth1 * udtGlobal.dUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
        If udtStyle.Pocket5 > 0 Then
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>"
            sBodyText = sBodyText + "&nbsp;"
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Flap Style:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + udtStyleText.Pocket5 + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Flap Height:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(CInt(udtSetting.PktHeight5 * udtGlobal.dUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textLabel" + Chr(34) + ">Flap Width:</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "<td>" + vbCrLf
            sBodyText = sBodyText + "<div class=" + Chr(34) + "textData" + Chr(34) + ">" + CStr(CInt(udtSetting.PktWidth5 * udtGlobal.dUnits)) + "</div>" + vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
        End If
    End Sub

    ''' <summary>
    ''' The yoke flags control only the two Yes rows. The seam and style rows are written even when
    ''' neither yoke is on.
    ''' </summary>
    Friend Sub YokeStylesHTML()

        If udtStyle.FYoke Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Front Yoke:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        If udtStyle.BYoke Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Back Yoke:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Yoke Seam:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.YokeSeam & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Yoke Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.YokeStyle & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Appends the dart section to the module-level sBodyText and never clears it, so the caller
    ''' must start and finish the table around it. Measurement rows appear only for the dart types
    ''' and counts that use them.
    ''' </summary>
    Friend Sub DartStylesHTML()

        ' This row uses sBorderImage, and LoadMeasPics sets it to the blue border and leaves it
        ' that way, so it must be reset to gold here before use.
        sBorderImage = "images/grdGold.png"

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" />" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Darts</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Front Darts:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.FDarts & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Darts:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BDarts & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Front Dart Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.FDartShape & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Back Dart Style:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.BDartShape & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' Only the label changes with the pleat flag. The count shown is NumFTorsoDarts either
        ' way.
        If udtStyle.FWaistPleats Then
            sBodyText = sBodyText & "<div class=""textLabel"">Front Torso Pleats:</div>" & vbCrLf
        Else
            sBodyText = sBodyText & "<div class=""textLabel"">Front Torso Darts:</div>" & vbCrLf
        End If
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumFTorsoDarts & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        If udtStyle.BWaistPleats Then
            sBodyText = sBodyText & "<div class=""textLabel"">Back Torso Pleats:</div>" & vbCrLf
        Else
            sBodyText = sBodyText & "<div class=""textLabel"">Back Torso Darts:</div>" & vbCrLf
        End If
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & udtStyle.NumBTorsoDarts & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Both front length rows are written together, and only when the front dart type is
        ' neither NoDarts nor DartExtension and at least one torso dart exists. A zero count hides
        ' them even for other dart types.
        Select Case udtStyle.FDarts
            Case eFrontDarts.NoDarts, eFrontDarts.DartExtension
                'Show or hide Length
            Case Else
                If udtStyle.NumFTorsoDarts > 0 Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Upper Front Dart Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    ' Each measurement is multiplied by udtGlobal.dUnits and then rounded to
                    ' udtGlobal.RoundUnits decimals. For example, 3 × 2.54 = 7.62 becomes 7.6 when
                    ' RoundUnits = 1. Math.Round(Double, Int32) rounds halves to even, so 2.5 at 0
                    ' decimals shows as 2. RoundUnits outside 0–15 throws.
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Lower Front Dart Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If
        End Select

        ' Same rule as the front lengths, using the back dart type and NumBTorsoDarts.
        Select Case udtStyle.BDarts
            Case eBackDarts.NoDarts, eBackDarts.DartExtension
                'Show or hide Length
            Case Else
                If udtStyle.NumBTorsoDarts > 0 Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Upper Back Dart Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Lower Back Dart Length:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If
        End Select

        ' Tests the numeric enum value, so every back dart type except the one valued 0 shows the
        ' shoulder dart length. This includes DartExtension, which hides the torso lengths above.
        If udtStyle.BDarts <> 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Back Shoulder Dart Length:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Uses <> 0, while the dart point rows below use > 0. A negative front dart value would
        ' show the override but not the dart point.
        If udtStyle.FDarts <> 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Dart Override:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Always written, whatever the dart type.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Cup Adjustment:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        If udtStyle.FDarts > 0 Then

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Dart Pt Vertical:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartPtVert * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Dart Pt Horizontal:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.DartPtHorz * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Only these three front dart types have a shoulder dart position. Any type added to
        ' eFrontDarts gets no row unless it is listed here.
        Select Case udtStyle.FDarts
            Case eFrontDarts.SingleDart, eFrontDarts.SingleDartDoubleKnife, eFrontDarts.ArmholeV
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Dart Position:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select

        ' Depends only on the back torso dart count, not on the back dart type.
        If udtStyle.NumBTorsoDarts > 0 Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">First Back Dart Position:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Appends the sleeve rows to the module-level sBodyText and never clears it, so the caller
    ''' must start the text and open the two-column table before calling. Calling it twice repeats
    ''' the whole section.
    ''' </summary>
    Friend Sub SleeveDesignSettingsHTML()
        sBorderImage = "images/grdGold.png"

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        ' Full-width divider row that opens the section, spanning both columns like the heading
        ' row below.
        sBodyText += "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        sBodyText += "<div class=""textTabs"" colspan=""2"">Sleeves</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Sleeve Style:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.SleeveStyle & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Each Select below keeps its own list of styles, so a new sleeve style has to be added to
        ' every list where its row should appear. Flutter is in this list but not in the
        ' hemline-shape list that follows.
        Select Case udtStyle.SleeveStyle
            Case Enums.udtSleeveStyle.LongFeathered, Enums.udtSleeveStyle.LongPinTucked, Enums.udtSleeveStyle.ThreeQtrFeathered, Enums.udtSleeveStyle.ThreeQtrPinTuck, _
                 Enums.udtSleeveStyle.Flutter, Enums.udtSleeveStyle.ShortBasicFlared, Enums.udtSleeveStyle.ThreeQtrRaglan, Enums.udtSleeveStyle.Puff

                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Sleeve Underarm Seam:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & udtStyleText.SleeveSeam & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
        End Select

        Select Case udtStyle.SleeveStyle
            Case Enums.udtSleeveStyle.LongFeathered, Enums.udtSleeveStyle.LongPinTucked, Enums.udtSleeveStyle.ThreeQtrFeathered, Enums.udtSleeveStyle.ThreeQtrPinTuck, _
                 Enums.udtSleeveStyle.ShortBasicFlared, Enums.udtSleeveStyle.ThreeQtrRaglan, Enums.udtSleeveStyle.Puff

                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Sleeve Hemline Shape:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & udtStyleText.SleeveHemShape & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine

        End Select

        ' Only ThreeQtrRaglan gets this row; ShortRaglan does not.
        If udtStyle.SleeveStyle = Enums.udtSleeveStyle.ThreeQtrRaglan Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Raglan Style:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.RaglanStyle & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' The empty Case is an exclusion list. Every style not named here, including any style
        ' added later, gets a Sleeve Length row.
        Select Case udtStyle.SleeveStyle
            Case Enums.udtSleeveStyle.Extended, Enums.udtSleeveStyle.ElbowHighASeam, Enums.udtSleeveStyle.ElbowLowASeam, _
                 Enums.udtSleeveStyle.Corset, Enums.udtSleeveStyle.ExtensionPiece, _
                 Enums.udtSleeveStyle.Cap
            Case Else
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Sleeve Length:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & udtStyleText.SleeveLenOption & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine

        End Select

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Sleeve Placket:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & udtStyleText.SleevePlacket & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Cuff rows appear for any cuff value above zero, while the hem rows further down test for
        ' None instead. A design shows either cuff rows or hem rows only while None is the sole
        ' cuff value that is not above zero.
        If udtStyle.SleeveCuff > 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Cuff:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.SleeveCuff & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine

            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Cuff Width:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' Stored measurements are multiplied by dUnits and rounded to RoundUnits decimal
            ' places. For example, 3 times 2.54 rounded to 1 place gives 7.6. Math.Round throws if
            ' RoundUnits is outside 0 to 15 and rounds exact midpoints to even. The & conversion
            ' formats the number with the current culture's decimal separator.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine

            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Cuff Length:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' ThreeQtrFeathered is not in this list, so it shows no underarm length even though it
        ' shows a seam and a hemline shape.
        Select Case udtStyle.SleeveStyle
            Case Enums.udtSleeveStyle.LongFeathered, Enums.udtSleeveStyle.LongPinTucked, Enums.udtSleeveStyle.ShortBasicRounded, Enums.udtSleeveStyle.LongBasic, _
                 Enums.udtSleeveStyle.SideSeamPuff, Enums.udtSleeveStyle.ThreeQtrPinTuck, Enums.udtSleeveStyle.ShortFeathered, Enums.udtSleeveStyle.ShortPinTucked, _
                 Enums.udtSleeveStyle.LongRounded, Enums.udtSleeveStyle.LongBottomBell, Enums.udtSleeveStyle.Flutter, Enums.udtSleeveStyle.ShortBasicFlared, _
                 Enums.udtSleeveStyle.ThreeQtrRaglan, Enums.udtSleeveStyle.LongTopBell, Enums.udtSleeveStyle.LongFLSeam, Enums.udtSleeveStyle.Puff, _
                 Enums.udtSleeveStyle.Bishop, Enums.udtSleeveStyle.ShortRaglan, Enums.udtSleeveStyle.ShortGathered, Enums.udtSleeveStyle.Juliet, _
                 Enums.udtSleeveStyle.LegOMutton, Enums.udtSleeveStyle.Lantern
                sBodyText += "<tr>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textLabel"">Sleeve Underarm Length:</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "<td>" & vbNewLine
                sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText += "</td>" & vbNewLine
                sBodyText += "</tr>" & vbNewLine
        End Select

        ' Hem circumference needs both no cuff and one of the listed styles.
        If udtStyle.SleeveCuff = Enums.udtSleeveCuff.None Then
            Select Case udtStyle.SleeveStyle
                Case Enums.udtSleeveStyle.LongFeathered, Enums.udtSleeveStyle.LongPinTucked, Enums.udtSleeveStyle.LongBasic, Enums.udtSleeveStyle.SideSeamPuff, _
                     Enums.udtSleeveStyle.ThreeQtrFeathered, Enums.udtSleeveStyle.ThreeQtrPinTuck, Enums.udtSleeveStyle.Tulip, Enums.udtSleeveStyle.LongRounded, _
                     Enums.udtSleeveStyle.LongBottomBell, Enums.udtSleeveStyle.Flutter, Enums.udtSleeveStyle.CShapedPanel, _
                     Enums.udtSleeveStyle.ThreeQtrRaglan, Enums.udtSleeveStyle.LongTopBell, Enums.udtSleeveStyle.LongFLSeam, _
                     Enums.udtSleeveStyle.Puff, Enums.udtSleeveStyle.Bishop, Enums.udtSleeveStyle.GShapedPanel, Enums.udtSleeveStyle.Petal, _
                     Enums.udtSleeveStyle.Butterfly, Enums.udtSleeveStyle.Juliet, Enums.udtSleeveStyle.LegOMutton, Enums.udtSleeveStyle.Lantern

                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">Sleeve Hem Circumference:</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
            End Select
        End If

        ' Unlike the circumference row, the hem allowance depends only on having no cuff, whatever
        ' the sleeve style.
        If udtStyle.SleeveCuff = Enums.udtSleeveCuff.None Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Hem Allowance:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveHemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' The elbow rows are written for every style, short ones included.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Sleeve Elbow Depth:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Sleeve Elbow Circum.:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' Flare follows the underarm seam choice rather than the sleeve style. It appears for any
        ' style whose seam is Bell, including styles that hide the Sleeve Underarm Seam row.
        If udtStyle.SleeveSeam = Enums.udtSleeveSeam.Bell Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Flare:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveFlare * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Pleat width is shown only for ThreeQtrPinTuck, not for the other pin-tucked styles.
        If udtStyle.SleeveStyle = Enums.udtSleeveStyle.ThreeQtrPinTuck Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Pleat Width:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleevePleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        sBodyText += "<div class=""textLabel"">Sleeve Cap Ease:</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "<td>" & vbNewLine
        ' gdCapDiff is neither multiplied by dUnits nor rounded to RoundUnits. It is always shown
        ' to 2 places in the unit it is held in, unlike every other measurement here.
        sBodyText += "<div class=""textData"">" & Math.Round(gdCapDiff, 2) & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine

        ' The row is hidden only when the adjustment is exactly zero. Negative adjustments are
        ' still shown.
        If Not udtSetting.SleeveCapHeight = 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Cap Height Adj:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Gathers are shown only for SideSeamPuff, although other gathered or puffed styles exist.
        If udtStyle.SleeveStyle = Enums.udtSleeveStyle.SideSeamPuff Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Gathers:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.SleeveGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Godet style follows the hem shape choice, not the sleeve style.
        If udtStyle.SleeveHemShape = Enums.udtSleeveHemShape.AShapedGodet Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Godet Style:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.SleeveGodetStyle & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        ' Yes/No options print a row only when set. A false value adds nothing rather than a "No"
        ' row.
        If udtStyle.SleeveDetachable Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Convertible Sleeve:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">Yes</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

        If udtStyle.SleeveGusset Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">Sleeve Gusset:</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">Yes</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If

    End Sub

	''' <summary>
	''' Appends the collar section to sBodyText as two-column table rows and never clears it, so the
	''' caller decides where in the page this section lands. Rows are written in a fixed order:
	''' divider, title, style, then style-dependent rows, lining, shawl and tuxedo details.
	''' </summary>
	Friend Sub CollarDesignSettingsHTML ()

		' Stays True and is matched against CollarBand to pick the Yes cell.
		Dim blCollarBand As Boolean = True

		' Relative path, resolved against the location of the generated HTML page.
		sBorderImage = "images/grdGold.png"

		' Full-width divider row, followed by the "Collars" heading row; both span the two
		' columns.
		sBodyText &= "<tr>" & ControlChars.NewLine
		sBodyText &= "<td colspan=""2"">" & ControlChars.NewLine
		' The image tag is built from several literal pieces. Any change to its attributes must
		' keep the quote pairs balanced, or the rest of the row will be parsed as attribute text.
		sBodyText &= "<div><img src=""" & sBorderImage & """" & "class=""center""" & "alt=""""" & """ /></div>" & ControlChars.NewLine
		sBodyText &= "</td>" & ControlChars.NewLine
		sBodyText &= "</tr>" & ControlChars.NewLine

		sBodyText &= "<tr>" & ControlChars.NewLine
		sBodyText &= "<td colspan=""2"">" & ControlChars.NewLine
		sBodyText &= "<div class=""textTabs"" colspan=""2"">Collars</div>" & ControlChars.NewLine
		sBodyText &= "</td>" & ControlChars.NewLine
		sBodyText &= "</tr>" & ControlChars.NewLine

		sBodyText &= "<tr>" & ControlChars.NewLine
		sBodyText &= "<td>" & ControlChars.NewLine
		sBodyText &= "<div class=""textLabel"">Collar Style:</div>" & ControlChars.NewLine
		sBodyText &= "</td>" & ControlChars.NewLine
		sBodyText &= "<td>" & ControlChars.NewLine
		' The If and Select tests read codes from udtStyle, while the displayed text comes from
		' udtStyleText.
		sBodyText &= "<div class=""textData"">" & udtStyleText.CollarStyle & "</div>" & ControlChars.NewLine
		sBodyText &= "</td>" & ControlChars.NewLine
		sBodyText &= "</tr>" & ControlChars.NewLine

		' Tuxedo lapel rows go directly under the collar style row, before any measurements. The
		' tuxedo notch and lapel measurements come later, in the block at the end.
		If udtStyle.CollarStyle = cTuxedo Then

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Lapel Style:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & udtStyleText.LapelStyle & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Lapel Shape:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & udtStyleText.LapelShape & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

		End If

		' Chinese and Mandarin collars share the styleline, point width and point spread rows.
		Select Case udtStyle.CollarStyle

			Case cChinese, cMandarin

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Collar Styleline:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textData"">" & udtStyleText.CollarStyleLine & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Collar Point Width:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				' Stored values are multiplied by dUnits and then rounded to RoundUnits decimal
				' places. For example, a CollarPoint of 0.5 with dUnits 2.54 and RoundUnits 1
				' gives 1.27, which displays as 1.3.
				sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Collar Point Spread:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

		End Select

		' Style 2 gets the styleline and point width but no spread row. If style 2 is also matched
		' by the block above, the same rows appear twice.
		Select Case udtStyle.CollarStyle

			Case 2

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Collar Styleline:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textData"">" & udtStyleText.CollarStyleLine & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Collar Point Width:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

		End Select

		' Select Case takes the first matching case, so the listed styles print no width row at
		' all. They must stay ahead of the other cases.
		Select Case udtStyle.CollarStyle

			Case 16, 17, 28, 31, 33, 34, 41

			Case cMitteDblErect

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Binding Width:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				' Binding width is a fixed 1 in stored units, not a setting. If dUnits were 2.54
				' and RoundUnits 1, it would show 2.5.
				sBodyText &= "<div class=""textData"">" & System.Math.Round(1 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

			Case Else

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Collar Width:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

		End Select

		' The band label, width and height rows appear only when the style has a band.
		If udtStyle.CollarBand = True Then

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Collar Band:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine

			Select Case udtStyle.CollarBand

				Case Is = False

					sBodyText &= "<div>No</div>" & ControlChars.NewLine

				Case Is = blCollarBand

					sBodyText &= "<div class=""textData"">Yes</div>" & ControlChars.NewLine

			End Select

			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Collar Band Width:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Collar Band Height:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarBandHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

		End If

		' These rows depend only on the collar style, not on CollarBand. A Difference or ND collar
		' with a band therefore shows the same band width and height twice, under different
		' labels.
		Select Case udtStyle.CollarStyle

			Case cDifference, cNDCollar

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Width at Center Back:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				' Center back width reuses CollarBandWidth; there is no separate setting for it.
				sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Height at Center Front:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarBandHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

			' Clergy shows only the center back width, again taken from CollarBandWidth.
			Case cClergy

				sBodyText &= "<tr>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textLabel"">Width at Center Back:</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "<td>" & ControlChars.NewLine
				sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
				sBodyText &= "</td>" & ControlChars.NewLine
				sBodyText &= "</tr>" & ControlChars.NewLine

		End Select

		' Lining depends on the garment type, not the collar style, so any jacket collar shows it.
		If giGarmentType = cJacketBody Then

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Jacket Lining:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & udtStyleText.Lining & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

		End If

		' Shawl and tuxedo both print NotchShape, under different labels.
		If udtStyle.CollarStyle = cShawl Then

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Shawl Collar Type:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & udtStyleText.ShawlType & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Shawl Notch Type:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & udtStyleText.NotchShape & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

		End If

		' Tuxedo detail rows are each converted with dUnits and rounded to RoundUnits places, like
		' the other measurements.
		If udtStyle.CollarStyle = cTuxedo Then

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Notched Collar Type:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & udtStyleText.NotchShape & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Collar Roll Type:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & udtStyleText.CollarRollType & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Notch Width:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Notch Depth:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Notch Angle:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.NotchAngle, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Lapel Width:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.LapelWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Lapel Angle:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.LapelAngle, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Collar Point:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			' The "Collar Point" row for tuxedo reads NotchPoint, not the CollarPoint used by
			' Chinese and Mandarin collars.
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.NotchPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

			sBodyText &= "<tr>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textLabel"">Notch Peak Depth:</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "<td>" & ControlChars.NewLine
			sBodyText &= "<div class=""textData"">" & System.Math.Round(udtSetting.PeakDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & ControlChars.NewLine
			sBodyText &= "</td>" & ControlChars.NewLine
			sBodyText &= "</tr>" & ControlChars.NewLine

		End If


	End Sub

    ''' <summary>
    ''' Appends the Pockets section to sBodyText. It writes a divider row and a heading row, then
    ''' label and value rows for each slot whose style value is above zero, slots 1 to 8 in that
    ''' order, and then the integrated pocket. It returns nothing and clears nothing.
    ''' </summary>
    Friend Sub PocketDesignSettingsHTML()
        'pockets
        sBorderImage = "images/grdGold.png"
        ' The divider and heading rows are always written, so the Pockets heading appears even
        ' when no pocket or flap is set.
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        ' sBorderImage is assigned just before this line on every call, so a path stored by
        ' another part of the module never reaches this row.
        sBodyText += "<div><img src=""" & sBorderImage & """" & "class=""center""" & "alt="""""" />" & "</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        sBodyText += "<tr>" & vbNewLine
        sBodyText += "<td colspan=""2"">" & vbNewLine
        sBodyText += "<div class=""textTabs"" colspan=""2"">Pockets</div>" & vbNewLine
        sBodyText += "</td>" & vbNewLine
        sBodyText += "</tr>" & vbNewLine
        'pocket 1
        If udtStyle.Pocket1 > 0 Then
            ' A slot is present only when its style value is above zero. Zero or a negative value
            ' writes nothing for it. The name comes from udtStyleText and the measurements from
            ' udtSetting under the same slot number, so the three fields must be kept in step.
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket 1:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket1 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' Each stored measurement is multiplied by udtGlobal.dUnits and then rounded to
            ' udtGlobal.RoundUnits places. For example, 6.25 with dUnits 2 and RoundUnits 0 gives
            ' 12.5, and Math.Round takes the even neighbour, 12, not 13. A RoundUnits below zero,
            ' or above 15 for a Double, throws ArgumentOutOfRangeException.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            ' Joining the number to the string with & uses the current culture, so the decimal
            ' separator in the output can be a comma.
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'pocket 2
        If udtStyle.Pocket2 > 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket 2:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket2 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'pocket 3
        If udtStyle.Pocket3 > 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket 3:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket3 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'pocket 4
        If udtStyle.Pocket4 > 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket 4:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket4 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Pocket Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'pocket 5 is a flap
        If udtStyle.Pocket5 > 0 Then
            ' Slots 5 to 8 are flaps. They read the same PktHeight and PktWidth fields as the
            ' pockets, and only the labels say Flap.
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap 5:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket5 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'pocket 6 is a flap
        If udtStyle.Pocket6 > 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap 6:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket6 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'pocket 7 is a flap
        If udtStyle.Pocket7 > 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap 7:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket7 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'pocket 8 is a flap
        If udtStyle.Pocket8 > 0 Then
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap 8:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.Pocket8 & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Height:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Flap Width:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
        End If
        'handle the internal pockets here
        If udtStyle.LPocket > 0 Then
            ' This row is written whenever LPocket is above zero. Which measurement rows follow is
            ' decided by the text in udtStyleText.LPocket, not by the number.
            sBodyText += "<tr>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textLabel"">" & "Integrated" & " " & "Pocket Style:" & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "<td>" & vbNewLine
            sBodyText += "<div class=""textData"">" & udtStyleText.LPocket & "</div>" & vbNewLine
            sBodyText += "</td>" & vbNewLine
            sBodyText += "</tr>" & vbNewLine
            ' The style text must match one of these Case strings exactly. Any other text leaves
            ' only the style row, with no measurements under it.
            Select Case udtStyleText.LPocket
                Case "Welt", "Slash"
                    'welt or slash open and depth
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket Height:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    ' Welt and Slash are the only styles that show LPocketHeight. PktOpen and
                    ' PktDepth are shared by several cases, so changing what they hold changes
                    ' every style that lists them.
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket Opening:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket" & " Bag Depth:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    ' In this case PktDepth is shown as the bag depth, as it is for Zip Pouch and
                    ' Inseam. Only the Trouser group shows PktDepth and BagDepth as separate
                    ' values.
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                Case "Zip Pouch"
                    'zip pouch open and depth
                    sBodyText += "<tr>" & vbNewLine
                    ' Zip Pouch shows the opening and the bag depth but no height.
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket Opening:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket" & " Bag Depth:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine

                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                Case "Inseam"
                    'open in seam depth
                    sBodyText += "<tr>" & vbNewLine
                    ' Inseam shows a single row, the bag depth, taken from PktDepth.
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket" & " Bag Depth:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                Case "Trouser", "Scoop", "Jeans", "Western"
                    'scoop and trouser open and depth
                    sBodyText += "<tr>" & vbNewLine
                    ' This group writes three rows: PktOpen, then PktDepth under Pocket Depth,
                    ' then BagDepth under Bag Depth. In the other cases the Bag Depth label shows
                    ' PktDepth, so keep each label with its field if either one is changed.
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket Opening:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket Depth:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
                    sBodyText += "<tr>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textLabel"">" & "Pocket" & " Bag Depth:" & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "<td>" & vbNewLine
                    sBodyText += "<div class=""textData"">" & Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText += "</td>" & vbNewLine
                    sBodyText += "</tr>" & vbNewLine
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Appends the Details section to sBodyText. Numeric codes in udtStyle decide which rows
    ''' appear, and udtStyleText supplies the display text. Measurements are scaled by
    ''' udtGlobal.dUnits and rounded to udtGlobal.RoundUnits decimals.
    ''' </summary>
    Friend Sub UpperStyleDetailsHTML()

        ' This sets the module-level sBorderImage, so any later code that reads it sees this image
        ' path.
        sBorderImage = "images/grdGold.png"

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""2"">" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center""" & " alt=""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""2"">" & vbCrLf
        sBodyText &= "<div class=""textTabs" & """ colspan=""2"">Details</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf

        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">Hemline Shape:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' The hemline shape row is always written. An empty text value gives an empty data cell.
        sBodyText &= "<div class=""textData"">" & udtStyleText.HemShape & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf

        sBodyText &= "</tr>" & vbCrLf
        ' A treatment code of 0 or below writes no Hemline row, and none of the treatment-specific
        ' rows below match such a code either.
        If udtStyle.HemlineTreatment > 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Hemline:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & udtStyleText.HemlineTreatment & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The yoke row is skipped when the upper style text is exactly "Yoked", even if a yoke
        ' code is set.
        If udtStyle.UYoke > 0 And udtStyleText.UStyle <> "Yoked" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Yoke:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & udtStyleText.UYoke & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The style, waist and hem train rows only appear for garment types 7 and 3.
        If giGarmentType = 7 Or giGarmentType = 3 Then
            If udtStyle.TrainStyle > 0 Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Train Style:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & udtStyleText.TrainStyle & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf

                sBodyText &= "</tr>" & vbCrLf
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Train Waist:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & udtStyleText.TrainWaist & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf

                sBodyText &= "</tr>" & vbCrLf
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Train Hem:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & udtStyleText.TrainHemline & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf

                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        ' The peplum and belt rows depend on the display text equalling "Peplum", not on a numeric
        ' code. A change to that text would hide them.
        If udtStyleText.UStyle = "Peplum" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Peplum Style:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & udtStyleText.PeplumStyle & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
            If udtStyle.BeltedFront Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Belted Front:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If

            If udtStyle.BeltedBack Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Belted Back:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If

            ' One Belt Style row is shared by the front and back flags, so it is written once when
            ' either flag is set.
            If udtStyle.BeltedFront Or udtStyle.BeltedBack Then
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">Belt Style:</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textData"">" & udtStyleText.MidriffStyle & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf

                sBodyText &= "</tr>" & vbCrLf
            End If
        End If

        If udtStyle.CFBoxPleat Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Center Front Box Pleat:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtStyle.SsBoxPleat Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' For garment type 4 the side box pleat flag is shown as a vent. The flag tested stays
            ' the same.
            Select Case giGarmentType
                Case 4
                    sBodyText &= "<div class=""textLabel"">Side Vent:</div>" & vbCrLf
                Case Else
                    sBodyText &= "<div class=""textLabel"">Side Box Pleat:</div>" & vbCrLf
            End Select
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtStyle.CbBoxPleat Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Center Back Box Pleat:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtStyle.ShoulderPlacket Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Shoulder Placket:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtStyle.FKickPleat Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Front Kick Pleat:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtStyle.BKickPleat Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' For garment type 4 the back kick pleat is labelled as a vent.
            Select Case giGarmentType
                Case 4
                    sBodyText &= "<div class=""textLabel"">Back Vent:</div>" & vbCrLf
                Case Else
                    sBodyText &= "<div class=""textLabel"">Kick Pleat:</div>" & vbCrLf
            End Select

            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & "Yes" & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The godet style row sits among the pleat rows. The godet size rows for the same code
        ' come later, so the two are not next to each other.
        If udtStyle.HemlineTreatment = 6 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Godet Style:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & udtStyleText.GodetStyle & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' Code 1 is the only treatment that also shows gathers. Codes 2 through 5 each show just
        ' the width.
        If udtStyle.HemlineTreatment = 1 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Hemline Width:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' With a factor of 10 and RoundUnits 2, a width of 0.125 prints as 1.25. Math.Round
            ' rounds a midpoint to even by default, so 0.125 at two decimals becomes 0.12.
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.RuffleWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Hemline Gathers:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.RuffleGathers * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtStyle.HemlineTreatment = 2 Or udtStyle.HemlineTreatment = 3 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Hemline Width:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.RuffleWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The depth row is only shown for hem shape codes 3, 4, 5 and 7. The value always comes
        ' from FrontHemDepth.
        If udtStyle.HemShape = 3 Or udtStyle.HemShape = 4 Or udtStyle.HemShape = 5 Or udtStyle.HemShape = 7 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Hemline Shape Depth:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.FrontHemDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtStyle.HemlineTreatment = 4 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Hemline Width:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.RuffleWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtStyle.HemlineTreatment = 5 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Hemline Width:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.RuffleWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        If udtStyle.HemlineTreatment = 6 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Godet Height:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.GodetHeight * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Godet Width:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.GodetWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' One Pleat Width row covers all three box pleat flags, since they share one PleatWidth
        ' value.
        If udtStyle.CFBoxPleat Or udtStyle.CbBoxPleat Or udtStyle.SsBoxPleat Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Pleat Width:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.PleatWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The label depends only on the garment type. For type 4 it reads Back Vent Height even
        ' when only the front kick pleat flag is set.
        If udtStyle.FKickPleat Or udtStyle.BKickPleat Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            Select Case giGarmentType
                Case 4
                    sBodyText &= "<div class=""textLabel"">Back Vent Height:</div>" & vbCrLf
                Case Else
                    sBodyText &= "<div class=""textLabel"">Kick Pleat Height:</div>" & vbCrLf
            End Select

            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.KickPleatHeight * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf

            sBodyText &= "</tr>" & vbCrLf
        End If

        ' This row is not inside the Peplum check, so it appears whenever either belt flag is set,
        ' whatever the upper style is.
        If udtStyle.BeltedFront Or udtStyle.BeltedBack Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Belt Width:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textData"">" & Math.Round(CDbl(udtSetting.BeltWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

        End If

        ' Unlike the other train rows, this one is not limited to garment types 7 and 3. It
        ' appears whenever TrainStyle is above zero.
        If udtStyle.TrainStyle > 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textLabel"">Train Length:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            ' CInt rounds to a whole number, and midpoints go to even, so 2.5 shows as 2 and 3.5
            ' as 4. RoundUnits is ignored here. A product outside the Integer range throws an
            ' OverflowException.
            sBodyText &= "<div class=""textData"">" & CInt(udtSetting.TrainLength * udtGlobal.dUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

        End If

    End Sub

    ''' <summary>
    ''' Appends the settings section as two-column table rows: a divider image, the "Settings"
    ''' heading, then label and value pairs. Several rows depend on giGarmentType and the chosen
    ''' style, and spacer rows separate the groups.
    ''' </summary>
    Friend Sub UpperSettingsHTML()
        sBorderImage = "images/grdGold.png"

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt=""""" & """ /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=""2"">" & vbCrLf
        sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Seam, hem, facing and ease rows come first, ahead of the neckline rows. The literal 2
        ' picks the branches inside; only the swimmer/skirt early exit there looks at
        ' giGarmentType.
        SeamsAndEaseHTML(2)

        ' Only the listed front necklines get a depth row. The empty cases, and any value not
        ' listed, add nothing.
        Select Case udtStyle.FNeckline
            Case Is = uRowString.ROUND,
                      uRowString.JEWEL,
                      uRowString.ROUND_SHELF,
                      uRowString.BOAT,
                      uRowString.SCOOP,
                      uRowString.VEE,
                      uRowString.HALTER_STRAP,
                      uRowString.BRASSIERE,
                      uRowString.SWEETHEART,
                      uRowString.WEDGE,
                      uRowString.STRAIGHT_ACROSS,
                      uRowString.STRAIGHT_ACROSS_NARROW,
                      uRowString.SQUARE_NECKLINE,
                      uRowString.SQUARE_NECKLINE_NARROW
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Front Neckline Depth:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                ' Each value is a stored setting times dUnits, rounded to RoundUnits decimals.
                ' With dUnits 2.54 and RoundUnits 1, a stored 2 shows as 5.1. Math.Round rounds
                ' halves to even by default and throws if the digit count is outside 0 to 15.
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            Case uRowString.SPECIAL_FRONT_NECKLINE 'dont do anything with this
            Case uRowString.JEWEL_2, uRowString.JEWEL_TILTED 'dont do anything with this
            Case uRowString.NONE, uRowString.CROSSOVER,
                      uRowString.NECK_FACING,
                      uRowString.RIBBON,
                      uRowString.NECK_TIE,
                      uRowString.DRAWSTRING,
                      uRowString.MOCK_TURTLE,
                      uRowString.MANDARIN,
                      uRowString.MINSK_COSSACK,
                      uRowString.CROSSOVER_DEEP,
                      uRowString.CROSSOVER_MOCK
                'no depth for front so don't do anything
        End Select
        ' Back depth is shown only for these five shapes. Every other back neckline adds no row.
        Select Case udtStyle.BNeckline
            Case Is = uRowString.ROUND, uRowString.JEWEL, uRowString.ROUND_SHELF,
                      uRowString.BOAT, uRowString.SCOOP
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Back Neckline Depth:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select
        ' Neck point, split and width rows are added for every neckline, including those with no
        ' depth row.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Neckline Point:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Neckline Split:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckSplit * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Neckline Width:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Side/Arm Point:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Side/Waist Point:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Side/Hip Point:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Garment type 5 jumps past the finished length row. The hemline flare check after the
        ' label still runs for every type.
        Select Case giGarmentType
            Case Is = 5
                GoTo IgnoreFinLength4

            Case Else
        End Select

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Finished Cb/Hem Length:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        ' CInt gives whole units and rounds halves to even, so 24.5 shows as 24 and 25.5 as 26;
        ' RoundUnits is not applied. The finished-length setting is added to the Cb measurement
        ' before conversion, so FinLength 10 plus Cb 15 with dUnits 1 shows 25. A result outside
        ' the Integer range raises OverflowException.
        sBodyText = sBodyText & "<div class=""textData"">" & CInt((udtSetting.FinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
IgnoreFinLength4:
        ' Flare and flare depth are shown only for a full hem sweep, followed by their own spacer
        ' row.
        If udtStyle.HemlineSweep = RowString.FULL Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Hemline Flare:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HemFlare * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Hemline Flare Depth:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FlareDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>"
            sBodyText = sBodyText & "&nbsp;"
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Armhole Depth:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
        'added for the peplum designer
        If udtStyleText.UStyle = "Peplum" Then
            ' This Raise Waistline row is only for type 4, and the one below is only for types 3
            ' and 5, so the row is never listed twice.
            If giGarmentType = 4 Then
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Raise Waistline:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If
        End If
        ' Types 3 and 5 show Raise Waistline for the three waist lengths and Blousing for any
        ' other length. Other types show neither here.
        Select Case giGarmentType
            Case Is = 3, 5
                If udtStyle.ULength = uRowString.HIGH_WAIST Or
                        udtStyle.ULength = uRowString.NATURAL_WAIST Or
                        udtStyle.ULength = uRowString.ELASTIC_WAIST Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">" & "Raise Waistline:" & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                Else
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">" & "Blousing:" & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    ' Blousing also goes through CInt, so it shows in whole units with halves
                    ' rounding to even, unlike the rows that keep RoundUnits decimals.
                    sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.Blousing * udtGlobal.dUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If
            Case Else
        End Select
        ' Types 3 and 5 have no hip depth row; every other type gets one.
        Select Case giGarmentType
            Case Is = 3, 5
            Case Else
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Hip Depth:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select

        ' Nothing compares as zero against a number, so only a tummy adjustment above zero gets a
        ' row. Zero or negative values print nothing.
        If udtSetting.TummyAdj > Nothing Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">" & "Tummy Adjustment:" & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.TummyAdj * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Shoulder Height:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Shoulder Length:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">" & "Shoulder Point:" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' Types 3 and 5 also get no front or back extension rows.
        Select Case giGarmentType
            Case Is = 3, 5

            Case Else
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Cf/Extension:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Cb/Extension" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
        End Select
        ' Button size is decided by the front closure first. Only when that is not loop, button or
        ' frog is the back closure value 3 checked, so the row appears at most once. The spacer
        ' row after it is added only on the back-closure path.
        Select Case udtStyle.UClosure
            Case Is = RowString.LOOP_CLOSURE,
                      RowString.BUTTON_CLOSURE,
                      RowString.FROG_CLOSURE

                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Button Size:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            Case Else
                Select Case udtStyle.BClosure
                    Case Is = 3
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textLabel"">" & "Button Size:" & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>"
                        sBodyText = sBodyText & "&nbsp;"
                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                    Case Else
                End Select
        End Select

        ' Waist depth rows are for type 3 only, and each side appears only when its waist style is
        ' above 1.
        If giGarmentType = 3 Then
            If udtStyle.FWaistStyle > 1 Then
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Cf/Waist Depth:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If
            If udtStyle.BWaistStyle > 1 Then
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">" & "Cb/Waist Depth:" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CbWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

            End If
        End If
        ' Each field is tested against Nothing, that is zero. Any one nonzero front or back neck
        ' value adds the neck shape section; with all four at zero it is left out.
        If udtSetting.FNeckHeight <> Nothing Or udtSetting.FNeckWidth <> Nothing Or
            udtSetting.BNeckWidth <> Nothing Or udtSetting.BNeckHeight <> Nothing Then
            GetNeckShapeHTML()
        End If

        ' Same rule for the chest level and width values: one nonzero value is enough to add the
        ' arm shape section.
        If udtSetting.FChestLevel <> Nothing Or udtSetting.FChestWidth <> Nothing Or
           udtSetting.BChestLevel <> Nothing Or udtSetting.BChestWidth <> Nothing Then
            GetArmShapeHTML()
        End If
        ' Either test is enough. A yoke value above zero brings in the yoke section even when the
        ' style name is not "Yoked".
        If udtStyleText.UStyle = "Yoked" Or udtStyle.UYoke > Nothing Then
            YokeSettingsHTML()
        End If

    End Sub

    ''' <summary>
    ''' Adds the table rows for the chosen pants hemline style. It writes only &lt;tr&gt; elements,
    ''' so the caller must already have opened a &lt;table&gt;. If the style text matches none of
    ''' the names below, nothing is appended.
    ''' </summary>
    Friend Sub PantsHemlineSettingsHTML()

        ' Each test is a separate If on the same value, and the names differ, so at most one block
        ' runs per call. The names must match the stored style text exactly, including spaces and
        ' letter case as written here.
        If udtStyleText.PantsHemline = "Cuffs" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Pant Cuff Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' The stored value is multiplied by dUnits to reach the display units, then rounded to
            ' RoundUnits decimal places. For example, 1.5 with dUnits 2.54 and RoundUnits 1 gives
            ' 3.81, which shows as 3.8. RoundUnits must be in the range Math.Round accepts, or the
            ' call throws.
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        If udtStyleText.PantsHemline = "Flounce" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' The Flounce, Ruffles, Scallops, Points, Pleats, Ribbing and Handkerchief blocks all
            ' show udtSetting.RuffleWidth under their own label. Changing that one setting changes
            ' the value in every one of those rows.
            sBodyText = sBodyText & "<div class=""textLabel"">HemlineWidth:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        If udtStyleText.PantsHemline = "Ruffles" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">HemlineWidth:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Ruffle Gathers:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' Gathers goes through the same dUnits conversion and rounding as the width rows, so
            ' it is scaled along with them when the units change.
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        If udtStyleText.PantsHemline = "Godets" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Godet Height:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Godet Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        ' Scallops and Points show the same RuffleWidth value as the blocks above, but under the
        ' label "Ruffle Width" instead of "HemlineWidth".
        If udtStyleText.PantsHemline = "Scallops" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Ruffle Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        If udtStyleText.PantsHemline = "Points" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Ruffle Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        If udtStyleText.PantsHemline = "Pleats" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">HemlineWidth:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        If udtStyleText.PantsHemline = "Ribbing" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">HemlineWidth:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        If udtStyleText.PantsHemline = "Handkerchief" Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">HemlineWidth:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textData"">" & Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If



    End Sub

    ''' <summary>
    ''' Writes the yoke measurements in the same rounded units as the dart rows.
    ''' </summary>
    Friend Sub YokeSettingsHTML()

        If udtStyle.FYoke Then
            ' With a neckline seam, the front depth row is shown only when there are no front
            ' darts. With any other seam, it is shown whenever there is a front yoke.
            If udtStyle.YokeSeam = eYokeSeam.Neckline Then
                If udtStyle.FDarts = eFrontDarts.NoDarts Then
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textLabel"">Front Yoke Depth:</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td>" & vbCrLf
                    sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf
                End If
            Else
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textLabel"">Front Yoke Depth:</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf
            End If
        End If

        If udtStyle.BYoke Then
            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textLabel"">Back Yoke Depth:</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "<td>" & vbCrLf
            sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
        End If

        ' Always written, even with no yoke selected.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textLabel"">Yoke Gathers:</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "<td>" & vbCrLf
        sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Adds the front and back sketch images, at their pixel size divided by d, for the catalog,
    ''' print and save forms only. Other values of gsFormFlag add nothing.
    ''' </summary>
    Friend Sub LoadTechDrawings()

        ' Divisor for the img width and height. A value of 1 keeps the natural size; 2 would turn
        ' a 640 × 480 sketch into 320 × 240.
        Dim d As Double = 1
        Dim sReportImagesFolder As String = ""
        Dim sImageFilePath As String
        Dim sLocalRepPath As String = ""

        ' A style opened from disk keeps its sketches under the garment type's Images folder,
        ' named after the style. Otherwise the Temp_ files in the temporary folder are used.
        If gbOpenStyle = True Then
            GetReportsFilePath("Summary", sLocalRepPath, sReportImagesFolder)
            sImageFilePath = sLocalRepPath & GetGarmentTypeForSave(giGarmentType) & "\Images\"
        Else
            sImageFilePath = udtImagePath.Temp
        End If

        ' Any exception is logged without a dialog. Rows already appended to sBodyText stay there,
        ' so the report is still produced, only shorter.
        Try
            Select Case gsFormFlag
                Case "frmCatalog", "frmPrint", "frmSave"
                    Dim bRowOpen As Boolean = False
                    If gbOpenStyle Then
                        sImageName = sImageFilePath & udtStyle.StyleName & "_Front.png"
                    Else
                        sImageName = sImageFilePath & "Temp_Front.png"
                    End If

                    ' A missing front sketch means no header row and no front cell are written.
                    If File.Exists(sImageName) Then
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        sBodyText = sBodyText & "<td>" & vbCrLf
                        ' Uses the fixed gold border, not sBorderImage, so this header looks the
                        ' same whichever routine ran before.
                        sBodyText = sBodyText & "<div><img src=""images/grdGold.png""class=""center""alt="""""" />" & "</div>" & vbCrLf
                        sBodyText = sBodyText & "<div class=""textHeader"">Style Sketches</div>" & vbCrLf
                        sBodyText = sBodyText & "<div><img src=""images/grdGold.png""class=""center""alt="""""" />" & "</div>" & vbCrLf

                        sBodyText = sBodyText & "</td>" & vbCrLf
                        sBodyText = sBodyText & "</tr>" & vbCrLf

                        ' The bitmap is loaded only to read its width and height for the img tag.
                        ' The src written is the local file path itself.
                        Dim k As New Bitmap(sImageName)
                        sImageTitle = "Front View"

                        sBodyText = sBodyText & "<tr>" & vbCrLf
                        bRowOpen = True
                        sBodyText = sBodyText & "<td colspan=""1"">" & vbCrLf
                        sBodyText = sBodyText & "<div><img src=""" & sImageName & """alt="""" width=""" & k.Width / d & """ height=""" & k.Height / d & """ /></div>" & vbCrLf
                        k.Dispose()
                        sBodyText = sBodyText & "<div class=""textImage"">" & sImageTitle & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                    End If

                    If gbOpenStyle Then
                        sImageName = sImageFilePath & udtStyle.StyleName & "_Back.png"
                    Else
                        sImageName = sImageFilePath & "Temp_Back.png"
                    End If

                    If File.Exists(sImageName) Then
                        Dim t As New Bitmap(sImageName)
                        sImageTitle = "Back View"
                        If Not bRowOpen Then
                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            bRowOpen = True
                        End If
                        sBodyText = sBodyText & "<td colspan=""1"">" & vbCrLf
                        sBodyText = sBodyText & "<div><img src=""" & sImageName & """alt="""" width=""" & t.Width / d & """ height=""" & t.Height / d & """ /></div>" & vbCrLf
                        t.Dispose()
                        sBodyText = sBodyText & "<div class=""textImage"">" & sImageTitle & "</div>" & vbCrLf
                        sBodyText = sBodyText & "</td>" & vbCrLf
                    End If
                    If bRowOpen Then
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                    End If

            End Select

        Catch ex As Exception
            Dim sProcName As String = CStr(System.Reflection.MethodInfo.GetCurrentMethod().Name)
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Adds the style photos named in udtStyle from the garment type's Photos folder. The header
    ''' row appears when any photo name is set, even if none of the files exist.
    ''' </summary>
    Friend Sub LoadStylePics()
        Dim s As String = GetGarmentTypeForSave(giGarmentType)
        Dim sFileName As String = ""
        Dim sReportImagesFolder As String = ""

        Call GetReportsFilePath("Summary", sReportImagesFolder, sImagePath)
        sFileName = sReportImagesFolder & GetGarmentTypeForSave(giGarmentType) & "\Photos\"

        Try
            If udtStyle.FrontView <> "" Or udtStyle.BackView <> "" Or udtStyle.SideView <> "" Then
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""images/grdGold.png""class=""center""alt="""""" />" & "</div>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textHeader"">Style Images</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                If udtStyle.FrontView <> "" Then
                    sImageName = sFileName & udtStyle.FrontView
                    sImageTitle = "Front View"
                    ' sImageTitle is assigned before each PlaceImageBelow call. A file that is
                    ' named but missing is skipped without any message.
                    If File.Exists(sImageName) Then Call PlaceImageBelow(sImageName)
                End If

                If udtStyle.BackView <> "" Then
                    sImageName = sFileName & udtStyle.BackView
                    sImageTitle = "Side View"
                    If File.Exists(sImageName) Then Call PlaceImageBelow(sImageName)
                End If

                If udtStyle.SideView <> "" Then
                    sImageName = sFileName & udtStyle.SideView
                    sImageTitle = "Back View"
                    If File.Exists(sImageName) Then Call PlaceImageBelow(sImageName)
                End If
            End If

        Catch ex As Exception
            Dim sProcName As String = CStr(System.Reflection.MethodInfo.GetCurrentMethod().Name)
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Appends the "Body Measurements" section: a header row, then one label and value row per
    ''' measurement. Values are read from udtMeas, and most are converted and rounded the same way.
    ''' After that, an optional-measurements table is appended if the test below passes. Like the
    ''' hemline sub, it writes rows only, so an enclosing table must already be open.
    ''' </summary>
    Friend Sub PrintSummaryMeasurementsHTML()

        ' Basic Measurements
        '************************************************************************************************************************************
        sBorderImage = "images/grdGreen.png"

        ' The header cell spans both columns with colspan 2. The header text sits between two
        ' copies of the divider image.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """ class=""center""" & " alt=""""" & " /></div>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Body Measurements</div>" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """ class=""center""" & " alt=""""" & " /></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Chest Circumference:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' When a rounded number is joined to a string with &, VB formats it using the current
        ' culture. The decimal separator in the output therefore follows the user's regional
        ' settings. For example, 3.8 may appear as 3,8.
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.ChestCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Center Back Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.Cb * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Shoulder Width:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BWidth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Back Shoulder Slope:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BSlope * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Neck Circumference:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.NeckCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Natural Waist:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.WaistCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Hip Circumference:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.HipCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Crotch Length:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.CrotchLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Shoulder to Wrist:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.ShWrist * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bicep Circumference:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.Bicep * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Height:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.Height * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bra Cup Size:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        ' The cup size is also written as stored, with no conversion or rounding.
        sBodyText = sBodyText & "<div class=""textData"">" & udtMeas.BraCupSize & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bra Bust Circumference:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BraBustCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bra Bust Point:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BraBustPt * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Depth:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BustDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Point:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BustPoint * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Mound:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BustMound * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Curve:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BustCurve * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textLabel"">Bust Radius:</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td>" & vbNewLine
        sBodyText = sBodyText & "<div class=""textData"">" & Round((udtMeas.BustRadius * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        '************************************************************************************************************************************

        LoadOptionalMeasurementChart()

        ' LoadOptionalMeasurementChart is called on every run, whether or not the optional section
        ' is printed. This test uses And, not AndAlso, so CheckForOptionalData is always evaluated
        ' too, even when OptionalDataFlag is False. Any side effects of that call happen either
        ' way.
        If udtGlobal.OptionalDataFlag = True And CheckForOptionalData() Then
            ' The opening and closing table tags are written only when the test passes, so no
            ' empty table is produced when there is no optional data. The new table sits inside
            ' the current output, after the last body measurement row.
            sBodyText = sBodyText & "<table>" & vbNewLine
            PrintOptionalMeasurements()
            sBodyText = sBodyText & "</table>" & vbNewLine
        End If

    End Sub

    ''' <summary>
    ''' Adds the body measurement photos from the Charts\Photos folder under gsSystemPath. As with
    ''' the style photos, the header is written when any name is set, and missing files are skipped.
    ''' </summary>
    Friend Sub LoadMeasPics()
        Try
            If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then
                ' Left set to blue after this routine. Later rows that read sBorderImage get blue
                ' unless they reset it, as DartStylesHTML does.
                sBorderImage = "images/grdBlue.png"
                ' Overwrites the sImagePath set by LoadStylePics, so code after this call sees the
                ' Charts path.
                sImagePath = gsSystemPath & "\Charts\Photos\"
                sBodyText = sBodyText & "<tr>" & vbCrLf
                sBodyText = sBodyText & "<td>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" />" & "</div>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textHeader"">Body Photos</div>" & vbCrLf
                sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" />" & "</div>" & vbCrLf
                sBodyText = sBodyText & "</td>" & vbCrLf
                sBodyText = sBodyText & "</tr>" & vbCrLf

                If udtMeas.Photo1 <> "" Then
                    sImageName = sImagePath & udtMeas.Photo1
                    sImageTitle = "Front View"
                    If File.Exists(sImageName) Then Call PlaceImageBelow(sImageName)

                End If
                If udtMeas.Photo2 <> "" Then
                    sImageName = sImagePath & udtMeas.Photo2
                    sImageTitle = "Side View"
                    If File.Exists(sImageName) Then Call PlaceImageBelow(sImageName)
                End If
                If udtMeas.Photo3 <> "" Then
                    sImageName = sImagePath & udtMeas.Photo3
                    sImageTitle = "Back View"
                    If File.Exists(sImageName) Then Call PlaceImageBelow(sImageName)
                End If

            End If
        Catch ex As Exception
            Dim sProcName As String = CStr(System.Reflection.MethodInfo.GetCurrentMethod().Name)
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Appends the "Optional Data" section to the report table. This is a header framed by the
    ''' border image, then a row for each optional measurement that is nonzero, then the ten
    ''' user-named measurements. Spacer rows separate the groups. The rows assume the surrounding
    ''' table has two columns: a label cell and a data cell.
    ''' </summary>
    Friend Sub PrintOptionalMeasurements()

        ' The border image is set on every call, before the header is built. The path is relative,
        ' so the browser resolves it against the folder the HTML report is opened from.
        sBorderImage = "images/grdGreen.png"

        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbCrLf
        ' The same border image is drawn above and below the section title, framing it.
        sBodyText += "<div>" & "<img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " />" & "</div>" & vbCrLf
        sBodyText += "<div class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">" & "Optional Data" & "</div>" & vbCrLf
        sBodyText += "<div>" & "<img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " />" & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

        ' This spacer row holds a single cell, whereas the data rows hold two.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf 'Empty cell 1 
        sBodyText += "</tr>" & vbCrLf

        ' A zero measurement counts as not entered and gets no row. Every nonzero value, including
        ' a negative one, is converted and listed. Each row is independent, so the rows that do
        ' appear close up with no gaps between them.
        If udtOptionalChart.ShortLength Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Center Back/Top Length:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            ' The stored value is multiplied by the unit factor, then rounded to RoundUnits
            ' digits. For example, 10 × 2.54 with RoundUnits = 1 gives 25.4. Math.Round rounds
            ' halves to the even digit by default, so 2.25 at one digit becomes 2.2, not 2.3. A
            ' negative RoundUnits makes Math.Round throw.
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.ShortLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.KneeLength Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Center Back/Knee Length:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.KneeLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.FloorLength Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Center Back/Floor Length:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.FloorLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.InseamLength Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Pant Inseam Length:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.InseamLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.KneeDepth Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Knee Depth:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.KneeDepth * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.SideseamFloor Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Sideseam to Floor:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.SideseamFloor * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.UnderBust Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Underbust Circumference:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.UnderBust * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurement 44
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.HighHipCir Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Low Waist Circumference:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.HighHipCir * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 46
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.ElbowLength Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Underarm to Elbow:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.ElbowLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 48
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.WristLength Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;Underarm to Wrist:" & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.WristLength * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 50
            sBodyText += "</tr>" & vbCrLf
        End If

        ' This spacer always separates the fixed measurements from the user-named ones. It is
        ' written even when neither group produced any rows.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>"
        sBodyText += "&nbsp;"
        sBodyText += "</td>" & vbCrLf 'Empty cell 1
        sBodyText += "</tr>" & vbCrLf

        ' The label text comes from the user-entered MeasText field and is inserted into the HTML
        ' exactly as stored. The value goes through the same unit conversion and rounding as the
        ' fixed measurements above.
        If udtOptionalChart.Meas1 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText1 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas1 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 51
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas2 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText2 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas2 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 52
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas3 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText3 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas3 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 53
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas4 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText4 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas4 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 54
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas5 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText5 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas5 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 55
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas6 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText6 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas6 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 56
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas7 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText7 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas7 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 57
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas8 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText8 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas8 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 58
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas9 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText9 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas9 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 59
            sBodyText += "</tr>" & vbCrLf
        End If
        If udtOptionalChart.Meas10 Then
            sBodyText += "<tr>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">" & "&nbsp;" & udtOptionalChart.MeasText10 & ": " & "</div>" & vbCrLf
            sBodyText += "</td>" & vbCrLf
            sBodyText += "<td>" & vbCrLf
            sBodyText += "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round((udtOptionalChart.Meas10 * udtGlobal.dUnits), udtGlobal.RoundUnits) & "</div>" & vbCrLf 'Optional Measurements 60
            sBodyText += "</tr>" & vbCrLf
        End If

        ' This closing spacer is always written, so the next section starts after a blank row even
        ' when no optional measurements were entered.
        sBodyText += "<tr>" & vbCrLf
        sBodyText += "<td>" & vbCrLf
        sBodyText += "<div>" & "&nbsp;" & "</div>" & vbCrLf
        sBodyText += "</td>" & vbCrLf
        sBodyText += "</tr>" & vbCrLf

    End Sub

    ''' <summary>
    ''' Adds a separator row and a centered picture row for the given file. If the file does not
    ''' exist, nothing is appended. The path is written into src as given, so it must be usable by
    ''' the page.
    ''' </summary>
    Friend Sub PlaceImageBelow(ByVal sImageName As String)
        Dim ImgPnt As Bitmap
        Dim iRatio As Double = 1
        If File.Exists(sImageName) = True Then
            ImgPnt = New Bitmap(sImageName)
            sBodyText = sBodyText + "<tr>" + vbCrLf
            sBodyText = sBodyText + "<td colspan=" + Chr(34) + "3" + Chr(34) + ">" + vbCrLf
            sBodyText = sBodyText + "<div><img src=" + Chr(34) + "images/grdGreen.png" + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) & Chr(34) & Chr(34) & " /></div>" & vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" & vbCrLf
            sBodyText = sBodyText + "<tr>" + vbCrLf
            ' The scale factor works out to Width / 500, so any picture wider than 500 pixels is
            ' shown exactly 500 wide with its height scaled by the same factor. For example, an
            ' 800 x 600 image gives a ratio of 1.6 and is written as 500 x 375. Narrower images
            ' keep a ratio of 1 and their own size.
            If ImgPnt.Width > 500 Then
                iRatio = ((ImgPnt.Width - 500) / 500) + 1
            End If
            sBodyText = sBodyText + "<td align=" + Chr(34) + "center" + Chr(34) + ">" + vbCrLf
            ' Width and height are both divided by the same ratio, so the aspect ratio is kept.
            ' CInt rounds the result to a whole pixel count for the attributes.
            sBodyText = sBodyText + "<div><img src=" + Chr(34) + sImageName + Chr(34) + "class=" + Chr(34) + "center" + Chr(34) + "alt=" + Chr(34) & Chr(34) & " width=" + Chr(34) & CStr(CInt(ImgPnt.Width / iRatio)) & Chr(34) & " height=" + Chr(34) & CStr(CInt(ImgPnt.Height / iRatio)) & Chr(34) + " /></div>" & vbCrLf
            sBodyText = sBodyText + "</td>" + vbCrLf
            sBodyText = sBodyText + "</tr>" + vbCrLf
            ImgPnt.Dispose()
        End If
    End Sub

End Module
