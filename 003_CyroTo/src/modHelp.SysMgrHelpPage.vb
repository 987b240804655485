''' <summary>
''' Builds a static help page as one HTML string and writes it to Help.htm in the system
''' Contents\HTML folder. GenerateIndexHelpHTML resets the module field sBodyText and writes the
''' page head, header and footer into it. Between the header and the footer it passes that field
''' ByRef to GetSysMgrHelpItem, which adds the Upgrade Wizard text and then calls
''' PlaceHelpImageBelow. PlaceHelpImageBelow appends the screenshot markup straight to the same
''' field. Because every step appends to one string, the pieces appear in the page in call order,
''' and nothing reaches disk until the last step.
''' </summary>
Module modHelp

    Private sBodyText As String = ""
    Private sBorderImage As String = ""
    ''' <summary>
    ''' Both ReadOnly paths are fixed when the module is first used, so gsSystemPath must already be
    ''' set by then. A later change to gsSystemPath is not seen here.
    ''' </summary>
    Private ReadOnly sImagePath As String = gsSystemPath + "\Help\Images\SysMgrHelp\"
    Private ReadOnly sHTMLName As String = gsSystemPath + "\Contents\HTML\" + "Help.htm"

    Friend Sub GenerateIndexHelpHTML()

        ' Create the HTML Directory if it does not exist.
        If System.IO.Directory.Exists(gsSystemPath & "\Contents\HTML") = False Then
            System.IO.Directory.CreateDirectory(gsSystemPath & "\Contents\HTML")
        End If

        ' The border image path is relative to the folder of Help.htm, like help.css above.
        ' Clearing sBodyText means each call rebuilds the page from an empty string instead of
        ' appending to the previous page.
        sBorderImage = "images/grdBlueLg.png"
        sBodyText = ""
        'Top of web page
        sBodyText &= "<!doctype html>" + vbCrLf
        sBodyText &= "<html>" + vbCrLf
        sBodyText &= "<head>" + vbCrLf
        sBodyText &= "<title>Cameo Help</title>" + vbCrLf
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" + vbCrLf
        ' The StreamWriter at the end writes UTF-8 by default, which matches this charset
        ' declaration.
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" + vbCrLf
        sBodyText &= "<link href=help.css rel=""stylesheet"" type=""text/css"">" + vbCrLf
        sBodyText &= "</head>" + vbCrLf
        sBodyText &= "<body>" + vbCrLf
        'Header
        sBodyText &= "<table>"
        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td colspan=""2"">" + vbCrLf
        ' The same border image goes directly above and below the title, framing it.
        sBodyText &= "<div><img src=""" + sBorderImage + """class=""center""" + "alt=""""" + """ /></div>" + vbCrLf
        sBodyText &= "<div class=""textHeader"">Cameo Help</div>" + vbCrLf
        sBodyText &= "<div><img src=""" + sBorderImage + """class=""center""" + "alt=""""" + """ /></div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf
        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td class=""textStepBody"" colspan=""2"">" + vbCrLf

        ' The help body is appended here, inside the open cell of the second row, so it must run
        ' before that cell and row are closed below.
        GetSysMgrHelpItem(sBodyText)

        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf
        sBodyText &= "<tr>" + vbCrLf
        ' These two rows hold only a non-breaking space and act as vertical spacing before the
        ' footer.
        sBodyText &= "<td colspan=""3"">" + "&nbsp;" + "</td>"
        sBodyText &= "</tr>" + vbCrLf
        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td colspan=""3"">" + "&nbsp;" + "</td>"
        sBodyText &= "</tr>" + vbCrLf
        sBodyText &= "</table>"

        'Footer
        sBodyText &= "<table>" + vbCrLf
        sBodyText &= "<tr>" + vbCrLf
        sBodyText &= "<td>" + vbCrLf
        sBodyText &= "<div><img src=""images/grdGrayLg.png""" + "class=""center""" + "alt=""""" + """ /></div>" + vbCrLf
        sBodyText &= "<div class=""textFooter"">Copyright: 1995-Present Northwind Pattern Co.  All rights reserved.</div>" + vbCrLf
        sBodyText &= "</td>" + vbCrLf
        sBodyText &= "</tr>" + vbCrLf
        sBodyText &= "</table>" + vbCrLf

        sBodyText &= "</body>"
        sBodyText &= "</html>"

        ' Passing False overwrites any earlier Help.htm instead of appending to it. WriteLine adds
        ' one line break after the closing html tag.
        Using outFile As System.IO.StreamWriter = New System.IO.StreamWriter(sHTMLName, False)
            Dim line2 = sBodyText
            outFile.WriteLine(line2)
        End Using 'outFile automatically disposed/closed

    End Sub

    ''' <summary>
    ''' The ByRef parameter receives the module field sBodyText, so text added here and text added
    ''' by PlaceHelpImageBelow both end up in the one page string.
    ''' </summary>
    Friend Sub GetSysMgrHelpItem(ByRef sBodyText As String)

        Dim sImageName As String = ""
        Dim iImageWidth As Double = 1.0
        Dim bResizeRatioUsed As Boolean = False
        Dim sHTMLImageSection As String = ""

        sBodyText &= "<div>" + "&nbsp;" + "</div>" + vbCrLf
        sBodyText &= "<div><strong>Cameo v7 Upgrade Wizard</strong></div>" + vbCrLf
        sBodyText &= "<div>" + "&nbsp;" + "</div>" + vbCrLf
        sBodyText &= "<div>The Cameo Upgrade Wizard converts databases, patterns, and styles from Cameo v6 to Cameo v7.</div>" + vbCrLf
        sBodyText &= "<div>" + "&nbsp;" + "</div>" + vbCrLf

        sBodyText &= "<div><span class=""txt-dkred""><strong>NOTE:  </strong></span> Run the Cameo Upgrade Wizard BEFORE adding new styles to Cameo v7.</li>" + vbCrLf

        ' The numbered upgrade steps are included only when gbCameo6 is set. Otherwise the page
        ' shows just the heading, the description and the note.
        If gbCameo6 Then
            sBodyText &= "<ul class=""list-body"">" + vbCrLf
            sBodyText &= "<li class=""blue-marker"">Download and install the final Cameo v6 update.</li>" + vbCrLf
            sBodyText &= "<li class=""blue-marker"">Back up the Cameo v6 Databases, Patterns, and Styles folders as instructed in the Cameo v6 User's Guide.</li>" + vbCrLf
            sBodyText &= "<li class=""blue-marker"">To run the Cameo Upgrade Wizard, launch Cameo v7 and choose Settings on the Home screen.  Click on the Upgrade Wizard tab.</li>" + vbCrLf
            sBodyText &= "<li class=""blue-marker""><strong>Be certain Cameo v7 is closed prior to running the Cameo Upgrade Wizard.</strong></li>" + vbCrLf
            sBodyText &= "<li class=""blue-marker"">Browse to select the location of the Cameo v6 program, if different from C:\Cameo 6.0.</li>" + vbCrLf
            sBodyText &= "<li class=""blue-marker"">Press the Upgrade button.  Depending upon the amount of data, this process may take several minutes.</li>" + vbCrLf
            sBodyText &= "<li class=""blue-marker"">After running the Upgrade Wizard, launch Cameo v7 and review style sheets, pattern sheets, materials, clients, measurement charts, grade rule tables, layouts and markers BEFORE adding new items to Cameo v7.</li>" + vbCrLf
            sBodyText &= "<li class=""blue-marker""><strong>Contact Technical Support if there are any issues with upgrading your data and patterns to Cameo v7 prior to adding new styles in Cameo v7.</strong></li>" + vbCrLf
            sBodyText &= "</ul>" + vbCrLf
        End If

        ' sImagePath already ends in a backslash, so this produces the full local path
        ' ...\Help\Images\SysMgrHelp\SMUpgrade2.png.
        sImageName = sImagePath + "SMUpgrade2.png"
        If sImageName = "" Then Exit Sub
        PlaceHelpImageBelow(sImageName)

    End Sub

    ''' <summary>
    ''' Appends a divider row and a row containing the image. It writes to the module field directly
    ''' rather than through a parameter.
    ''' </summary>
    Friend Sub PlaceHelpImageBelow(ByVal sImageName As String)
        ' If the image file is missing, nothing is added, and the page is still written without
        ' the screenshot.
        If Not System.IO.File.Exists(sImageName) Then
            Exit Sub
        Else
            ' The file is opened as a bitmap only to read its pixel size. The Using block releases
            ' the file once the markup has been built.
            Using tImage As New System.Drawing.Bitmap(sImageName)

                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td colspan=""3"">" + vbCrLf
                sBodyText &= "<div><img src=""images/grdGreenLg.png""" + "class=""center""" + "alt=""""" + """ /></div>" + vbCrLf
                sBodyText &= "<div>" + "&nbsp;" + "</div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
                sBodyText &= "<tr>" + vbCrLf
                sBodyText &= "<td colspan=""3"">" + vbCrLf
                ' The width and height attributes come from the file itself; for example, an 800
                ' by 600 image gives width="800" height="600". The src attribute is the full local
                ' path held in sImageName.
                sBodyText &= "<div><img src=""" + sImageName + """class=""center""" + "alt=""""" + " width=""" + tImage.Width.ToString + """ height=""" + tImage.Height.ToString + """ /></div>" + vbCrLf
                sBodyText &= "</td>" + vbCrLf
                sBodyText &= "</tr>" + vbCrLf
            End Using
        End If

    End Sub

End Module
