' Builds a style summary web page as one HTML string and writes it to Summary.htm in the
' Contents\HTML folder under gsSystemPath. HTMLDesignSettings clears sBodyText, then appends a
' header table of style, chart, dates and units. It calls sloper, measurement, drawing and picture
' routines according to body type, gsFormFlag and which picture fields are set, and each call is
' placed between table tags written here. The finished text is written in one step at the end and
' replaces any earlier file.
Imports System.IO

Partial Module modDesignSettingsHTML
    Private iFinLength As Integer = 0
    ''' <summary>
    ''' Holds the whole page while it is assembled; it is emptied at the start of HTMLDesignSettings
    ''' and saved to disk at its end.
    ''' </summary>
    Private sBodyText As String = ""
    ''' <summary>
    ''' Fixed from the value gsSystemPath has when the module is initialized; the final write builds
    ''' its path again from gsSystemPath at call time.
    ''' </summary>
    Private sHTMLName As String = gsSystemPath & "\Contents\HTML\Summary.htm"
    Private sSeamAll As String = ""

    Private sImageTitle As String = ""
    Private sImageName As String = ""
    Private sImagePath As String = ""
    Private sStyleName As String = ""

    ''' <summary>
    ''' Relative path of the divider image; it is set to a blue image before the header and to a
    ''' gray one before the footer.
    ''' </summary>
    Private sBorderImage As String = ""
    Private sCSSFile As String = ""

    Friend Sub HTMLDesignSettings()
        ' A bare file name, so the browser looks for the stylesheet in the same folder as
        ' Summary.htm.
        sCSSFile = "summary.css"

        ' Reset first, so a second call starts a fresh page instead of appending to the previous
        ' one.
        sBodyText = ""
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        ' No line break follows this tag, so the next meta tag lands on the same line of output;
        ' browsers ignore the difference.
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >"
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        sBodyText &= "<title>" & "Style Summary: " & udtStyle.StyleName & "</title>" & vbCrLf
        sBodyText &= "<link href=""" & sCSSFile & """ rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf

        sBodyText &= "<body>" & vbCrLf

        sBorderImage = "images/grdBlue.png"

        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        ' Spanning two columns lets the header cover both the label cell and the data cell that
        ' each later row uses.
        sBodyText &= "<td colspan=""2"">" & vbCrLf
        sBodyText &= "<div class=""textHeader"">" & "Style Summary: " & udtStyle.StyleName & "</div>" & vbCrLf

        sBodyText &= "<div><img src=""" & sBorderImage & """ class=""center"" alt=""""" & " />" & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">" & "Chart:" & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & udtMeas.ChartName & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">" & "Program:" & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & "Cameo Fit Garments" & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' An empty DateEntered is filled with today's date in the current culture's short format,
        ' and it is stored back into udtStyle, so the value outlives this page.
        If udtStyle.DateEntered = "" Then
            udtStyle.DateEntered = Date.Today.ToShortDateString()
        End If

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">" & "Date Saved:" & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & udtStyle.DateEntered & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">" & "Last Update:" & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textData"">" & udtGlobal.LastUpdate & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textLabel"">" & "Units:" & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' 0 shows Inches and 1 shows Centimeters; any other value leaves the data cell empty while
        ' the row and its label still appear.
        Select Case udtGlobal.iUnits
            Case 0
                sBodyText &= "<div class=""textData"">" & "Inches" & "</div>" & vbCrLf
            Case 1
                sBodyText &= "<div class=""textData"">" & "Centimeters" & "</div>" & vbCrLf
        End Select
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' 0, 1 and 2 select the women's, men's or children's section, and any other value adds
        ' nothing; these calls run before the closing tag, so their output belongs to the header
        ' table.
        Select Case udtGlobal.BodyType
            Case 0
                WomenSloperDesignSettingsHTML()

            Case 1
                MenSloperDesignSettingsHTML()

            Case 2
                ChildrenSloperDesignSettingsHTML()

        End Select

        sBodyText &= "</table>" & vbCrLf

        ' The notes table is written only when the description or the notes has text, and each of
        ' the two rows appears only for its own non-empty field.
        If udtStyle.Description <> "" Or udtStyle.Notes <> "" Then
            sBodyText &= "<table>" & vbCrLf

            If udtStyle.Description <> "" Then
                sBodyText &= "<tr align=""left"">" 'Define the top cell - principally for color definition
                sBodyText &= "<td class=""textNotes"" colspan=""2"">" 'and main font to use.

                sBodyText &= "<div>" & "&nbsp;" & "</div>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">" & "&nbsp;" & "Style Description:" & "</div>" & vbCrLf
                sBodyText &= "<br />"
                sBodyText &= "&nbsp;&nbsp;" & udtStyle.Description & "<br />"
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If

            If udtStyle.Notes <> "" Then
                sBodyText &= "<tr align=""left"">" 'Define the top cell - principally for color definition
                sBodyText &= "<td class=""textNotes"" colspan=""2"">" 'and main font to use.

                sBodyText &= "<div>" & "&nbsp;" & "</div>" & vbCrLf
                sBodyText &= "<div class=""textLabel"">" & "&nbsp;" & "Notes:" & "</div>" & vbCrLf
                sBodyText &= "<br />"
                sBodyText &= "&nbsp;&nbsp;" & udtStyle.Notes & "<br />"
                ' Only the notes row ends with this spacer div; the description row has none.
                sBodyText &= "<div>" & "&nbsp;" & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf
            End If

            sBodyText &= "</table>" & vbCrLf
        End If

        ' The measurement summary gets its own table, closed by a blank spacer row.
        sBodyText &= "<table>" & vbCrLf
        PrintSummaryMeasurementsHTML()
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div>" & "&nbsp;" & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>" & vbCrLf

        ' Fit garment measurements and technical drawings are added only when gsFormFlag is
        ' frmPrint or frmSave; for any other flag both sections are left out.
        Select Case gsFormFlag
            Case "frmPrint", "frmSave"
                sBodyText &= "<table>" & vbCrLf
                PrintFitGarmentMeasurementsHTML()
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div>" & "&nbsp;" & "</div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                sBodyText &= "</table>" & vbCrLf

                sBodyText &= "<table>" & vbCrLf
                LoadTechDrawings()
                sBodyText &= "</table>" & vbCrLf

            Case Else

        End Select

        ' The style pictures table is added only when at least one of the front, back or side
        ' views is set.
        If udtStyle.FrontView <> "" Or udtStyle.BackView <> "" Or udtStyle.SideView <> "" Then
            sBodyText &= "<table>" & vbCrLf
            LoadStylePics()
            sBodyText &= "</table>" & vbCrLf
        End If

        ' The same rule applies to the measurement photos: the table appears only if any of the
        ' three is set.
        If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then
            sBodyText &= "<table>" & vbCrLf
            LoadMeasPics()
            sBodyText &= "</table>" & vbCrLf
        End If

        ' The divider is switched to the gray image before the footer uses it.
        sBorderImage = "images/grdGray.png"
        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td align=""center"">" & vbCrLf
        sBodyText &= "<div>" & "<img src=""" & sBorderImage & """ class=""center"" alt=""""" & " />" & "</div>" & vbCrLf
        sBodyText &= "<div class=""textFooter"">" & "Copyright: 1995-Present Northwind Patterns LLC" & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>" & vbCrLf

        sBodyText &= "</body>" & vbCrLf
        sBodyText &= "</html>" & vbCrLf

        ' Passing False overwrites the file rather than appending to it. Using disposes the
        ' writer, which closes the file even if the write fails. StreamWriter's default UTF-8
        ' encoding matches the charset declared in the head.
        Using sw As New StreamWriter(gsSystemPath & "\Contents\HTML\Summary.htm", False)
            sw.WriteLine(sBodyText)
        End Using

    End Sub

End Module
