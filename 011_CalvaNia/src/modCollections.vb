' Builds a static HTML catalog page of licensed collections from the SQL Server Compact database
' and writes it to the file named by gsCollectionsHTML. GenerateCollectionsHTML clears the
' module-level sBodyText, appends the page head and a title row, and then calls PlaceBorderImage
' and LoadCollectionsCatalogMainStyles in that order, because both append to the same buffer. The
' loaders read the Collections table, skip rows that fail IsLicensed, and lay the cells out in
' table rows. Each image link calls window.external.getstylename in the hosting browser control.
' The finished string is written out in one call.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.IO.Directory
Imports System.Data.SqlServerCe
Imports CalvaNia.modErrorCodes
Imports CalvaNia.modGlobals

Module modCollections
    ''' <summary>
    ''' Shared HTML buffer: PlaceBorderImage appends to it directly, and GenerateCollectionsHTML
    ''' passes it ByRef to LoadCollectionsCatalogMainStyles, so both build one document.
    ''' </summary>
    Dim sBodyText As String
    Private ReadOnly sMsg As String = ""
    Private ReadOnly iResponse As Integer = 0

    ''' <summary>
    ''' Appends one cell per licensed collection, two cells to a table row, each with a clickable
    ''' image at natural size and a description.
    ''' </summary>
    Friend Sub LoadCollectionsCatalogMainStyles(ByRef sBodyText As String)

        Dim sImage As String = ""
        Dim sFilePath As String = ""
        Dim iCount As Integer = 0
        Dim sng As Double = 1
        Dim iRow As Integer = 0
        Dim iCol As Integer = 1
        Dim sName As String = ""
        ' The data adapter opens and closes this connection itself during Fill.
        Dim sCollections As New SqlCeConnection(gsCollectionsData)
        Dim sQuery As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim sStyleName As String = ""
        Dim sDescription As String = ""

        Try

            ' The ORDER BY sets the left-to-right, top-to-bottom order of the cells.
            sQuery = "SELECT * FROM Collections ORDER BY Name"
            Dim sda As New SqlCeDataAdapter(sQuery, sCollections)
            sda.Fill(dt)

            ' One image folder serves every row here, unlike LoadCollectionsCatalog, which looks
            ' the folder up per row.
            GetCollectionsFilePath("MainStyles", sFilePath)

            For Each dr In dt.Rows
                ' iRow rises once per pass, licensed or not, so this picks the same row the loop
                ' already holds.
                dr = dt.Rows.Item(iRow)
                iCount = iCount + 1
                sName = dr.Item("Name")

				' Looked up before the licence check. Names outside the four known codes leave
				' sDescription as it was.
				GetCollectionDescription(sName, sDescription)

				'Check for licensing
				If IsLicensed(sName) Then
					' This code if for working with style stored in database not style file
					udtStyle.GarmentType = dr.Item("GarmentType")
					sImage = dr.Item("Name") & ".png"
					'Add row starting HTML
					If Not IsEvenNum(iCount) And iCol = 1 Then
						sBodyText = sBodyText & "<tr>" & vbCrLf
					End If
					sBodyText = sBodyText & "<td """ & "colspan=1" & """>" & vbCrLf
					'Place image - need the directory for image too
					If File.Exists(sFilePath & sImage) Then
						' The bitmap is loaded only to read its size. With sng fixed at 1, the
						' width and height are written unscaled.
						Dim bmpL As New Bitmap(sFilePath & sImage)
						sBodyText = sBodyText & "<div align=" & Chr(34) & "center" & Chr(34) & ">" & "<a href=" & Chr(34) & "#" & Chr(34) & " onClick=" & Chr(34) & "window.external.getstylename('" & sName & "', '" & udtStyle.GarmentType & "');" & Chr(34) & " return false" & Chr(34) & ">" &
							" <img src=" & Chr(34) & sFilePath & sImage & Chr(34) & " width=" & Chr(34) & (bmpL.Width / sng).ToString & Chr(34) & " height=" & Chr(34) & (bmpL.Height / sng).ToString & Chr(34) & " border = " & Chr(34) & "0" & Chr(34) & " /></a>" & "</div>" & vbCrLf
					End If
					sBodyText = sBodyText & "<div>" & "&nbsp;" & "</div>" & vbCrLf
					sBodyText = sBodyText & "<div class=" & Chr(34) & "gray-blue-med-bold" & Chr(34) & ">" & sDescription & "</div>" & vbCrLf

					sBodyText = sBodyText & "</td>" & vbCrLf
					If IsEvenNum(iCount) And iCol = 2 Then
						sBodyText = sBodyText & "</tr>" & vbCrLf
						iCol = 0
					End If
					iCol = iCol + 1
				End If
				iRow = iRow + 1
			Next
        Catch ex As Exception
            'process error
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' On failure, sBodyText keeps whatever was appended before the exception, and
            ' GenerateCollectionsHTML still closes and writes the page.
            GeneralError(strMethodName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Like LoadCollectionsCatalogMainStyles, but one cell per style row, four cells to a table
    ''' row, with images shrunk to fit 200 by 285.
    ''' </summary>
    Friend Sub LoadCollectionsCatalog(ByRef sBodyText As String)

        Dim sImage As String = ""
        Dim sFilePath As String = ""
        Dim iCount As Integer = 0
        Dim sng As Double = 1
        Dim sText As String = ""
        Dim iRow As Integer = 0
        Dim iCol As Integer = 1
        Dim sCollection As String = ""
        Dim sCollections As New SqlCeConnection(gsCollectionsData)
        Dim sQuery As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim sDescription As String = ""

        Try

            sQuery = "SELECT * FROM Collections ORDER BY Name"
            Dim sda As New SqlCeDataAdapter(sQuery, sCollections)
            sda.Fill(dt)

            ' Tracing with every row licensed: cell 1 opens a row with iCol 1, cells 2 and 3 fail
            ' the open and close tests, and cell 4 has an even iCount with iCol 4, so it closes
            ' the row and iCol resets to 1.
            For Each dr In dt.Rows
                dr = dt.Rows.Item(iRow)
                iCount = iCount + 1
                ' The Collection value drives both the licence check and the image folder for this
                ' row.
                sCollection = dr.Item("Collection")
                If IsLicensed(sCollection) Then
                    ' These shared structures are overwritten on each licensed row, so after the
                    ' loop they hold the last licensed row's values.
                    udtStyleText.UStyle = dr.Item("StyleName")
                    udtStyle.GarmentType = dr.Item("GarmentType")
                    sImage = dr.Item("ImageName") & ".png"
                    GetCollectionsFilePath(sCollection, sFilePath)
                    'Add row starting HTML
                    If Not IsEvenNum(iCount) And iCol = 1 Then
                        sBodyText = sBodyText & "<tr>" & vbCrLf
                    End If

                    sBodyText = sBodyText & "<td """ & "colspan=1" & """>" & vbCrLf
                    'Place image - need the directory for image too
                    If File.Exists(sFilePath & sImage) Then
                        Dim bmpL As New Bitmap(sFilePath & sImage)
                        ' (h - 285) / 285 + 1 reduces to h / 285. Example: a 400×300 image gets
                        ' sng 300/285 here, then 400/200 = 2 below, so it is written at 200×150.
                        If bmpL.Height > 285 Then
                            sng = (bmpL.Height - 285) / 285 + 1
                        End If
                        ' The width test runs second, so when both limits are exceeded its ratio
                        ' replaces the height ratio.
                        If bmpL.Width > 200 Then
                            sng = (bmpL.Width - 200) / 200 + 1
                        End If
                        sBodyText = sBodyText & "<div align=" & Chr(34) & "center" & Chr(34) & ">" & "<a href=" & Chr(34) & "#" & Chr(34) & " onClick=" & Chr(34) & "window.external.getstylename('" & udtStyleText.UStyle & "', '" & udtStyle.GarmentType & "', '" & sCollection & "');" & Chr(34) & " return false" & Chr(34) & ">" &
                            " <img src=" & Chr(34) & sFilePath & sImage & Chr(34) & " width=" & Chr(34) & (bmpL.Width / sng).ToString & Chr(34) & " height=" & Chr(34) & (bmpL.Height / sng).ToString & Chr(34) & " border = " & Chr(34) & "0" & Chr(34) & " /></a>" & "</div>" & vbCrLf
                    End If

                    sBodyText = sBodyText & "<div>" & "&nbsp;" & "</div>" & vbCrLf
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "gray-blue-med-bold" & Chr(34) & ">" & udtStyleText.UStyle & "</div>" & vbCrLf

					sBodyText = sBodyText & "<div>" & "&nbsp;" & "</div>" & vbCrLf
					sBodyText = sBodyText & "<div " & "style=" & Chr(34) & "text-align:center" & Chr(34) & ">" & sText & "</div>" & vbCrLf
					sBodyText = sBodyText & "</td>" & vbCrLf
                    If IsEvenNum(iCount) And iCol = 4 Then
                        sBodyText = sBodyText & "</tr>" & vbCrLf
                        iCol = 0
                    End If
                    iCol = iCol + 1
                End If
                iRow = iRow + 1
            Next
        Catch ex As Exception
            'process error
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strMethodName, ex)
        Finally
            dt.Dispose()
        End Try
    End Sub

    Friend Sub GenerateCollectionsHTML()

        '	PMB01-C	Ancient Styles to 15th Century		
        '   PMB02-C	16th Century to 19th Century		

        Dim sH As String
        Dim sr As StreamWriter

        ' Resetting first keeps repeated calls from stacking pages in the shared buffer.
        sBodyText = ""
        sBodyText = sBodyText & "<!doctype html>" & vbCrLf
        sBodyText = sBodyText & "<html>" & vbCrLf
        sBodyText = sBodyText & "<head>" & vbCrLf
        sBodyText = sBodyText & "<title>Wild Styles</title>" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=" & Chr(34) & "X-UA-Compatible" & Chr(34) & " content=" & Chr(34) & "IE=edge,chrome=1" & Chr(34) & " >" & vbCrLf
        sBodyText = sBodyText & "<meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=utf-8" & Chr(34) & ">" & vbCrLf
        sBodyText = sBodyText & "<link href=catalog.css" & " rel=" & Chr(34) & "stylesheet" & Chr(34) & " type=" & Chr(34) & "text/css" & Chr(34) & ">" & vbCrLf
        sBodyText = sBodyText & "</head>" & vbCrLf

        sBodyText = sBodyText & "<body>" & vbCrLf
        sBodyText = sBodyText & "<table>" & vbCrLf
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' The header spans four columns to match the widest layout used in this module.
        sBodyText = sBodyText & "<td class=" & Chr(34) & "textHeader" & Chr(34) & " colspan=" & Chr(34) & "4" & Chr(34) & ">" & vbCrLf
        sBodyText = sBodyText & "<div " & "class=" & Chr(34) & "textHeader" & Chr(34) & " " & "colspan=" & Chr(34) & "2" & Chr(34) & ">" & "Cameo Collections" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        PlaceBorderImage("images/grdBlueLg.png")
        ' Passing the module field ByRef makes the loader's parameter refer to that same field, so
        ' its cells follow the border row.
        LoadCollectionsCatalogMainStyles(sBodyText)

        sBodyText = sBodyText & "</table>"

        'End of document
        sBodyText = sBodyText & "</body>"
        sBodyText = sBodyText & "</html>"

        'write out to file
        sr = New StreamWriter(gsCollectionsHTML, False)
		' The writer is created with append False, so the file is truncated before this block
		' runs. Finally disposes it even if WriteLine throws.
		Try
			sH = sBodyText
			sr.WriteLine(sH)
		Finally
			sr.Dispose()
		End Try

	End Sub

    ''' <summary>
    ''' Appends a full-width row (colspan 4) holding one image straight into the module buffer.
    ''' </summary>
    Private Sub PlaceBorderImage(ByVal sImageName As String)
        'Adds a header or footer image to the html
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td colspan=" & Chr(34) & "4" & Chr(34) & ">" & vbCrLf
        sBodyText = sBodyText & "<div>" & "<img src=" & Chr(34) & sImageName & Chr(34) & "class=" & Chr(34) & "center" & Chr(34) & "alt=" & Chr(34) & Chr(34) & Chr(34) & " />" & "</div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf
    End Sub

    ''' <summary>
    ''' Maps the four known collection codes to display text. Any other code leaves the ByRef
    ''' sDescription untouched.
    ''' </summary>
    Private Sub GetCollectionDescription(ByVal sCollection As String, ByRef sDescription As String)
        Select Case sCollection
            'Gets the description of the catelog.
            Case "PMB01-C"
                sDescription = "Ancient Styles to 15th Century"
            Case "PMB02-C"
                sDescription = "16th Century to 19th Century"
            Case "PMB03-C"
                sDescription = "Historic Undergarments"
            Case "PMB04-C"
                sDescription = "Historic Accessories"
        End Select
    End Sub

End Module
