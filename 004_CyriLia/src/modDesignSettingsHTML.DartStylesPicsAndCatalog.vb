' Builds HTML report pages for a garment style by appending markup to the shared module-level
' string sBodyText and then writing that string to a file. GenerateCatalogHTML and
' AccesoriesDesignSettingsHTML each clear the buffer, write the document head and an opening
' table, call helpers that add table rows, close the document and save it under
' gsSystemPath\Contents\HTML, replacing any earlier file. DartStylesHTML, LoadTechDrawings,
' LoadStylePics, LoadMeasPics and PlaceBorderImage only append rows, so they rely on a caller
' having already opened a table with a matching column count. The helpers also share sBorderImage,
' sImageName, sImageTitle and sImagePath, so the value a later step sees depends on which helper
' last set it.
Imports System.IO
Imports System.Reflection.MethodBase
Partial Module modDesignSettingsHTML

    '---------------------------------------------------------------------
    'Function:  DartStylesHTML()
    'Param:     None
    'Returns:   Writes Dart information to the summary file.
    'Called By: PrintStyleSummary()
    '           frmSave.sbCloseStyle
    '---------------------------------------------------------------------
    Friend Sub DartStylesHTML()

        ' Setting the gold divider here also leaves sBorderImage gold for any later step that
        ' reads it without resetting it.
        sBorderImage = "images/grdGold.png"

        ' Every row in this method either spans two cells or splits into two, so the rows must be
        ' appended inside a two-column table that the caller has opened and will close.
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div><img src=""" & sBorderImage & """" & "class=""center""" & "alt=" & """" & """" & """ /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div class=""textTabs"" colspan=""2"">" & "Darts" & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' The Front and Back dart rows print the text forms held in udtStyleText, while the torso
        ' dart count rows below print the numeric fields of udtStyle directly.
        sBodyText &= "<div class=""textLabel"">" & "Front Darts:" & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.FDarts & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">" & "Back Darts:" & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyleText.BDarts & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">" & "Front Torso Darts:" & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyle.NumFTorsoDarts & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">" & "Back Torso Darts:" & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textData"">" & udtStyle.NumBTorsoDarts & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' The upper and lower front dart lengths are written only when FDarts is neither 0 nor 15
        ' and at least one front torso dart exists; for example, FDarts 3 with NumFTorsoDarts 0
        ' prints neither length row.
        Select Case udtStyle.FDarts
            'Shoulder darts, Princess Seam, In Shoulder, Midshouder or Straight darts
            'Everything accept No darts and TakeIn Back Shoulder or TakeOut Shoulder
            Case 0, 15    'No Darts, TakeIn or TakeOut

            Case Else 'Everything else has front darts
                If udtStyle.NumFTorsoDarts > 0 Then
                    sBodyText &= "<tr>" & vbNewLine
                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=""textLabel"">" & "Upper Front Dart Length:" & "</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine
                    sBodyText &= "<td>" & vbNewLine
                    ' Each measurement is multiplied by udtGlobal.dUnits and rounded to
                    ' udtGlobal.RoundUnits decimal places. For example, a stored 3.14 with a
                    ' factor of 2 and 1 decimal place prints 6.3. Math.Round on a Double rounds
                    ' values that fall exactly midway to the even digit.
                    sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine
                    sBodyText &= "</tr>" & vbNewLine
                    sBodyText &= "<tr>" & vbNewLine
                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=""textLabel"">" & "Lower Front Dart Length:" & "</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine
                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine
                    sBodyText &= "</tr>" & vbNewLine
                End If

        End Select

        ' The back upper and lower lengths follow the same rule as the front ones, except that
        ' only BDarts 0 is excluded.
        Select Case udtStyle.BDarts
            Case 0 'No Darts

            Case Else
                If udtStyle.NumBTorsoDarts > 0 Then
                    sBodyText &= "<tr>" & vbNewLine
                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=""textLabel"">" & "Upper Back Dart Length:" & "</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine
                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine
                    sBodyText &= "</tr>" & vbNewLine
                    sBodyText &= "<tr>" & vbNewLine
                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=""textLabel"">" & "Lower Back Dart Length:" & "</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine
                    sBodyText &= "<td>" & vbNewLine
                    sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText &= "</td>" & vbNewLine
                    sBodyText &= "</tr>" & vbNewLine
                End If
        End Select

        ' The back shoulder length depends only on BDarts being non-zero, so it is printed even
        ' when NumBTorsoDarts is 0.
        Select Case udtStyle.BDarts
            Case 0
                'Do nothing

            Case Else
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">" & "Back Shoulder Dart Length:" & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
        End Select

        ' Unlike the front length block above, value 15 is not excluded here. A style with FDarts
        ' 15 therefore shows Dart Override but no front dart lengths.
        Select Case udtStyle.FDarts
            Case 0 'No Darts
                'No display
            Case Else
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">" & "Dart Override:" & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
        End Select

        ' This test uses greater than zero, while the Case Else blocks above accept any non-zero
        ' value. A negative FDarts would therefore show Dart Override but not the bust point rows.
        If udtStyle.FDarts > 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">" & "Bust Pt Vertical:" & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            ' The bust point values come from the body measurements in udtMeas rather than from
            ' the style settings, and they use the same scaling and rounding as the dart lengths.
            sBodyText &= "<div class=""textData"">" & Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">" & "Bust Pt Horizontal:" & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine
        End If

        ' The shoulder dart position is written only for the two front dart values 1 and 10; every
        ' other value, including 0, adds nothing.
        Select Case udtStyle.FDarts
            Case 1, 10
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">" & "Shoulder Dart Position:" & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
        End Select

        ' The first back dart position depends only on the back torso dart count and ignores
        ' BDarts, unlike the back length rows above.
        If udtStyle.NumBTorsoDarts > 0 Then
            sBodyText &= "<tr>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textLabel"">" & "First Back Dart Position:" & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "<td>" & vbNewLine
            sBodyText &= "<div class=""textData"">" & Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText &= "</td>" & vbNewLine
            sBodyText &= "</tr>" & vbNewLine

        End If


    End Sub
    '------------------------------------------------------------------------
    ' Function:  LoadTechDrawings()
    ' Purpose:   This function loads the Style Specs images in the Catalog
    '            and Summary reports.
    ' Parameters: None
    ' Called By:
    '   GenerateCatalogHTML
    '   sbPrintStyleSummary
    ' Created:   03/15/2005
    'Revisions:  2/17/09 location of images changed
    '------------------------------------------------------------------------
    Private Sub LoadTechDrawings()
        ' dSize divides the pixel width and height written into the img tags. At 1.0 each sketch
        ' is shown at its natural pixel size, and 2.0 would halve both dimensions.
        Dim dSize As Double = 1.0#
        Dim sReportsPath As String = ""

        Dim sStylePath As String = ""
        ' An open style reads its sketches from the garment-type Images folder under the reports
        ' path that GetReportsFilePath supplies; otherwise the unsaved sketches in
        ' udtImagePath.Temp are used.
        If gbOpenStyle Then
            GetReportsFilePath("Summary", sReportsPath, sStylePath)
            ' Whatever GetReportsFilePath left in sStylePath is replaced here; only sReportsPath
            ' from that call is used.
            sStylePath = sReportsPath & GetGarmentTypeForSave(giGarmentType) & "\Images\"

        Else
            sStylePath = udtImagePath.Temp
        End If

        Try
            'Image of the style drawings from the Technical Drawing of the
            'current style

            Select Case gsFormFlag
                ' Any other form flag writes nothing, so this Select also guards callers that do
                ' not check gsFormFlag themselves.
                Case "frmCatalog", "frmPrint", "frmSave"
                    ' bRowOpen records whether a tr has been opened. This lets the back sketch
                    ' share the front sketch's row or open its own, and ensures the closing tr is
                    ' written once or not at all.
                    Dim bRowOpen As Boolean = False
                    If gbOpenStyle Then
                        ' Open styles use StyleName_Front.png and unsaved styles use
                        ' Temp_Front.png, in the folder chosen above.
                        sImageName = sStylePath & udtStyle.StyleName & "_Front.png"
                    Else
                        sImageName = sStylePath & "Temp_Front.png"
                    End If
                    ' The Style Sketches heading is written only when the front sketch exists, so
                    ' a style with only a back sketch gets its image row without a heading.
                    If File.Exists(sImageName) Then

                        sBodyText &= "<tr>" & vbNewLine
                        sBodyText &= "<td>" & vbNewLine
                        sBodyText &= "<div><img src=""images/grdGold.png""" & "class=""center""" & "alt=" & """" & """" & """ /></div>" & vbNewLine
                        sBodyText &= "<div class=""textHeader"">" & "Style Sketches" & "</div>" & vbNewLine
                        sBodyText &= "<div><img src=""images/grdGold.png""" & "class=""center""" & "alt=" & """" & """" & """ /></div>" & vbNewLine
                        sBodyText &= "</td>" & vbNewLine
                        sBodyText &= "</tr>" & vbNewLine
                        ' The bitmap is loaded only to read its dimensions and is disposed
                        ' straight afterwards, which releases the lock GDI+ holds on the file
                        ' while the Bitmap is alive.
                        Dim imgTech As Bitmap = New Bitmap(sImageName)
                        sImageTitle = "Front View"
                        sBodyText &= "<tr>" & vbNewLine
                        bRowOpen = True
                        sBodyText &= "<td colspan=" & """" & "1" & """" & ">" & vbNewLine
                        ' The src attribute receives the full file-system path in sImageName, not
                        ' a path relative to the HTML folder.
                        sBodyText &= "<div><img src=""" & sImageName & """" & "alt=" & """""" & " width=" & """" & imgTech.Width / dSize & """" & " height=" & """" & imgTech.Height / dSize & """" & " /></div>" & vbNewLine
                        imgTech.Dispose()
                        sBodyText &= "<div class=""textImage"">" & sImageTitle & "</div>" & vbNewLine
                        sBodyText &= "</td>" & vbNewLine
                    End If
                    ' The back sketch uses the same naming as the front, with _Back.png or
                    ' Temp_Back.png.
                    If gbOpenStyle Then
                        sImageName = sStylePath & udtStyle.StyleName & "_Back.png"
                    Else
                        sImageName = sStylePath & "Temp_Back.png"
                    End If
                    ' A missing sketch file is simply skipped, because File.Exists returns False
                    ' rather than throwing for an absent or invalid path.
                    If File.Exists(sImageName) Then
                        Dim imgTech As Bitmap = New Bitmap(sImageName)
                        sImageTitle = "Back View"
                        If Not bRowOpen Then
                            sBodyText &= "<tr>" & vbNewLine
                            bRowOpen = True
                        End If
                        sBodyText &= "<td colspan=" & """" & "1" & """" & ">" & vbNewLine
                        sBodyText &= "<div><img src=""" & sImageName & """" & "alt=" & """""" & " width=" & """" & imgTech.Width / dSize & """" & " height=" & """" & imgTech.Height / dSize & """" & " /></div>" & vbNewLine
                        imgTech.Dispose()
                        sBodyText &= "<div class=""textImage"">" & sImageTitle & "</div>" & vbNewLine
                        sBodyText &= "</td>" & vbNewLine
                    End If
                    ' When neither sketch is present, no row is emitted and the surrounding table
                    ' stays empty.
                    If bRowOpen Then
                        sBodyText &= "</tr>" & vbNewLine
                    End If
            End Select

        Catch ex As Exception
            'Do not show error if technical drawings are missing
            Dim sSource As String = GetCurrentMethod.Name
            ' Errors such as an unreadable image are logged through GeneralErrorNoDialog rather
            ' than shown to the user, and any markup already appended stays in sBodyText.
            GeneralErrorNoDialog(sSource, ex)
        End Try

    End Sub
    '---------------------------------------------------------------------
    'Function:  LoadStylePics()
    'Param:     None
    'Returns:   Writes style photos to the summary file.
    'Called By: GenerateCatalogHTML
    '           PrintStyleSummary
    'Created:   10/05 - New function to print two photos
    'Revisions: 10/10 changed front and back of photos to
    '           match Page Designer.
    '           3/5/12 - removed gbSummaryImage
    '---------------------------------------------------------------------
    Private Sub LoadStylePics()
        Dim sGarmentType As String = GetGarmentTypeForSave(giGarmentType)
        'Set image path for Style pictures
        Dim photoPath As String = ""
        Dim sReportsPath As String = ""

        ' GetReportsFilePath receives the shared sImagePath as its third argument. The photos are
        ' then read from the garment-type Photos folder under the returned reports path.
        GetReportsFilePath("Summary", sReportsPath, sImagePath)
        photoPath = sReportsPath & GetGarmentTypeForSave(giGarmentType) & "\Photos\"

        Try
            ' The Style Images heading is written whenever any of the three names is non-empty,
            ' even if none of the files turns out to exist.
            If udtStyle.FrontView <> "" Or udtStyle.BackView <> "" Or udtStyle.SideView <> "" Then
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div><img src=""images/grdGold.png""" & "class=""center""" & "alt=" & """" & """" & """ /></div>" & vbNewLine
                sBodyText &= "<div class=""textHeader"">" & "Style Images" & "</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
                ' Before each PlaceImageBelow call, the shared sImageName and sImageTitle are set.
                ' PlaceImageBelow is handed the file name, while the caption travels through
                ' sImageTitle.
                If udtStyle.FrontView <> "" Then
                    sImageName = photoPath & udtStyle.FrontView
                    sImageTitle = "Front View"
                    If File.Exists(sImageName) Then
                        PlaceImageBelow(sImageName)
                    End If
                End If
                If udtStyle.BackView <> "" Then
                    sImageName = photoPath & udtStyle.BackView
                    ' Here the BackView photo is captioned Side View, and further down the
                    ' SideView photo is captioned Back View.
                    sImageTitle = "Side View"
                    If File.Exists(sImageName) Then
                        PlaceImageBelow(sImageName)
                    End If
                End If
                If udtStyle.SideView <> "" Then
                    sImageName = photoPath & udtStyle.SideView
                    sImageTitle = "Back View"
                    If File.Exists(sImageName) Then
                        PlaceImageBelow(sImageName)
                    End If
                End If
            End If
        Catch ex As System.Exception
            'Do not show error if Style image is missing
            Dim sSource As String = GetCurrentMethod.Name
            ' As in the sketch loader, failures are logged without a dialog and leave any rows
            ' already appended in place.
            GeneralErrorNoDialog(sSource, ex)
        End Try
    End Sub
    '------------------------------------------------------------------------
    ' Function:  LoadMeasPics()
    ' Purpose:   Writes the body measurement photos.
    '
    ' Parameters: None
    ' Called By:
    '   GenerateCatalogHTML
    ' Created:   03/15/2005
    ' Revisions: 04/02/2005 moved Description read to Read Style.
    '            3/15/06 Changed path of Photos to Charts\Photos
    '            2/22/10 Removed gbSummaryImage
    '------------------------------------------------------------------------
    Private Sub LoadMeasPics()

        Try
            ' The three body photos come from udtMeas and are read from Charts\Photos under
            ' gsSystemPath, not from the reports folder used for the style images.
            If udtMeas.Photo1 <> "" Or udtMeas.Photo2 <> "" Or udtMeas.Photo3 <> "" Then
                ' This sets the shared sBorderImage to the blue divider and sImagePath to the
                ' measurement photo folder, and both keep these values after the method returns.
                sBorderImage = "images/grdBlue.png"
                sImagePath = gsSystemPath & "\Charts\Photos\"
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td>" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """" & "class=""center""" & "alt=" & """" & """" & """ /></div>" & vbNewLine
                sBodyText &= "<div class=""textHeader"">" & "Body Photos" & "</div>" & vbNewLine
                sBodyText &= "<div><img src=""" & sBorderImage & """" & "class=""center""" & "alt=" & """" & """" & """ /></div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
                ' Photo1, Photo2 and Photo3 are captioned Front, Side and Back View in that order.
                ' An empty name or a missing file skips that photo silently.
                If udtMeas.Photo1 <> "" Then
                    sImageName = sImagePath & udtMeas.Photo1
                    sImageTitle = "Front View"
                    If File.Exists(sImageName) Then
                        PlaceImageBelow(sImageName)
                    End If
                End If
                If udtMeas.Photo2 <> "" Then
                    sImageName = sImagePath & udtMeas.Photo2
                    sImageTitle = "Side View"
                    If File.Exists(sImageName) Then
                        PlaceImageBelow(sImageName)
                    End If
                End If
                If udtMeas.Photo3 <> "" Then
                    sImageName = sImagePath & udtMeas.Photo3
                    sImageTitle = "Back View"
                    If File.Exists(sImageName) Then
                        PlaceImageBelow(sImageName)
                    End If
                End If
            End If
        Catch ex As System.Exception
            'Do not show error if Measurement image is missing
            Dim sSource As String = GetCurrentMethod.Name
            ' Errors are logged without a dialog and do not stop the caller.
            GeneralErrorNoDialog(sSource, ex)
        End Try
    End Sub
    '------------------------------------------------------------------------
    ' Function:  GenerateCatalogHTML()
    ' Purpose:   Writes the style catalog page.
    '
    ' Parameters: None
    '
    ' Created:    10/09
    ' Revisions:  No revisions
    '-----------------------------------------------------------------------
    Friend Sub GenerateCatalogHTML()
        'Create the body text with data from the style
        'Erase any old text
        sBodyText = ""
        'Save the image name and start the body
        sBorderImage = "images/grdBlueLg.png"

        ' The buffer was cleared just above, so the catalog page always starts from an empty
        ' document. Its table uses four columns, matching the colspan of 4 in PlaceBorderImage.
        sBodyText &= "<!doctype html>" & vbNewLine
        sBodyText &= "<html>" & vbNewLine
        sBodyText &= "<head>" & vbNewLine
        sBodyText &= "<title>Style Catalog</title>" & vbNewLine
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbNewLine
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbNewLine
        ' The href for catalog.css is relative to the saved page, so the stylesheet is resolved
        ' from the same Contents\HTML folder as catalog.htm.
        sBodyText &= "<link href=catalog.css rel=""stylesheet"" type=""text/css"">" & vbNewLine
        sBodyText &= "</head>" & vbNewLine
        sBodyText &= "<body>" & vbNewLine
        sBodyText &= "<table>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td class=""textHeader"" colspan=""4"">" & vbNewLine
        sBodyText &= "<div class=""textHeader"" colspan=""2"">" & "Style Catalog" & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        'Place border image
        PlaceBorderImage("images/grdBlueLg.png")

        'Add style information 
        LoadStyleCatalog(sBodyText)

        ' The closing tags are appended without line breaks; WriteLine below adds the only
        ' trailing newline.
        sBodyText &= "</table>"
        sBodyText &= "</body>"
        sBodyText &= "</html>"


        ' Passing False for append makes StreamWriter create or overwrite catalog.htm, and its
        ' default UTF-8 encoding matches the charset declared in the head. The Using block closes
        ' the file even if the write throws.
        Using HTMLFile As StreamWriter = New StreamWriter(gsSystemPath & "\Contents\HTML\" & "catalog.htm", False)
            ' Output to HTML file.
            Dim line As String = sBodyText
            HTMLFile.WriteLine(line)

        End Using

    End Sub
    ''' <summary>
    ''' Appends a full-width divider row holding the given image; the colspan of 4 suits the
    ''' four-column catalog table.
    ''' </summary>
    Private Sub PlaceBorderImage(ByVal sImageName As String)

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""4"">" & vbNewLine
        sBodyText &= "<div><img src=""" & sImageName & """" & "class=""center""" & "alt=" & """" & """" & """ /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

    End Sub
    '---------------------------------------------------------------------
    'Function:  AccesoriesDesignSettingsHTML()
    'Param:     None
    'Returns:   Writes the accessory style summary file.
    'Called By: PrintStyleSummary()
    '           frmSave.sbCloseStyle
    'Created: 09/10  Based on AccessoryDesignSettings
    'Revisions: 3/5/13 order of Descriptions changed 
    '           3/5/14 Added Description movedto  Comments section
    '---------------------------------------------------------------------
    Friend Sub AccesoriesDesignSettingsHTML()
        ' These two shared settings feed the img and link tags below; sBorderImage is reset to
        ' gray before the footer.
        sBorderImage = "images/grdBlue.png"
        sCSSFile = "summary.css"

        'Create the body text with data from the style
        'Erase any old text
        sBodyText = ""
        'Save the image name and start the body
        sBodyText &= "<!doctype html>" & vbNewLine
        sBodyText &= "<html>" & vbNewLine
        sBodyText &= "<head>" & vbNewLine
        ' The page title uses udtStyle.StyleName, while the visible heading below uses
        ' udtStyleText.UStyle.
        sBodyText &= "<title>Style Summary: " & udtStyle.StyleName & "</title>" & vbNewLine
        sBodyText &= "<meta http-equiv=""X-UA-Compatible"" content=""IE=edge,chrome=1"" >" & vbNewLine
        sBodyText &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbNewLine
        sBodyText &= "<link href=""" & sCSSFile & """" & " rel=""stylesheet"" type=""text/css"">" & vbNewLine
        sBodyText &= "</head>" & vbNewLine
        sBodyText &= "<body>" & vbNewLine
        sBodyText &= "<table>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div>&nbsp;</div>" & vbNewLine
        sBodyText &= "<div class=""textHeader"">" & "Style Summary: " & udtStyleText.UStyle & "</div>" & vbNewLine
        sBodyText &= "<div>&nbsp;</div>" & vbNewLine
        sBodyText &= "<div><img src=""" & sBorderImage & """" & "class=""center""" & "alt=" & """" & """" & """ /></div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">" & "Date:" & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' Today has no time part, so Visual Basic's date-to-string conversion gives only the date,
        ' formatted for the current culture's regional settings.
        sBodyText &= "<div class=""textData"">" & Today & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div class=""textLabel"">" & "Units:" & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        ' A units value other than 0 or 1 leaves the data cell empty, but the row is still closed
        ' correctly.
        Select Case udtGlobal.iUnits
            Case 0 'inches
                sBodyText &= "<div class=""textData"">" & "Inches" & "</div>" & vbNewLine
            Case 1 'Centimeters
                sBodyText &= "<div class=""textData"">" & "Centimeters" & "</div>" & vbNewLine
        End Select
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine

        ' SeamsAndEaseHTML and AccessoryDesignSettings append their rows into the two-column table
        ' opened above, before that table is closed.
        SeamsAndEaseHTML(9)
        AccessoryDesignSettings()

        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td>" & vbNewLine
        sBodyText &= "<div>&nbsp;</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        ' The first table closes here. Each later section opens and closes its own table, so a
        ' section can be left out without leaving the markup unbalanced.
        sBodyText &= "</table>" & vbNewLine

        'Write text boxes if they contain text.
        If udtStyle.Description <> "" Or udtStyle.Notes <> "" Then

            sBodyText &= "<table>" & vbNewLine
            If udtStyle.Description <> "" Then
                sBodyText &= "<tr align=""left"">"
                sBodyText &= "<td class=""textNotes"" colspan=""2"">"
                sBodyText &= "<div>&nbsp;</div>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">" & "&nbsp;&nbsp;&nbsp;&nbsp;" & "Style Description:" & "</div>" & vbNewLine
                sBodyText &= "<br />"
                sBodyText &= "&nbsp;&nbsp;" & udtStyle.Description & "<br />"
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            End If
            If udtStyle.Notes <> "" Then
                sBodyText &= "<tr align=""left"">"
                sBodyText &= "<td class=""textNotes"" colspan=""2"">"
                sBodyText &= "<div>&nbsp;</div>" & vbNewLine
                sBodyText &= "<div class=""textLabel"">" & "&nbsp;&nbsp;&nbsp;&nbsp;" & "Notes:" & "</div>" & vbNewLine
                sBodyText &= "<br />"
                sBodyText &= "&nbsp;&nbsp;" & udtStyle.Notes & "<br />"
                sBodyText &= "<div>&nbsp;</div>" & vbNewLine
                sBodyText &= "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            End If

            sBodyText &= "</table>" & vbNewLine

        End If


        ' LoadTechDrawings repeats this same form check, so this outer test only decides whether
        ' the wrapping table tags are written.
        Select Case gsFormFlag
            'Is called by  Catalog , frmPrint Summary options or Close Style
            Case "frmCatalog", "frmPrint", "frmSave"
                sBodyText &= "<table>" & vbNewLine
                LoadTechDrawings()
                sBodyText &= "</table>" & vbNewLine
        End Select

        'Check for style pictures.
        If udtStyle.FrontView <> "" Or udtStyle.BackView <> "" Or udtStyle.SideView <> "" Then
            ' LoadStylePics makes the same three-field test internally; repeating it here prevents
            ' an empty table from being written when the style has no photos.
            sBodyText &= "<table>" & vbNewLine
            LoadStylePics()
            sBodyText &= "</table>" & vbNewLine
        End If

        'Place border image
        sBorderImage = "images/grdGray.png"

        sBodyText &= "<table>" & vbNewLine
        sBodyText &= "<tr>" & vbNewLine
        sBodyText &= "<td colspan=""2"">" & vbNewLine
        sBodyText &= "<div><img src=""" & sBorderImage & """" & "class=""center""" & "alt=" & """" & """" & """ /></div>" & vbNewLine
        sBodyText &= "<div class=""textFooter"">" & "Copyright: 1995-Present Contoso Ltd." & "</div>" & vbNewLine
        sBodyText &= "</td>" & vbNewLine
        sBodyText &= "</tr>" & vbNewLine
        sBodyText &= "</table>" & vbNewLine

        sBodyText &= "</body>" & vbNewLine
        sBodyText &= "</html>" & vbNewLine

        ' Summary.htm is overwritten on each call, in the same folder as catalog.htm, so running
        ' this for another style replaces the previous summary.
        Using HTMLFile As StreamWriter = New StreamWriter(gsSystemPath & "\Contents\HTML\" & "Summary.htm", False)
            ' Output to HTML file.
            Dim line As String = sBodyText
            HTMLFile.WriteLine(line)

        End Using

    End Sub


End Module
