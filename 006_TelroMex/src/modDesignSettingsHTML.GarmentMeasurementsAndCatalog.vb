' Builds HTML report pages by appending markup to the shared sBodyText string and writing the
' result to files under gsSystemPath\Contents\HTML. GarmentMeasurementsHTML and
' GenerateCatalogHTML each clear sBodyText, write the head and table frame, and save the page with
' a StreamWriter that overwrites the target file. LoadTechDrawings, LoadStylePics and LoadMeasPics
' append only table rows, so they fit only between a table's opening and closing tags already
' written to sBodyText. They take image names from udtStyle, udtMeas and the global path settings,
' and they overwrite the shared sImageName and sImageTitle for each image. PlaceImageBelow and
' PlaceBorderImage add single rows, and LoadStyleCatalog adds one row per saved .pat file.
Option Strict Off
Option Explicit On

Imports TelroMex.modStructures
Imports TelroMex.modStylesDBRecords
Imports System.IO
Partial Module modDesignSettingsHTML
    '--> Stream writer/reader declarations 

    Friend Sub GarmentMeasurementsHTML()
        '-----------------------------------------------------------------------------
        ' Purpose   : Creates HTML file for summary report
        ' Inputs    : 
        ' Returns   : Creates garment info table in HTML
        ' Date      : 11/13/2014
        ' Revisions :
        ' 3/3/15 New file structure
        '-----------------------------------------------------------------------------
        Dim objWriter As StreamWriter

        ' Starting from an empty string drops any fragment an earlier report left in the shared
        ' sBodyText; this page ends up with only a head and an empty table.
        sBodyText = ""
        sBodyText = sBodyText & "<html>" & vbNewLine
        sBodyText = sBodyText & "<head>" & vbNewLine
        sBodyText = sBodyText & "<title>Finished Garment Dimensions: " & udtStyle.StyleName & "</title>" & vbNewLine
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >"
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbNewLine
        sBodyText = sBodyText & "<link href=""summary.css"" rel=""stylesheet"" type=""text/css"">" & vbNewLine
        sBodyText = sBodyText & "</head>" & vbNewLine
        sBodyText = sBodyText & "<body>" & vbNewLine
        sBodyText = sBodyText & "<table>" & vbNewLine
        sBodyText = sBodyText & "</table>" & vbNewLine
        sBodyText = sBodyText & "</body>" & vbNewLine
        sBodyText = sBodyText & "</html>" & vbNewLine

        ' sHTMLName is shared rather than local, so it keeps the Dimensions.htm path after this
        ' sub returns.
        sHTMLName = gsSystemPath & "\Contents\HTML\Dimensions.htm"
        ' False overwrites any existing file instead of appending. The constructor sits outside
        ' the Try, so an error opening the file goes straight to the caller.
        objWriter = New StreamWriter(sHTMLName, False)
        Try
            objWriter.WriteLine(sBodyText)
        Finally
            ' Disposing in Finally flushes the text and releases the file even when WriteLine
            ' throws.
            objWriter.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Appends a Style Sketches header row and then one row with up to two cells, front sketch then
    ''' back sketch, but only for the catalog, print and save forms.
    ''' </summary>
    Private Sub LoadTechDrawings()
        '-----------------------------------------------------------------------------
        ' Purpose   : Fills table with saved tech drawings
        ' Inputs    : 
        ' Returns   : 
        ' Date      : 3/10/2017
        ' Revisions : 
        '-----------------------------------------------------------------------------
        Dim iScale As Double = 1
        Dim sReportsDir As String = ""
        Dim sDrawingDir As String = ""

        ' With a style open, the sketches come from the style's Images folder under the reports
        ' path and are named after the style. Otherwise the fixed Temp_ names in the temp image
        ' folder are used.
        If gbOpenStyle Then
            GetReportsFilePath("Summary", sReportsDir, sDrawingDir)
            ' This replaces the drawing folder that GetReportsFilePath returned; only sReportsDir
            ' from that call is kept.
            sDrawingDir = sReportsDir & GetGarmentTypeForSave(giGarmentType) & "\Images\"
        Else '--> If generating pdf from library, screen, preview or print
            sDrawingDir = udtImagePath.Temp
        End If

        Try
            ' Any other form flag adds nothing to sBodyText.
            Select Case gsFormFlag
                Case "frmCatalog", "frmPrint", "frmSave"
                    ' bRowOpen records whether a tr has been written. The back sketch can then
                    ' open the row itself when the front is missing, and the closing tag is
                    ' written once and only if a row exists.
                    Dim bRowOpen As Boolean = False
                    '--> Add front image to table
                    If gbOpenStyle Then
                        sImageName = sDrawingDir & udtStyle.StyleName & "_Front.png"
                    Else '--> From catalog preview screen, form save screen or form print screen
                        sImageName = sDrawingDir & "Temp_Front.png"
                    End If

                    ' A missing front sketch also skips the Style Sketches header, so a back
                    ' sketch on its own appears without a header.
                    If Not File.Exists(sImageName) Then GoTo NextName
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div><img src=""images/grdGold.png""class=""center""alt="""""" /></div>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textHeader"">Style Sketches</div>" & vbNewLine
                    sBodyText = sBodyText & "<div><img src=""images/grdGold.png""class=""center""alt="""""" /></div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
                    ' The bitmap is loaded only to read its pixel size for the width and height
                    ' attributes. Disposing it right afterwards releases the lock GDI+ keeps on an
                    ' image file it has loaded.
                    Dim objBitmap As Bitmap = New Bitmap(sImageName)

                    sImageTitle = "Front View"
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    bRowOpen = True
                    sBodyText = sBodyText & "<td colspan=""1"">" & vbNewLine
                    ' iScale stays 1 here, so a 640 by 480 sketch is written as width 640 and
                    ' height 480. The src attribute is the full local file path.
                    sBodyText = sBodyText & "<div><img src=""" & sImageName & """alt="""" width=""" & objBitmap.Width / iScale & """ height=""" & objBitmap.Height / iScale & """ /></div>" & vbNewLine
                    objBitmap.Dispose()
                    sBodyText = sBodyText & "<div class=""textImage"">" & sImageTitle & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
NextName:
                    '--> Add back image to table
                    If gbOpenStyle Then
                        sImageName = sDrawingDir & udtStyle.StyleName & "_Back.png"
                    Else '--> From catalog preview screen, form save screen or form print screen
                        sImageName = sDrawingDir & "Temp_Back.png"
                    End If

                    ' A missing back sketch jumps to NextPage, where a row left open is closed.
                    If Not File.Exists(sImageName) Then GoTo NextPage
                    objBitmap = New Bitmap(sImageName)

                    sImageTitle = "Back View"
                    ' Reached only when the front sketch was missing, so the back sketch starts
                    ' its own row.
                    If Not bRowOpen Then
                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        bRowOpen = True
                    End If
                    sBodyText = sBodyText & "<td colspan=""1"">" & vbNewLine
                    sBodyText = sBodyText & "<div><img src=""" & sImageName & """alt="""" width=""" & objBitmap.Width / iScale & """ height=""" & objBitmap.Height / iScale & """ /></div>" & vbNewLine
                    objBitmap.Dispose()
                    sBodyText = sBodyText & "<div class=""textImage"">" & sImageTitle & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
NextPage:
                    ' Closes the row if either sketch was written. If neither file exists, this
                    ' section appends nothing at all.
                    If bRowOpen Then
                        sBodyText = sBodyText & "</tr>" & vbNewLine
                    End If
            End Select

        Catch ex As Exception
            ' The failure is reported without a dialog. Whatever was appended to sBodyText before
            ' the error stays there.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Appends a Style Images header row and one row for each stored garment photo found in the
    ''' garment type's Photos folder under the reports path.
    ''' </summary>
    Private Sub LoadStylePics()
        '-----------------------------------------------------------------------------
        ' Purpose   : Creates table with style pics and creates body text to add to webpage
        ' Inputs    : 
        ' Returns   : Creates style information table in HTML
        ' Date      : 9/28/2018
        ' Revisions :
        '-----------------------------------------------------------------------------
        Dim sBaseGarmentType As String = GetGarmentTypeForSave(giGarmentType)
        Dim sStyleImages As String = ""
        Dim sReportsDir As String = ""

        '--> Full path to style photo folder
        GetReportsFilePath("Summary", sReportsDir, sImagePath)
        sStyleImages = sReportsDir & GetGarmentTypeForSave(giGarmentType) & "\Photos\"

        Try
            '--> Checking to see if any garment image has a value
            If udtStyle.FrontView = "" And udtStyle.BackView = "" And udtStyle.SideView = "" Then Exit Sub
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div><img src=""images/grdGold.png""class=""center""alt="""""" /></div>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textHeader"">Style Images</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            ' A name that does not resolve to an existing file is skipped without notice, but the
            ' header row stays. sImageTitle is set before each call, although PlaceImageBelow
            ' writes no title.
            If udtStyle.FrontView <> "" Then
                sImageName = sStyleImages & udtStyle.FrontView
                sImageTitle = "Front View"
                If File.Exists(sImageName) Then PlaceImageBelow(sImageName)
            End If
            If udtStyle.BackView <> "" Then
                sImageName = sStyleImages & udtStyle.BackView
                sImageTitle = "Side View"
                If File.Exists(sImageName) Then PlaceImageBelow(sImageName)
            End If
            If udtStyle.SideView <> "" Then
                sImageName = sStyleImages & udtStyle.SideView
                sImageTitle = "Back View"
                If File.Exists(sImageName) Then PlaceImageBelow(sImageName)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Appends a Body Photos header and one row for each body measurement photo found in the
    ''' Charts\Photos folder under gsSystemPath.
    ''' </summary>
    Private Sub LoadMeasPics()
        '-----------------------------------------------------------------------------
        ' Purpose   : Creates table with measurement pics and creates body text to add to webpage
        ' Inputs    : 
        ' Returns   : Creates measurement pic table in HTML
        ' Date      : 9/28/2018
        ' Revisions : 
        '-----------------------------------------------------------------------------

        Try
            '-> Checking to see if any body image has a value
            If udtMeas.Photo1 = "" And udtMeas.Photo2 = "" And udtMeas.Photo3 = "" Then Exit Sub
            ' sBorderImage and sImagePath are shared, so they keep these body-photo values after
            ' the sub returns.
            sBorderImage = "images/grdBlue.png"

            sImagePath = gsSystemPath & "\Charts\" & "Photos\"
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textHeader"">Body Photos</div>" & vbNewLine
            sBodyText = sBodyText & "<div><img src=""" & sBorderImage & """class=""center""alt="""""" /></div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            ' Photos are added in the order Photo1, Photo2, Photo3, and each becomes its own row
            ' beneath the previous one.
            If udtMeas.Photo1 <> "" Then
                sImageName = sImagePath & udtMeas.Photo1
                sImageTitle = "Front View"
                If File.Exists(sImageName) Then PlaceImageBelow(sImageName)
            End If
            If udtMeas.Photo2 <> "" Then
                sImageName = sImagePath & udtMeas.Photo2
                sImageTitle = "Side View"
                If File.Exists(sImageName) Then PlaceImageBelow(sImageName)
            End If
            If udtMeas.Photo3 <> "" Then
                sImageName = sImagePath & udtMeas.Photo3
                sImageTitle = "Back View"
                If File.Exists(sImageName) Then PlaceImageBelow(sImageName)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Appends a green divider row and then a centred image row. A wide image is shrunk so that its
    ''' width never goes over 500 pixels.
    ''' </summary>
    Private Sub PlaceImageBelow(sImageName As String)
        '-----------------------------------------------------------------------------
        ' Purpose   : Adds a style image to table for catalog
        ' Inputs    : String sImageName - style image file name
        ' Returns   : Creates style information table in HTML
        ' Date      : 9/28/2018
        ' Revisions :
        '-----------------------------------------------------------------------------
        Dim iScale As Double = 1

        ' The callers already check that the file exists. This guard stops the sub from throwing
        ' when it is called directly with a missing file.
        If Not File.Exists(sImageName) Then Exit Sub
        Dim objBitmap As Bitmap = New Bitmap(sImageName)

        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=""3"">" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""images/grdGreen.png""class=""center""alt="""""" /></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' (w - 500) / 500 + 1 equals w / 500, so a wide image is shrunk to 500 pixels wide and
        ' keeps its aspect ratio. A 1000 by 800 image gives iScale 2 and ends up 500 by 400, and a
        ' 750 by 600 image gives 1.5 and also ends up 500 by 400.
        If objBitmap.Width > 500 Then iScale = (objBitmap.Width - 500) / 500 + 1
        sBodyText = sBodyText & "<td align=""center"">" & vbNewLine
        ' CInt rounds each size to a whole pixel. For example, 1001 by 333 gives iScale 2.002, so
        ' the width is 500 and the height rounds from 166.33 to 166.
        sBodyText = sBodyText & "<div><img src=""" & sImageName & """class=""center""alt="""" width=""" & CInt(objBitmap.Width / iScale) & """ height=""" & CInt(objBitmap.Height / iScale) & """ /></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine
        objBitmap.Dispose()

    End Sub
    ''' <summary>
    ''' Writes catalog.htm, which holds a title row, a border row and one row for each saved style
    ''' file.
    ''' </summary>
    Friend Sub GenerateCatalogHTML()
        '-----------------------------------------------------------------------------
        ' Purpose   : Lists all styles to catalog webpage
        ' Inputs    : 
        ' Returns   : Populates 2 column table with all styles
        ' Date      : 9/25/2019
        ' Revisions : 9/25/19
        '-----------------------------------------------------------------------------
        Dim objWriter As StreamWriter

        ' Clearing the string discards any earlier report text, because LoadStyleCatalog appends
        ' to this same shared string.
        sBodyText = ""
        sBorderImage = "images/grdBlueLg.png"

        sBodyText = sBodyText & "<!doctype html>" & vbNewLine
        sBodyText = sBodyText & "<html>" & vbNewLine
        sBodyText = sBodyText & "<head>" & vbNewLine
        sBodyText = sBodyText & "<title>Style Catalog</title>" & vbNewLine
        sBodyText = sBodyText & "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbNewLine
        sBodyText = sBodyText & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbNewLine
        sBodyText = sBodyText & "<link href=catalog.css rel=""stylesheet"" type=""text/css"">" & vbNewLine
        sBodyText = sBodyText & "</head>" & vbNewLine

        sBodyText = sBodyText & "<body>" & vbNewLine
        sBodyText = sBodyText & "<table>" & vbNewLine
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td class=""textHeader"" colspan=""4"">" & vbNewLine
        sBodyText = sBodyText & "<div class=""textHeader"" colspan=""2"">Style Catalog</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The border row and the style rows must be appended here, after the title row and before
        ' the closing table tag.
        PlaceBorderImage("images/grdBlueLg.png")
        ' sBodyText is passed ByRef, so LoadStyleCatalog appends straight into the shared page
        ' text.
        LoadStyleCatalog(sBodyText)

        sBodyText = sBodyText & "</table>"
        sBodyText = sBodyText & "</body>"
        sBodyText = sBodyText & "</html>"

        ' Overwrites catalog.htm on every call, and Finally closes the file even if the write
        ' fails.
        objWriter = New StreamWriter(gsSystemPath & "\Contents\HTML\catalog.htm", False)
        Try
            objWriter.WriteLine(sBodyText)
        Finally
            objWriter.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Appends a row spanning four columns that holds the given image and serves as a divider in
    ''' the catalog table.
    ''' </summary>
    Private Sub PlaceBorderImage(sImageName As String)
        '-----------------------------------------------------------------------------
        ' Purpose   : Adds a border to table for catalog
        ' Inputs    : String sImageName - border image file name
        ' Returns   : Creates catalog image table in HTML
        ' Date      : 11/13/2014
        ' Revisions :
        '-----------------------------------------------------------------------------
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=""4"">" & vbNewLine
        sBodyText = sBodyText & "<div><img src=""" & sImageName & """class=""center""alt="""""" /></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

    End Sub
    ''' <summary>
    ''' Adds a row to the catalog for each style saved for the current body type: the .pat files that
    ''' modSaveFiles writes under Patterns\<Women|Men|Children>\FitGarments\.
    ''' </summary>
    Friend Sub LoadStyleCatalog(ByRef sBody As String)
        ' BodyType 1 maps to Men and 2 maps to Children. Any other value, including 0, falls back
        ' to Women.
        Dim sBodyFolder As String = "Women"
        Select Case udtGlobal.BodyType
            Case 1
                sBodyFolder = "Men"
            Case 2
                sBodyFolder = "Children"
        End Select
        Dim sFolder As String = gsSystemPath & "\Patterns\" & sBodyFolder & "\" & GetGarmentTypeForSave(giGarmentType) & "\"
        ' If the folder is missing, sBody is left unchanged and the catalog shows only its title
        ' and border rows.
        If Not Directory.Exists(sFolder) Then Exit Sub
        ' Only files ending in .pat are listed, one row each, named by the file name without its
        ' extension. The row order is whatever Directory.GetFiles returns, which is not guaranteed
        ' to be sorted.
        For Each sFile As String In Directory.GetFiles(sFolder, "*.pat")
            sBody = sBody & "<tr>" & vbNewLine
            sBody = sBody & "<td class=""text"" colspan=""4"">" & Path.GetFileNameWithoutExtension(sFile) & "</td>" & vbNewLine
            sBody = sBody & "</tr>" & vbNewLine
        Next
    End Sub
End Module
