''' <summary>
''' Writes the help contents page that frmHelp shows, as one collapsible HTML document. It makes
''' sure the Contents\HTML and Contents\Images folders exist under gsSystemPath, builds the whole
''' page in a string, and then writes it to Help.htm. The page has two table rows: a short
''' "Contents" header and a hidden expanded list. Inline script functions switch which row is
''' visible and which arrow image is shown. frmHelp's Load calls this before each navigation, so the
''' file is rebuilt every time the window opens.
''' </summary>
Module modHelp
    Friend Sub GenerateIndexHelpHTML()
        With frmHelp
            Dim fileWriter As System.IO.StreamWriter
            Dim fileReader As String
            Dim gsUserPath As String
            Dim gsImagesPath As String
            Dim sHTMLName As String

            ' Both folders are derived from gsSystemPath, so it must be set before this runs.
            gsUserPath = gsSystemPath & "\Contents\HTML"
            gsImagesPath = gsSystemPath & "\Contents\Images"


            ' Create the Images Directory if it does not exist.
            If System.IO.Directory.Exists(gsImagesPath) = False Then
                System.IO.Directory.CreateDirectory(gsImagesPath)
            End If

            ' Create the HTML Directory if it does not exist.
            If System.IO.Directory.Exists(gsUserPath) = False Then
                System.IO.Directory.CreateDirectory(gsUserPath)
            End If

            ' This must be the same file that frmHelp builds in its own sHTMLName; if the two
            ' differ, the form shows a blank page.
            sHTMLName = gsUserPath & "\Help.htm"

            ' fileReader holds the whole document being built, and each piece ends with vbNewLine
            ' so the written file stays readable line by line.
            fileReader = "<html>" & vbNewLine
            fileReader = fileReader & "       <script language=""javascript"">" & vbNewLine
            ' Each function hides the source div with both display and visibility, then shows the
            ' destination div the same way. WindowOpen sets the named image to Open.gif and
            ' WindowClose sets it to Close.gif, so one pair of calls toggles between the collapsed
            ' and expanded views.
            fileReader = fileReader & "               function WindowOpen(strSource, strDestination, strImage) {" & vbNewLine
            fileReader = fileReader & "                     document.getElementById(strSource).style.display = ""none"";document.getElementById(strSource).style.visibility = ""hidden"";document.getElementById(strDestination).style.display = ""block"";document.getElementById(strDestination).style.visibility = ""visible""; document.getElementById(strImage).src = ""images/Open.gif""; }" & vbNewLine
            fileReader = fileReader & "               function WindowClose(strSource, strDestination, strImage) {" & vbNewLine
            fileReader = fileReader & "                     document.getElementById(strSource).style.display = ""none"";document.getElementById(strSource).style.visibility = ""hidden"";document.getElementById(strDestination).style.display = ""block"";document.getElementById(strDestination).style.visibility = ""visible""; document.getElementById(strImage).src = ""images/Close.gif"";  }" & vbNewLine
            ' Hover feedback: the link text turns green on mouseover and black on mouseout.
            fileReader = fileReader & "               function ChangeColorText(strTest){ " & vbNewLine
            fileReader = fileReader & "                     document.getElementById(strTest).style.color=""#379543"";}" & vbNewLine
            fileReader = fileReader & "               function ChangeColorTextBack(strTest){ " & vbNewLine
            fileReader = fileReader & "                     document.getElementById(strTest).style.color=""#000000"";}" & vbNewLine
            fileReader = fileReader & "</script>" & vbNewLine
            fileReader = fileReader & "<head>" & vbNewLine
            ' treeview.js is loaded relative to Help.htm; this routine writes only Help.htm
            ' itself.
            fileReader = fileReader & "<script type=""text/javascript"" src=""treeview.js""></script>" & vbNewLine
            fileReader = fileReader & "</head>" & vbNewLine
            fileReader = fileReader & "<body style=""BACKGROUND-COLOR:#FFFFFF; font-family:Verdana; font-size:11pt;"">" & vbNewLine
            fileReader = fileReader & "<table style=""width:100%; table-layout:fixed;font-family:Verdana; font-size:10pt; background-Attachment: fixed; background-position: left bottom; background-repeat: no-repeat;"">" & vbNewLine

            ' Row one is the collapsed state and is visible at start. Clicking tab1 calls
            ' WindowOpen('Div1','Div2','img1'), which hides Div1 and shows Div2.
            fileReader = fileReader & "        <tr>" & vbNewLine
            fileReader = fileReader & "                <td>" & vbNewLine
            fileReader = fileReader & "                            <div id=""Div1"" style=""display:block;visibility:visible;"">" & vbNewLine
            fileReader = fileReader & "                                        <a id=""tab1"" style=""cursor: hand; color:#000000; text-decoration: none;"" onclick=""return WindowOpen('Div1','Div2','img1')"" onmouseover=""ChangeColorText('tab1')"" onmouseout=""ChangeColorTextBack('tab1')"">" & vbNewLine
            fileReader = fileReader & "                                        <img alt="""" id=""img1"" src=""images/Close.gif"">" & vbNewLine
            fileReader = fileReader & "                                        Contents:" & vbNewLine
            fileReader = fileReader & "                                        </a>" & vbNewLine
            fileReader = fileReader & "                            </div>" & vbNewLine
            fileReader = fileReader & "                 </td>" & vbNewLine
            fileReader = fileReader & "        </tr>" & vbNewLine
            fileReader = fileReader & "        <tr>" & vbNewLine
            fileReader = fileReader & "                 <td>" & vbNewLine
            ' Row two starts hidden. Its absolute position and z-index 2 let the expanded list sit
            ' over the page. The string literal runs onto the next line, so that line break is
            ' part of the style attribute value.
            fileReader = fileReader & "                            <div id=""Div2"" style=""display:none;visibility:hidden;position: absolute; 
    width: 800px; height: 5000px; z-index: 2;"">" & vbNewLine
            ' Clicking tab2 reverses row one: WindowClose('Div2','Div1','img1') hides the list and
            ' shows the header again.
            fileReader = fileReader & "                                        <a id=""tab2"" style=""cursor: hand; color:#000000; text-decoration: none;"" onclick=""return WindowClose('Div2','Div1','img1')"" onmouseover=""ChangeColorText('tab2')"" onmouseout=""ChangeColorTextBack('tab2')"">" & vbNewLine
            fileReader = fileReader & "                                        <img alt="""" id=""img1"" src=""images/Open.gif"">" & vbNewLine
            fileReader = fileReader & "                                        Contents:" & vbNewLine
            fileReader = fileReader & "                                        </a>" & vbNewLine
            ' List markers are turned off and each item uses booklet.gif as its background icon.
            ' Each item has an empty nested list that can hold subtopics.
            fileReader = fileReader & "                                        <ul style=""LIST-STYLE-TYPE: none"">" & vbNewLine
            fileReader = fileReader & "                                                   <li style=""PADDING-BOTTOM: 2px; COLOR: black; PADDING-LEFT: 14px; MARGIN-LEFT: -3px; BACKGROUND-IMAGE: url(images/booklet.gif); PADDING-TOP: 2px; BACKGROUND-REPEAT: no-repeat"">" & vbNewLine
            fileReader = fileReader & "                                                              Introduction" & vbNewLine
            fileReader = fileReader & "                                                   <ul style=""LIST-STYLE-TYPE: none"">" & vbNewLine
            fileReader = fileReader & "                                                   </ul>" & vbNewLine
            fileReader = fileReader & "                                                   </li>" & vbNewLine
            fileReader = fileReader & "                                                   <br/>" & vbNewLine
            fileReader = fileReader & "                                                   <li style=""PADDING-BOTTOM: 2px; COLOR: black; PADDING-LEFT: 14px; MARGIN-LEFT: -3px; BACKGROUND-IMAGE: url(images/booklet.gif); PADDING-TOP: 2px; BACKGROUND-REPEAT: no-repeat"">" & vbNewLine
            fileReader = fileReader & "                                                              Contact Contoso Garment Solutions" & vbNewLine
            fileReader = fileReader & "                                                    <ul style=""LIST-STYLE-TYPE: none"">" & vbNewLine
            fileReader = fileReader & "                                                   </ul>" & vbNewLine
            fileReader = fileReader & "                                                   </li>" & vbNewLine
            fileReader = fileReader & "                                        </ul>" & vbNewLine
            fileReader = fileReader & "                            </div>" & vbNewLine
            fileReader = fileReader & "                 </td>" & vbNewLine
            fileReader = fileReader & "        </tr>" & vbNewLine
            fileReader = fileReader & "</table>" & vbNewLine
            fileReader = fileReader & "</body> " & vbNewLine
            fileReader = fileReader & "</html>" & vbNewLine

            ' The False argument overwrites rather than appends, so any manual edits to Help.htm
            ' are lost the next time the help window opens.
            fileWriter = My.Computer.FileSystem.OpenTextFileWriter(sHTMLName, False)
            fileWriter.WriteLine(fileReader)
            fileWriter.Close()

        End With
    End Sub

End Module
