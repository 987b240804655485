' Builds the active designer's style gallery from the Styles table of a SQL Server Compact
' database and checks the item that matches the saved style. LoadMainStyles picks the garment
' column and image folder from the body type and stores them in the module fields sGarmentType and
' sFilePath. It then reads the rows and passes each titled row to AddItemToGroup, which loads the
' picture from sFilePath, so AddItemToGroup depends on LoadMainStyles setting that path first.
' Items are keyed by an integer Tag, and GetGalleryItemIndex and the SetGalleryItem helpers each
' act on the first item whose Tag equals the given value. galleryStyle must already point at a
' designer's gallery through one of the designer Load subs in modControlArrays.
Imports System.Data.SqlServerCe
Imports System.IO
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery
Imports DevExpress.XtraBars.Ribbon.Internal

Module modGalleryItems
    'Manage gallery groups dynamically
    'Load from and save to database

    Private sGarmentType As String = ""
    Private sFilePath As String = ""


    ''' <summary>
    ''' sDB is the connection string, and sColumn is the prefix of the image and tag columns: for
    ''' sColumn = X the row supplies XImages and XTags.
    ''' </summary>
    Friend Sub LoadMainStyles(ByVal sDB As String, ByVal sColumn As String)
        'This is general function to load main style
        'It applies to all designers

        Dim cn As New SqlCeConnection(sDB)
        Dim sSQL As String = ""

        Dim dt As New DataTable
        Dim drData As DataRow = Nothing
        Dim i As Integer = 0

        Dim sImageFile As String = ""
        Dim sImageTitle As String = ""
        Dim iTag As Integer = -1
        Dim iThumbSize As Integer = 150

        Try

            'get folder name for USMA classic, corset, fashion then file path
            Select Case udtGlobal.BodyType
                Case enumBodyType.Women
                    sGarmentType = GetWomenGarmentTypeForSave(giGarmentType)
                    sFilePath = gsWDesignerImagesPath & sGarmentType & "\"
                Case enumBodyType.Men
                    sGarmentType = GetMenGarmentTypeForSave(giGarmentType)
                    sFilePath = gsMDesignerImagesPath & sGarmentType & "\"
                Case enumBodyType.Children
                    sGarmentType = GetChildrenGarmentTypeForSave(giGarmentType)
                    sFilePath = gsCDesignerImagesPath & sGarmentType & "\"
            End Select

            ' Each call adds a new "Style" group, and nothing here removes groups already in the
            ' gallery.
            Dim Group As New DevExpress.XtraBars.Ribbon.GalleryItemGroup()

            galleryStyle.Gallery.ItemCheckMode = ItemCheckMode.SingleCheck
            galleryStyle.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
            galleryStyle.Gallery.ImageSize = New System.Drawing.Size(iThumbSize, iThumbSize)
            galleryStyle.Gallery.ShowItemText = True

            Group.Caption = "Style"

            galleryStyle.Gallery.Groups.Add(Group)

            ' The garment column also supplies the item titles, so with sorting on, the items
            ' appear in title order.
            If gbSortAlphabet Then
                sSQL = "SELECT * FROM Styles ORDER BY " & sGarmentType
            Else
                sSQL = "SELECT * FROM Styles"
            End If

            'create adapter and fill datatable
            Dim da As New SqlCeDataAdapter(sSQL, cn)
            da.Fill(dt)

            Dim iTotal As Integer = dt.Rows.Count
            For Each drData In dt.Rows
                ' i advances once per row, so this reassignment yields the same row the loop
                ' already gave.
                drData = dt.Rows(i)

                'Check gallery if DBNULL
                'Look for alternative image, if none the use blank
                If DBNull.Value.Equals(drData(sGarmentType)) Then
                    'do nothing
                Else

                    If DBNull.Value.Equals(drData(sColumn & "Images")) Then
                        sImageFile = "Blank"
                    Else
                        'load data for each gallery items
                        sImageFile = drData(sColumn & "Images")
                    End If

                    ' A missing file falls back to Blank.png, and if that is missing too,
                    ' AddItemToGroup adds nothing.
                    If Not File.Exists(sFilePath & sImageFile & (".png")) Then sImageFile = "Blank"

                    sImageTitle = drData(sGarmentType).ToString

                    'Create tag value
                    iTag = drData(sColumn & "Tags")

                    'add item to gallery group
                    AddItemToGroup(Group, sImageFile, sImageTitle, iTag, True)

                End If

                'Next row
                i = i + 1
            Next

            'Update style settings
            Select Case giGarmentType
                ' Formal and Default garments use LStyle, and all others use UStyle; a stored 0 is
                ' replaced with 1 before the lookup.
                Case enumGarmentWType.Formal, enumGarmentWType.Default
                    If udtStyle.LStyle = 0 Then
                        udtStyle.LStyle = 1
                    End If

                    'Look for item
                    Dim iItem As Integer = GetGalleryItemIndex(Group, udtStyle.LStyle)

                    Group.Items(iItem).Checked = True
                Case Else
                    If udtStyle.UStyle = 0 Then
                        udtStyle.UStyle = 1
                    End If

                    Dim iItem As Integer = GetGalleryItemIndex(Group, udtStyle.UStyle)

                    Group.Items(iItem).Checked = True
            End Select
        Catch e As Exception
            ' Errors are reported by method name through GeneralError, and the Finally block still
            ' disposes the table and connection.
            Dim sCurrentMethod As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sCurrentMethod, e)
        Finally
            dt.Dispose()
            cn.Dispose()
        End Try

    End Sub


    ''' <summary>
    ''' Scans linearly and returns the first match, or 0 when none is found, so "not found" looks
    ''' the same as a match at index 0. For tags 3, 5, 7: tag 5 gives 1, and tag 9 gives 0.
    ''' </summary>
    Friend Function GetGalleryItemIndex(ByVal GalleryGrp As GalleryItemGroup, ByVal iItemTag As Integer) As Integer

        Dim i As Integer = 0
        Dim iTotal As Integer = GalleryGrp.Items.Count

        GetGalleryItemIndex = 0

        For i = 0 To iTotal - 1
            If CInt(GalleryGrp.Items(i).Tag) = iItemTag Then
                GetGalleryItemIndex = i
                Exit For
            End If
        Next


    End Function

    ''' <summary>
    ''' Sets Checked on the first item with the tag. With no match, the group is unchanged.
    ''' </summary>
    Friend Sub SetGalleryItemSelected(ByVal GalleryGrp As GalleryItemGroup, ByVal iItemTag As Integer, ByVal bSelected As Boolean)
        Dim i As Integer = 0
        Dim iTotal As Integer = GalleryGrp.Items.Count

        For i = 0 To iTotal - 1
            If CInt(GalleryGrp.Items(i).Tag) = iItemTag Then
                GalleryGrp.Items(i).Checked = bSelected
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the same first-match rule as SetGalleryItemSelected; with no match, the group is
    ''' unchanged.
    ''' </summary>
    Friend Sub SetGalleryItemVisible(ByVal GalleryGrp As GalleryItemGroup, ByVal iItemTag As Integer, ByVal bVisible As Boolean)
        Dim i As Integer = 0
        Dim iTotal As Integer = GalleryGrp.Items.Count

        For i = 0 To iTotal - 1
            If CInt(GalleryGrp.Items(i).Tag) = iItemTag Then
                GalleryGrp.Items(i).Visible = bVisible
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the same first-match rule; with no match, the group is unchanged.
    ''' </summary>
    Friend Sub SetGalleryItemEnabled(ByVal GalleryGrp As GalleryItemGroup, ByVal iItemTag As Integer, ByVal bEnabled As Boolean)
        Dim i As Integer = 0
        Dim iTotal As Integer = GalleryGrp.Items.Count

        For i = 0 To iTotal - 1
            If CInt(GalleryGrp.Items(i).Tag) = iItemTag Then
                GalleryGrp.Items(i).Enabled = bEnabled
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Nothing is added when the image file is missing. The picture is read into memory, so the
    ''' file is not kept locked.
    ''' </summary>
    Private Sub AddItemToGroup(ByVal GalleryGrp As GalleryItemGroup,
                          ByVal sImageName As String,
                          ByVal sImageTitle As String,
                          ByVal iTag As Integer,
                          ByVal bEnabled As Boolean)


        Dim GalleryItem As GalleryItem = Nothing
        Dim GalleryImage As Image = Nothing

        Dim sNotes = ""

        ' The path is built from the module field sFilePath with ".png" appended, so it relies on
        ' LoadMainStyles having set the folder.
        If Not File.Exists(sFilePath & sImageName & ".png") Then Exit Sub

        GalleryImage = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(sFilePath & sImageName & ".png")))

        'create item
        GalleryItem = New GalleryItem(GalleryImage, sImageTitle, sNotes)
        ' The tag is the value that GetGalleryItemIndex and the SetGalleryItem helpers compare
        ' against.
        GalleryItem.Tag = iTag

        'add item to group
        GalleryGrp.Items.Add(New GalleryItem(GalleryItem))

    End Sub


End Module
