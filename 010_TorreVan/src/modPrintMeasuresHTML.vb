' Builds the printable measurement sheet as an HTML page by appending to the module-level
' sBodyText in reading order: header and chart info, measurement rows, notes, photos and the
' company footer. PrintMeasurementsHTML resets sBodyText and drives the build. LoadMeasPics and
' PlaceImageBelow append the photo rows, and PrintCompanyInfo appends the footer through its ByRef
' argument. The helpers share sBorderImage, sImageName and sImageTitle as scratch fields, each set
' just before use. The stylesheet and divider images are relative paths that resolve against the
' HTML file's folder, while the photos and the logo are referenced by full file paths.
Imports System.IO


Module modPrintMeasuresHTML
    ''' <summary>
    ''' The page being built. PrintMeasurementsHTML clears it at the start and the photo helpers
    ''' append to it, so they only make sense while that build is running.
    ''' </summary>
    Private sBodyText As String = ""
    Private sHTMLName As String = ""
    ''' <summary>
    ''' The divider image of the section being written. Each section sets it right before emitting
    ''' its img tag, so its value between sections carries no meaning.
    ''' </summary>
    Private sBorderImage As String = ""
    ''' <summary>
    ''' Scratch caption and full path of the photo or logo being placed, handed to PlaceImageBelow
    ''' or used for the footer logo.
    ''' </summary>
    Private sImageTitle As String = ""
    Private sImageName As String = ""

    ''' <summary>
    ''' Builds the filled measurement chart from udtMeas and udtGlobal, adds
    ''' notes, photos and the footer, and writes the result to sHTMLName. The parameter hides the
    ''' module field of the same name. With an empty name the page is built in sBodyText but not
    ''' written. The footer uses udtCompany as it already stands, because this routine does not call
    ''' LoadCompanyInfo.
    ''' </summary>
    Friend Sub PrintMeasurementsHTML(ByVal sHTMLName As String)
        ' Compared against udtMeas.SeatedFigure below, so the Seated Figure row appears only when
        ' that flag is True.
        Dim bPlaceImages As Boolean = True
        ' Linked by a bare relative name, so the browser looks for it next to the written HTML
        ' file.
        Dim sStyleSheet As String = "clients.css"

        ' Cleared so that a second call starts a new page instead of appending to the previous
        ' one.
        sBodyText = ""
        'build the web page
        sBodyText &= "<!doctype html>" & vbCrLf
        sBodyText &= "<html>" & vbCrLf
        sBodyText &= "<head>" & vbCrLf
        sBodyText &= "<title>Body Measurements: " & udtMeas.ChartName & "</title>" & vbCrLf
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"">" & vbCrLf
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf
        sBodyText &= "<link href= " & sStyleSheet & " rel=""stylesheet"" type=""text/css"">" & vbCrLf
        sBodyText &= "</head>" & vbCrLf

        sBodyText &= "<body>" & vbCrLf

        sBorderImage = "images/grdBlueLg.png"

        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td  colspan=""3"">" & vbCrLf
        sBodyText &= "<div class=""textHeader"">Body Measurements: " & udtMeas.ChartName & "</div>" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center"" alt=""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Program:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">Cameo v7</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' An empty DateEntered drops the Date Saved row rather than printing a blank value.
        If udtMeas.DateEntered <> "" Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Date Saved:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & udtMeas.DateEntered & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Units:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Only 0 and 1 get a label; any other iUnits value keeps the row but leaves its data cell
        ' empty.
        Select Case udtGlobal.iUnits
            Case 0      'Inches
                sBodyText &= "<div class=""textMeasData"">Inches</div>" & vbCrLf
            Case 1      'Centimeters
                sBodyText &= "<div class=""textMeasData"">Centimeters</div>" & vbCrLf
        End Select

        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        If udtMeas.SeatedFigure = bPlaceImages Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Seated Figure:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">Yes</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' Switches to the green divider that separates the info rows from the measurements.
        sBorderImage = "images/grdGreenLg.png"

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td colspan=""3"">" & vbCrLf
        sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center"" alt=""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Chest Circumference:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        ' Each measurement is multiplied by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits
        ' digits with Math.Round's default round-half-to-even. With dUnits 2 and RoundUnits 1, a
        ' stored 10.37 gives 20.74 and prints 20.7, and a product of exactly 1.125 with RoundUnits
        ' 2 prints 1.12. The & operator turns the number into text in the current culture, so the
        ' decimal separator follows the machine's regional settings.
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.ChestCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Center Back Length:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.Cb * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Back Shoulder Width:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Back Shoulder Slope:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BSlope * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Neck Circumference:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.NeckCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Natural Waist:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Hip Circumference:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.HipCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Crotch Length:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.CrotchLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Shoulder to Wrist:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.ShWrist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Bicep Circumference:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.Bicep * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasLabel"">Height:</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "<td>" & vbCrLf
        sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.Height * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf

        ' Age is printed only for body type 2 (BodyTypes.Children), as stored text and without
        ' unit conversion.
        If udtGlobal.BodyType = 2 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Age:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & udtMeas.Age & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
        End If

        ' The seven bust and bra rows exist only for body type 0 (BodyTypes.Women). Bra Cup Size
        ' is printed as text; the other six are converted and rounded like the main rows.
        If udtGlobal.BodyType = 0 Then
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bust Depth:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bust Point:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bra Cup Size:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & udtMeas.BraCupSize & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bra Bust Circumference:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BraBustCir * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bra Bust Point:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BraBustPt * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bust Mound:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BustMound * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bust Curve:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BustCurve * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasLabel"">Bust Radius:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & Math.Round(udtMeas.BustRadius * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf

        End If

        ' 010 keeps no optional measurement chart, so the main table is closed here.
        sBodyText &= "</table>" & vbCrLf

        'notes
        If udtMeas.Notes <> "" Then
            ' Notes get a table of their own, written only when the text is non-empty.
            sBodyText &= "<table>" & vbCrLf
            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div  class=""textMeasLabel"">Notes:</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "<td>" & vbCrLf
            sBodyText &= "<div class=""textMeasData"">" & udtMeas.Notes & "</div>" & vbCrLf
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            sBodyText &= "</table>" & vbCrLf
        End If
        'body photos
        If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then
            ' The photo table is opened and closed around LoadMeasPics, which only adds rows; if
            ' none of the named files exists, the table holds just the Body Photos heading.
            sBodyText &= "<table>" & vbCrLf
            LoadMeasPics()
            sBodyText &= "</table>" & vbCrLf
        End If

        ' Passing the module field ByRef appends the footer to this same page.
        PrintCompanyInfo(sBodyText)

        sBodyText &= "</body>" & vbCrLf
        sBodyText &= "</html>" & vbCrLf

        If sHTMLName <> "" Then

            ' Append False overwrites any existing file. This StreamWriter constructor writes
            ' UTF-8 without a byte-order mark, which matches the charset meta tag, and WriteLine
            ' adds one line break after the closing html tag.
            Using outfile As New StreamWriter(sHTMLName, False)
                Dim sText As String = sBodyText
                outfile.WriteLine(sText)
            End Using
        End If
    End Sub


    ''' <summary>
    ''' Appends the Body Photos heading row, then one row for each named photo whose file exists, in
    ''' front, side, back order. The third output of GetReportsFilePath is the same photo folder
    ''' UpdateMeasurementChart saves into, and each stored name is appended to it to form a full
    ''' path. A named but missing file is skipped silently, and any exception is logged without a
    ''' dialog, so the page is still finished with whatever rows were already added.
    ''' </summary>
    Private Sub LoadMeasPics()
        Dim sPhotoPath As String = ""
        Dim sSlash As String = "'"

        Try
            GetReportsFilePath("Chart", sPhotoPath, sSlash)
            If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then
                sBorderImage = "images/grdBlueLg.png"
                sBodyText &= "<tr>" & vbCrLf
                sBodyText &= "<td>" & vbCrLf
                sBodyText &= "<div class=""textHeader"">Body Photos</div>" & vbCrLf
                sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center"" alt=""""" & " /></div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                sBodyText &= "</tr>" & vbCrLf

                ' Each view is tried on its own, so a missing front photo does not stop the side
                ' or back photo.
                If udtMeas.Photo1 <> "" Then
                    sImageName = sSlash & udtMeas.Photo1
                    sImageTitle = "Front View"
                    If File.Exists(sImageName) = True Then
                        PlaceImageBelow(sImageName, sImageTitle)
                    End If
                End If
                If udtMeas.Photo2 <> "" Then
                    sImageName = sSlash & udtMeas.Photo2
                    sImageTitle = "Side View"
                    If File.Exists(sImageName) = True Then
                        PlaceImageBelow(sImageName, sImageTitle)
                    End If
                End If
                If udtMeas.Photo3 <> "" Then
                    sImageName = sSlash & udtMeas.Photo3
                    sImageTitle = "Back View"
                    If File.Exists(sImageName) = True Then
                        PlaceImageBelow(sImageName, sImageTitle)
                    End If
                End If
            End If

        Catch ex As Exception
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(ThisMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends a gray divider table, then a footer table whose first cell lists the udtCompany
    ''' contact lines and whose optional second cell holds the logo. Landscape mode picks the wider
    ''' divider image and the landscape footer class. The ByRef string shadows the module's
    ''' sBodyText, so the footer goes to whatever string the caller passes; sBorderImage and
    ''' sImageName are still module fields and are overwritten.
    ''' </summary>
    Friend Sub PrintCompanyInfo(ByRef sBodyText As String)
        Dim iX As Double = 1
        Dim iY As Double = 1
        Dim sFooterClass As String = ""

        If gbLandscapeMode Then
            sBorderImage = "images/grdGrayXLg.png"
            sFooterClass = "class=""textStyleFooterLandscape"""
        Else
            sBorderImage = "images/grdGrayLg.png"
            sFooterClass = "class=""textStyleFooter"""
        End If

        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td " & "colspan=""4"">" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>"
        sBodyText &= "<div><img src=""" & sBorderImage & """" & " class=""center"" alt=""""" & " /></div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>" & vbCrLf

        'now account info
        sBodyText &= "<table>" & vbCrLf
        sBodyText &= "<tr>" & vbCrLf
        sBodyText &= "<td " & sFooterClass & ">" & vbCrLf

        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "<div>" & udtCompany.Name & "</div>" & vbCrLf
        ' The address, city and phone lines are each written only when their first part is
        ' non-empty; Address2, State with ZipCode, and Fax appear only alongside it. The email and
        ' website line is always written, even when both are empty.
        If udtCompany.Address1 <> "" Then
            sBodyText &= "<div>" & udtCompany.Address1 & "&nbsp;" & udtCompany.Address2 & "</div>" & vbCrLf
        End If
        If udtCompany.City <> "" Then
            sBodyText &= "<div>" & udtCompany.City & "&nbsp;" & udtCompany.State & "&nbsp;" & udtCompany.ZipCode & "</div>" & vbCrLf
        End If
        If udtCompany.Phone <> "" Then
            sBodyText &= "<div>" & udtCompany.Phone & "&nbsp;" & udtCompany.Fax & "</div>" & vbCrLf
        End If
        sBodyText &= "<div>" & udtCompany.Email & "&nbsp;" & "/" & "&nbsp;" & udtCompany.Website & "</div>" & vbCrLf
        sBodyText &= "<div>&nbsp;</div>" & vbCrLf
        sBodyText &= "</td>" & vbCrLf

        ' The logo cell is added only when a logo name is set and the file exists under
        ' Styles\Reports in gsSystemPath; otherwise the row keeps only the contact cell.
        If udtCompany.Logo <> "" Then
            sImageName = gsSystemPath & "\Styles\Reports\" & udtCompany.Logo
            If File.Exists(sImageName) Then
                Using bPicture As New Bitmap(sImageName)
                iY = 1
                iX = 1

                ' (h - 75) / 75 + 1 equals h / 75, so dividing by iY brings the height to 75
                ' pixels, and images at or under 75 keep factor 1. Width is scaled on its own the
                ' same way, so proportions are not kept: a 300 by 150 logo gets iX 4 and iY 2 and
                ' is drawn at 75 by 75.
                If bPicture.Height > 75 Then
                    iY = (bPicture.Height - 75) / 75 + 1
                End If

                If bPicture.Width > 75 Then
                    iX = (bPicture.Width - 75) / 75 + 1
                End If

                sBodyText &= "<td " & sFooterClass & "colspan=""3""" & " align=""center"">" & vbCrLf
                sBodyText &= "<div>" & "<img src=" & """" & sImageName & """" & "alt=""vendor.example"" " & "width=" & """" & CInt(bPicture.Width / iX) & """" & " height=" & """" & CInt(bPicture.Height / iY) & """" & " /></div>" & vbCrLf
                sBodyText &= "</td>" & vbCrLf
                End Using
            End If
        End If
        sBodyText &= "</tr>" & vbCrLf
        sBodyText &= "</table>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Appends one centered row with the photo and its caption below it. (w - 700) / 700 + 1 equals
    ''' w / 700, and that one factor divides both sides, so a wide photo shrinks to 700 pixels wide
    ''' with its proportions kept: 1400 by 1050 becomes 700 by 525. Photos up to 700 wide keep their
    ''' size, and height alone never triggers scaling.
    ''' </summary>
    Private Sub PlaceImageBelow(ByVal sImageName As String, ByVal sImageTitle As String)
        Dim iY As Double = 1
        If File.Exists(sImageName) Then
            ' The Bitmap is opened only to read its pixel size and is disposed at End Using, which
            ' releases its lock on the file.
            Using bPicture As New Bitmap(sImageName)
            If bPicture.Width > 700 Then
                iY = (bPicture.Width - 700) / 700 + 1
            End If

            sBodyText &= "<tr>" & vbCrLf
            sBodyText &= "<td align=""center"">" & vbCrLf
            sBodyText &= "<div>" & "<img src=" & """" & sImageName & """" & "class=""center""alt=""""" & " width=" & """" & CInt(bPicture.Width / iY) & """ height=""" & CInt(bPicture.Height / iY) & """ /></div>" & vbCrLf
            sBodyText &= "<div class=""textImage"">" & sImageTitle & "</div>"
            sBodyText &= "</td>" & vbCrLf
            sBodyText &= "</tr>" & vbCrLf
            End Using
        End If
    End Sub

End Module
