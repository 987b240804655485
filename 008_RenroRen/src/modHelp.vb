Imports System.IO

''' <summary>
''' Help page helpers: the print help pages handed to the CAD print and the picture rows of the
''' help topics.
''' </summary>
Module modHelp

    ''' <summary>
    ''' The page the picture rows are appended to; the print help pages are written from it.
    ''' </summary>
    Private sBodyText As String = ""

    ''' <summary>
    ''' Appends a row holding sImageName (when the file exists) and its caption to sBodyText.
    ''' </summary>
    Friend Sub PlaceHelpImageBelow(sImageName As String, sCaption As String)

        If System.IO.File.Exists(sImageName) Then

            Dim oImage As System.Drawing.Bitmap = New Bitmap(sImageName)

            sBodyText = sBodyText & "<tr>" & vbCrLf
            sBodyText = sBodyText & "<td colspan=""3"">" & vbCrLf
            sBodyText = sBodyText & "<div><img src=""" & sImageName & """class=""center""alt="""" width=""" & oImage.Width & """ height=""" & oImage.Height & """ /></div>" & vbCrLf
            If sCaption <> "" Then
                sBodyText = sBodyText & "<div>&nbsp;</div>" & vbCrLf
                sBodyText = sBodyText & "<div class=""textCenter txt-lg textBold"">" & sCaption & "</div>" & vbCrLf
            End If
            sBodyText = sBodyText & "</td>" & vbCrLf
            sBodyText = sBodyText & "</tr>" & vbCrLf
            oImage.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Writes the editor's print help page (gsPrintHelpHTML) that the CAD print dialog shows.
    ''' </summary>
    Friend Sub GeneratePrintScreenHelpHTML()
        WritePrintHelpPage()
    End Sub

    ''' <summary>
    ''' Writes the designers' print help page (gsPrintHelpHTML) that the CAD print dialog shows.
    ''' </summary>
    Friend Sub GeneratePrintHelpHTML()
        WritePrintHelpPage()
    End Sub

    ''' <summary>
    ''' The page holds the picture rows placed so far; the folder must exist, as the program
    ''' creates none.
    ''' </summary>
    Private Sub WritePrintHelpPage()
        Try
            If Not Directory.Exists(Path.GetDirectoryName(gsPrintHelpHTML)) Then Exit Sub
            Using Writer As New StreamWriter(gsPrintHelpHTML, False)
                Writer.WriteLine("<!doctype html>")
                Writer.WriteLine("<html>")
                Writer.WriteLine("<head><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""></head>")
                Writer.WriteLine("<body><table>" & sBodyText & "</table></body>")
                Writer.WriteLine("</html>")
            End Using
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

End Module
