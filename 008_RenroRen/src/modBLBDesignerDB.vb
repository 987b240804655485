' Fills DevExpress ribbon gallery controls with picture items for the garment designer's style
' options, then checks the item that matches the current style. BLBLoadStyleOptions reads its
' options from a SQL Server CE table and adjusts each picture name by garment type, page and
' style. The other loaders build fixed item lists chosen from udtStyle and udtStyleText. Each
' loader first sets the module-level sFilePath from gsWDesignerImagesPath plus the folder that
' BLBGetImageSubPath picks. AddItemToGroup later reads that same field to find each PNG, so
' sFilePath must be set before any item is added. Every item carries an integer tag, and
' BLBGetInitialGalleryItem maps a column name to the stored style value whose tag is checked
' first.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Reflection.MethodBase
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery


Module modBLBDesignerDB

    Private sGarmentType As String = ""
    ''' <summary>
    ''' Folder, ending in a backslash, from which AddItemToGroup loads pictures. Each loader
    ''' overwrites it before adding items, so it holds the folder of the most recent loader call,
    ''' whichever gallery that was.
    ''' </summary>
    Private sFilePath As String = ""

    ''' <summary>
    ''' Creates and loads the option galleries for each style option available for selection
    ''' </summary>
    ''' <param name="GalleryCtrl">The ribbon gallery control that will have the groups and items added to it</param>
    ''' <param name="sTableName">Name of the database table being used to create the options</param>
    ''' <param name="sGroupCaption">Text for the ribbon group - usually the name of the style feature the group is for</param>
    ''' <param name="sColumn"></param>
    ''' <remarks></remarks>
    Friend Sub BLBLoadStyleOptions(ByVal GalleryCtrl As GalleryControl, ByVal sTableName As String, ByVal sGroupCaption As String, ByVal sColumn As String)

        ' The connection is not opened here because the data adapter's Fill opens and closes it
        ' itself. The Finally block disposes it whether loading succeeds or fails.
        Dim cnnDesigner As New SqlServerCe.SqlCeConnection(gsVDesignerData)
        Dim sSQL As String = ""
        Dim dtOptions As New DataTable
        Dim drOption As DataRow = Nothing
        Dim iRow As Integer = 0
        Dim sImageName As String = ""
        Dim sImageText As String = ""
        Dim iImageTag As Integer = -1
        Dim iImageHeight As Integer = 0
        Dim iImageWidth As Integer = 0

        Try
            ' The folder depends on gsCurrentNav and the garment type at the moment of the call.
            ' For example, with gsCurrentNav set to Collar Style, pictures are read from
            ' gsWDesignerImagesPath & Collars\.
            sFilePath = gsWDesignerImagesPath & BLBGetImageSubPath() & "\"

            ' Every item picture is shown at 150 by 150 pixels and stretched to fill that box,
            ' whatever the PNG's own size.
            iImageHeight = 150
            iImageWidth = 150

            ' Each call adds one new group. Nothing in the gallery is cleared here, so calling
            ' this again on the same control adds another group beside the first.
            Dim gigStyle As New GalleryItemGroup

            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWidth, iImageHeight)
            GalleryCtrl.Gallery.ShowItemText = True
            ' Pleats, Yokes and Belts let several items in the group be checked at once. Every
            ' other caption allows only one checked item per group.
            Select Case sGroupCaption
                Case "Pleats", "Yokes", "Belts"
                    GalleryCtrl.Gallery.ItemCheckMode = ItemCheckMode.MultipleInGroup
                Case Else
                    GalleryCtrl.Gallery.ItemCheckMode = ItemCheckMode.SingleCheckInGroup
            End Select
            gigStyle.Caption = sGroupCaption
            GalleryCtrl.Gallery.Groups.Add(gigStyle)

            ' The table and column names are joined straight into the SQL text, so both must be
            ' valid identifiers in the designer database. With gbSortAlphabet set, rows are
            ' ordered by the display column. Without it, no ORDER BY is sent, and the rows arrive
            ' in whatever order the engine returns; that order becomes the gallery order.
            If gbSortAlphabet Then
                sSQL = "SELECT * FROM " & sTableName & " " & "ORDER BY " & sColumn
            Else
                sSQL = "SELECT * FROM " & sTableName
            End If

            ' The table must hold three related columns: sColumn with the display text, sColumn &
            ' Image with the picture base name, and sColumn & Tag with the integer tag. For
            ' example, for sColumn FNeck these are FNeck, FNeckImage and FNeckTag.
            Dim olecmds As New SqlServerCe.SqlCeDataAdapter(sSQL, cnnDesigner)
            olecmds.Fill(dtOptions)

            Dim cOpt As Integer = dtOptions.Rows.Count
            ' The loop walks the filled table once, and each row that passes the null test below
            ' becomes one gallery item in row order.
            For Each drOption In dtOptions.Rows
                ' drOption is reset to the row at iRow. This is the same row the For Each has just
                ' yielded, because iRow starts at 0 and grows by one on every pass, including
                ' passes for skipped rows.
                drOption = dtOptions.Rows(iRow)
                ' Rows with a null display value are skipped entirely and produce no item, so the
                ' gallery can hold fewer items than the table has rows.
                If Not DBNull.Value.Equals(drOption(sColumn)) Then
                    sImageName = ""
                    ' A null picture name leaves sImageName empty. The file check below then sees
                    ' only whatever prefix the garment rules add, and most likely falls back to
                    ' Blank.
                    If Not DBNull.Value.Equals(drOption(sColumn & "Image")) Then
                        sImageName = CType(drOption(sColumn & "Image"), String)
                    End If

                    ''The only exceptions are already handled... Panties, bras, pants (spandex) and swimwear
                    Select Case giGarmentType

                        ' For garment type 1, names change only on the Waist Fit page, where they
                        ' get a Leotard, Pant or Top prefix chosen by the fitting style. For
                        ' example, Fitting Pants with an Image value of WaistFitted gives
                        ' PantWaistFitted.
                        Case 1
                            ''Only gets hit if WF block is used

                            Select Case gsCurrentNav

                                Case "Waist Fit"
                                    Select Case udtStyleText.UStyle
                                        Case "Fitting Leotard"
                                            sImageName = "Leotard" & sImageName
                                        Case "Fitting Pants"
                                            sImageName = "Pant" & sImageName
                                        Case "Fitting Top"
                                            sImageName = "Top" & sImageName
                                    End Select

                            End Select

                        ' Garment type 11 runs two separate Select blocks on gsCurrentNav. The
                        ' second handles only Collar Style, which the first never matches, so at
                        ' most one block changes a given name.
                        Case 11
                            Select Case gsCurrentNav

                                    'Handle special cases
                                Case "Integrated Pocket"
                                    sImageName = "Top" & sImageName

                                Case "Hemline Treatment"
                                    Select Case udtStyleText.UStyle
                                        Case "Bodysuit"
                                            sImageName = "Pant" & sImageName
                                        Case Else
                                            sImageName = "Top" & sImageName
                                    End Select

                                ' Pant pictures get an Empire prefix only when ULength is 3. Every
                                ' other length keeps the name from the table.
                                Case "Pant Style"
                                    Select Case udtStyle.ULength
                                        Case 3
                                            sImageName = "Empire" & sImageName
                                    End Select

                                ' Skirt pictures take their prefix from ULength. For example,
                                ' ULength 1 and an Image value of Gored give WaistGored. Because
                                ' BLBGetImageSubPath picks Activewear for a style other than
                                ' Leotard, the file checked is gsWDesignerImagesPath &
                                ' Activewear\WaistGored.png.
                                Case "Skirt Style"
                                    Select Case udtStyle.ULength
                                        Case 1
                                            sImageName = "Waist" & sImageName
                                        Case 3
                                            sImageName = "Empire" & sImageName
                                    End Select

                                ' The Skirt Length and Length pages both use Skirt-prefixed
                                ' pictures, which BLBGetImageSubPath looks for in the Lengths
                                ' folder.
                                Case "Skirt Length", "Length" ' Set by option in required block
                                    sImageName = "Skirt" & sImageName

                                ' A HemlineSweep of 2 appends Flared to the end of the name
                                ' instead of adding a prefix. For example, WaistFitted becomes
                                ' WaistFittedFlared, the same name BLBLoadHemlineSweepStyleOptions
                                ' uses for its tag 2 item.
                                Case "Waist Fit"
                                    If udtStyle.HemlineSweep = 2 Then
                                        sImageName = sImageName & "Flared"
                                    End If
                                ' Dart pictures depend on both style and ULength. Bodysuit uses
                                ' Jumpsuit prefixes and Leotard uses Leotard prefixes, each adding
                                ' a bare style prefix for ULength 0. For example, Leotard with
                                ' ULength 3 turns an Image value of Darts into LeotardEmpireDarts.
                                Case "Front Darts", "Back Darts"

                                    Select Case udtStyleText.UStyle
                                        Case "Bodysuit"
                                            Select Case udtStyle.ULength
                                                Case 1
                                                    sImageName = "JumpsuitWaist" & sImageName
                                                Case 3
                                                    sImageName = "JumpsuitEmpire" & sImageName
                                                Case 0
                                                    sImageName = "Jumpsuit" & sImageName
                                            End Select
                                        Case "Leotard"
                                            Select Case udtStyle.ULength
                                                Case 1
                                                    sImageName = "LeotardWaist" & sImageName
                                                Case 3
                                                    sImageName = "LeotardEmpire" & sImageName
                                                Case 0
                                                    sImageName = "Leotard" & sImageName
                                            End Select
                                        ' For any other style, only ULength 1 or 3 adds a prefix.
                                        ' A length of 0 or any other value leaves the table name
                                        ' unchanged.
                                        Case Else

                                            Select Case udtStyle.ULength
                                                Case 1
                                                    sImageName = "Waist" & sImageName
                                                Case 3
                                                    sImageName = "Empire" & sImageName
                                            End Select

                                    End Select
                            End Select

                            ' Collar pictures also depend on the front neckline code. Listed
                            ' collar names get a JeweledVee prefix for code 28, or a VNeck prefix
                            ' for codes 3 and 16. Unlisted collars and other codes keep the plain
                            ' name.
                            Select Case gsCurrentNav
                                Case "Collar Style"
                                    Select Case udtStyle.FNeckline
                                        ' Each If compares the name against a plain collar
                                        ' literal. Once a prefix is added, the name no longer
                                        ' equals any later literal, so at most one If can fire.
                                        ' For example, CollarFlat becomes JeweledVeeCollarFlat.
                                        Case 28 'Cut Out
                                            If sImageName = "CollarNone" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarBowTie" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarConvertible" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarDarted" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarFlat" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarFlounce" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarGathered" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarKnitBand" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarMandarin" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarNehru" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarPleated" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarPeterPan" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarRuffle" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarScalloped" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarShirt" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarSport" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarSquare" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarStandFall" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarWingTip" Then sImageName = "JeweledVee" & sImageName
                                            If sImageName = "CollarWrappedTie" Then sImageName = "JeweledVee" & sImageName
                                        ' This list is not the same as the code 28 list.
                                        ' CollarBinding, CollarHenley and CollarRibbing are
                                        ' prefixed only here, while CollarFlat, CollarDarted and
                                        ' others are prefixed only for 28.
                                        Case 3, 16 'Regular, Angle
                                            If sImageName = "CollarNone" Then sImageName = "VNeck" & sImageName
                                            If sImageName = "CollarBinding" Then sImageName = "VNeck" & sImageName
                                            If sImageName = "CollarConvertible" Then sImageName = "VNeck" & sImageName
                                            If sImageName = "CollarFlounce" Then sImageName = "VNeck" & sImageName
                                            If sImageName = "CollarHenley" Then sImageName = "VNeck" & sImageName
                                            If sImageName = "CollarMandarin" Then sImageName = "VNeck" & sImageName
                                            If sImageName = "CollarNehru" Then sImageName = "VNeck" & sImageName
                                            If sImageName = "CollarRibbing" Then sImageName = "VNeck" & sImageName
                                            If sImageName = "CollarRuffle" Then sImageName = "VNeck" & sImageName
                                            If sImageName = "CollarShirt" Then sImageName = "VNeck" & sImageName
                                            If sImageName = "CollarStandFall" Then sImageName = "VNeck" & sImageName
                                            If sImageName = "CollarWingTip" Then sImageName = "VNeck" & sImageName
                                    End Select
                            End Select

                        ' For garment type 10, names get a prefix by style on the Styleline and
                        ' Leg Style pages. Leg Style prefixes only Body Shaper.
                        Case 10
                            Select Case gsCurrentNav

                                ' For example, Paneled Corset with an Image value of Princess
                                ' gives PaneledPrincess. It is looked up in the Foundation folder,
                                ' which BLBGetImageSubPath picks for that style on the Styleline
                                ' page.
                                Case "Styleline"
                                    Select Case udtStyleText.UStyle
                                        Case "Body Shaper"
                                            sImageName = "BodyShaper" & sImageName
                                        Case "Teddy"
                                            sImageName = "Teddy" & sImageName
                                        Case "Paneled Corset"
                                            sImageName = "Paneled" & sImageName
                                    End Select

                                Case "Leg Style"
                                    Select Case udtStyleText.UStyle
                                        Case "Body Shaper"
                                            sImageName = "BodyShaper" & sImageName
                                    End Select

                                ' On the Bra Closure page the name is left as read from the table,
                                ' whatever the style.
                                Case "Bra Closure"
                                    Select Case udtStyleText.UStyle
                                        Case ""
                                            sImageName = sImageName & ""
                                    End Select

                            End Select


                        ' Garment types 6 and 8 change only Waist Fit names, adding Pant and Skirt
                        ' respectively, for example PantWaistFitted for type 6.
                        Case 6
                            Select Case gsCurrentNav
                                Case "Waist Fit"
                                    sImageName = "Pant" & sImageName
                            End Select

                        Case 8
                            Select Case gsCurrentNav
                                Case "Waist Fit"
                                    sImageName = "Skirt" & sImageName
                            End Select

                        ' For garment type 12 the rules depend on whether the style is Maillot,
                        ' Bikini or Tankini. Leg Style uses Bikini pictures for Tankini too, and
                        ' Waist Fit always adds Leotard whatever the style.
                        Case 12
                            Select Case gsCurrentNav
                                Case "Bodice Style"
                                    Select Case udtStyleText.UStyle
                                        Case "Maillot"
                                            sImageName = "Maillot" & sImageName
                                        Case "Bikini"
                                            sImageName = "Bikini" & sImageName
                                        Case "Tankini"
                                            sImageName = "Tankini" & sImageName
                                    End Select

                                ' Maillot skirts follow ULength in the same way as the type 11
                                ' skirts. Bikini and Tankini instead use their style name as the
                                ' prefix, whatever the length.
                                Case "Skirt Style"
                                    Select Case udtStyleText.UStyle
                                        Case "Maillot"
                                            Select Case udtStyle.ULength
                                                Case 1
                                                    sImageName = "Waist" & sImageName
                                                Case 3
                                                    sImageName = "Empire" & sImageName
                                            End Select
                                        Case "Bikini"
                                            sImageName = "Bikini" & sImageName
                                        Case "Tankini"
                                            sImageName = "Tankini" & sImageName
                                    End Select

                                ' Only Maillot with ULength 1 or 3 changes the panty styleline
                                ' name. For example, ULength 1 gives MaillotWaist followed by the
                                ' table name. Other styles and lengths keep the table name.
                                Case "Panty Styleline"
                                    Select Case udtStyleText.UStyle
                                        Case "Maillot"

                                            Select Case udtStyle.ULength
                                                Case 1
                                                    sImageName = "MaillotWaist" & sImageName
                                                Case 3
                                                    sImageName = "MaillotEmpire" & sImageName
                                            End Select


                                    End Select


                                ' Tankini shares the Bikini leg pictures, so only two leg picture
                                ' sets exist here, Maillot and Bikini.
                                Case "Leg Style"
                                    Select Case udtStyleText.UStyle
                                        Case "Maillot"
                                            sImageName = "Maillot" & sImageName
                                        Case "Bikini", "Tankini"
                                            sImageName = "Bikini" & sImageName
                                    End Select

                                Case "Waist Fit"
                                    sImageName = "Leotard" & sImageName

                            End Select

                        ' Garment types 7 and 9, and any type not listed above, use the table name
                        ' unchanged.
                        Case 7
                            ''Handled on SL
                            '' do nothing
                        Case 9
                            ''Handled on SL
                            '' do nothing 

                    End Select

                    ' The existence check uses the final name, with any prefix or suffix added. A
                    ' missing file switches the name to Blank, so the option still appears with
                    ' its text. AddItemToGroup checks again, so if Blank.png is also missing, the
                    ' option gets no item at all.
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"

                    End If

                    ' The display text and tag come straight from the row, so the prefixes above
                    ' change only the picture, never the item's text or tag.
                    sImageText = drOption(sColumn).ToString
                    ' With Option Strict Off, the Tag value is converted to Integer implicitly. A
                    ' null Tag cannot convert, so the exception leaves the loop and goes to
                    ' GeneralError, and only the items added before it remain.
                    iImageTag = drOption(sColumn & "Tag")
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)
                End If
                ' iRow advances for every row, skipped or not, which keeps it in step with the For
                ' Each.
                iRow = iRow + 1
            Next

            Dim iGalSelect As Integer
            Dim iGalIndex As Integer

            ' The stored style value for this column is the tag to check. For example, for column
            ' FNeck the item whose tag equals udtStyle.FNeckline is chosen, and an unknown column
            ' gives tag 0.
            iGalSelect = BLBGetInitialGalleryItem(sColumn)
            iGalIndex = GetGalleryItemIndex(gigStyle, iGalSelect)

            ' No item was checked while the items were being added, so this check is the group's
            ' only initial selection.
            If gigStyle.Items(iGalIndex) IsNot Nothing Then
                gigStyle.Items(iGalIndex).Checked = True
            End If

        Catch ex As Exception
            ' The name of the failing method is passed with the exception so GeneralError can
            ' report where loading stopped. Any items already added stay in the gallery.
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)

        Finally

            ' This runs on both success and failure, releasing the filled table and the connection
            ' the adapter used.
            dtOptions.Dispose()
            cnnDesigner.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Changes the default images set for each style option on the designer ribbon. Is usually done when the garment type changes or when a menu option
    ''' changes it. 
    ''' </summary>
    ''' <param name="GalleryGrp"></param>
    ''' <param name="sImageName"></param>
    ''' <param name="iItemTag"></param>
    ''' <remarks></remarks>
    Friend Sub BLBChangeGroupImages(ByVal GalleryGrp As GalleryItemGroup, ByVal sImageName As String, ByVal iItemTag As Integer)

        ' This local sFilePath hides the module field. Changing images here neither reads nor
        ' updates the folder that AddItemToGroup uses, although both are built the same way from
        ' gsCurrentNav.
        Dim sFilePath As String = gsWDesignerImagesPath & BLBGetImageSubPath() & "\"
        'Get the index
        Dim iGalIndex As Integer

        ' The item is found by its tag, not its position, so the caller passes the tag value of
        ' the option whose picture changes.
        iGalIndex = GetGalleryItemIndex(GalleryGrp, iItemTag)

        ' sImageName must already include its extension, because nothing is appended here. If the
        ' file is missing, the item keeps its current picture and nothing else happens.
        If System.IO.File.Exists(sFilePath & sImageName) Then
            ' The picture is built from the file's bytes rather than its path, so the PNG on disk
            ' is not held open while the ribbon shows it.
            Dim newImage As Image = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(sFilePath & sImageName)))
            If System.IO.File.Exists(sFilePath & sImageName) Then
                GalleryGrp.Items(iGalIndex).ImageOptions.Image = newImage
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gets the subfolder to look in for images depending on the garment type NOT the current option
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function BLBGetImageSubPath() As String

        ' The result stays empty unless a case below sets it. Pictures are then looked up directly
        ' under gsWDesignerImagesPath followed by a backslash.
        Dim sFolder As String = ""

        ' The folder follows the current navigation page, with garment type and style used to
        ' choose between folders where the page alone is not enough. For example, Styleline with
        ' UStyle Leotard gives DartsLeotards, while Styleline with Teddy gives Foundation.
        Select Case gsCurrentNav
            Case "Upper Cup Style", "Number of Cup Seams", "Bra Cup Seamline", "Bra Back Style", "Lower Bra Band", "Bra Cup Shape",
                 "Bra Closure", "Strap Style"
                sFolder = "Foundation"

            Case "Activewear Pant Leg Style", "Activewear Pant Style"
                sFolder = "Activewear"

            ' Only garment types 6 and 11 get a folder here. For type 6, the listed lower styles
            ' such as Briefs or Thong use Panties and every other lower style uses Pants. Any
            ' other type returns an empty folder.
            Case "Pant Style", "Pant Leg Style", "Skort Panel"
                Select Case giGarmentType
                    Case 6
                        Select Case udtStyleText.LStyle
                            Case "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants"
                                sFolder = "Panties"
                            Case Else
                                sFolder = "Pants"
                        End Select
                    Case 11
                        sFolder = "Bodysuits"
                End Select

            Case "Closure"
                sFolder = "Closures"
            ' Dart and styleline pages share one rule, so the Styleline page for a Leotard reads
            ' from DartsLeotards and for a Bodysuit from DartsJumpsuits.
            Case "Styleline", "Front Darts", "Back Darts"
                Select Case udtStyleText.UStyle
                    Case "Leotard"
                        sFolder = "DartsLeotards"
                    Case "Bodysuit"
                        sFolder = "DartsJumpsuits"
                    Case "Paneled Corset", "Teddy", "Body Shaper"
                        sFolder = "Foundation"
                    Case Else
                        sFolder = "Darts"
                End Select
            Case "Front Neckline", "Back Neckline", "Back Style"
                sFolder = "Necklines"
            ' Waist Fit shares the Hemlines folder with the hemline pages, so Waist Fit names such
            ' as WaistFittedFlared are looked up there.
            Case "Waist Fit", "Hemline Sweep", "Hem Shape", "Hemline Treatment", "Hemline"
                sFolder = "Hemlines"
            Case "Sleeve Style", "Sleeve Length", "Sleeve Hemline Shape", "Sleeve Cuff", "Sleeve Placket"
                sFolder = "Sleeves"
            Case "Collar Style"
                sFolder = "Collars"
            Case "Integrated Pocket"
                sFolder = "Pockets"
            Case "Center Back Style", "Waistline"
                sFolder = "Components"
            Case "Pant Length", "Skirt Length", "Bodice Length", "Length"
                sFolder = "Lengths"
            ' Skirt Style pictures come from Swimwear for garment type 12 or a Leotard style, and
            ' from Activewear otherwise.
            Case "Skirt Style"
                Select Case giGarmentType
                    Case 12
                        sFolder = "Swimwear"
                    Case Else
                        Select Case udtStyleText.UStyle
                            Case "Leotard"
                                sFolder = "Swimwear"
                            Case Else
                                sFolder = "Activewear"
                        End Select
                End Select
            ' These pages map to Panties for every garment type, so type 10 and type 12 leg
            ' pictures both come from that folder.
            Case "Panty Style", "Panty Styleline", "Leg Style", "Leotard Leg Style", "Panty Leg Style"
                sFolder = "Panties"
            ' Bodice Style has a folder only for types 11 and 12. Any other type returns an empty
            ' folder.
            Case "Bodice Style"
                Select Case giGarmentType
                    Case 11
                        sFolder = "Activewear"
                    Case 12
                        sFolder = "Swimwear"
                End Select
            Case Else
                sFolder = ""
        End Select

        Return sFolder

    End Function

    ''' <summary>
    ''' Maps a gallery column name to the udtStyle field whose value is the tag of the item to check
    ''' first. Unknown names give 0, so the item tagged 0 is the target when one exists.
    ''' </summary>
    Friend Function BLBGetInitialGalleryItem(ByVal sColumn As String) As Integer

        Dim iTagValue As Integer = 0

        ' Several keys share a field. Closure and LClosure both read LClosure, PantStyle and
        ' SkirtStyle both read LStyle, and DartStyle, PantyStyleline and Panty Styleline all read
        ' LDarts.
        Select Case sColumn
            Case "FNeck"
                iTagValue = udtStyle.FNeckline
            Case "BNeck"
                iTagValue = udtStyle.BNeckline
            Case "Styleline"
                iTagValue = udtStyle.Styleline
                ' For garment type 12, the Styleline gallery is matched against FDarts instead of
                ' Styleline, and the Styleline value is discarded.
                If giGarmentType = 12 Then
                    iTagValue = udtStyle.FDarts
                End If
            Case "BodiceStyle"
                iTagValue = udtStyle.BodiceStyle
            Case "FDarts"
                iTagValue = udtStyle.FDarts
            Case "BDarts"
                iTagValue = udtStyle.BDarts
            Case "NumFWaistDarts"
                iTagValue = udtStyle.NumFWaistDarts
            Case "NumBWaistDarts"
                iTagValue = udtStyle.NumBWaistDarts
            Case "NumFTorsoDarts"
                iTagValue = udtStyle.NumFTorsoDarts
            Case "NumBTorsoDarts"
                iTagValue = udtStyle.NumBTorsoDarts
            Case "ULength"
                iTagValue = udtStyle.ULength
            Case "UClosure"
                iTagValue = udtStyle.UClosure
            Case "LClosure"
                iTagValue = udtStyle.LClosure
            Case "BClosure"
                iTagValue = udtStyle.BClosure
            ' Closure reads the same lower closure field as LClosure, so both galleries start on
            ' the same tag.
            Case "Closure"
                iTagValue = udtStyle.LClosure
            Case "PeplumStyle"
                iTagValue = udtStyle.PeplumStyle
            Case "MidriffStyle"
                iTagValue = udtStyle.MidriffStyle
            Case "StraplessStyleline"
                iTagValue = udtStyle.Styleline
            Case "FWaistStyle"
                iTagValue = udtStyle.FWaistStyle
            Case "BWaistStyle"
                iTagValue = udtStyle.BWaistStyle
            Case "FDartStyle"
                iTagValue = udtStyle.FDartShape
            Case "BDartStyle"
                iTagValue = udtStyle.BDartShape
            Case "DartStyle"
                iTagValue = udtStyle.LDarts
            Case "CbStyle"
                iTagValue = udtStyle.CbBackStyle
            Case "HemSweep"
                iTagValue = udtStyle.HemlineSweep
            Case "Waistline"
                iTagValue = udtStyle.LWaist
            Case "WaistFit"
                iTagValue = udtStyle.WaistFit
            Case "YokeSkirt"
                iTagValue = udtStyle.LYoke
            Case "NumTiers", "NumFlounces"
                iTagValue = udtStyle.NumTiers
            Case "NumGores"
                iTagValue = udtStyle.NumGores
            Case "InsetHem"
                iTagValue = udtStyle.InsetPleats
            Case "HemShape"
                iTagValue = udtStyle.HemShape
            Case "Hemline"
                iTagValue = udtStyle.HemlineTreatment
            Case "YokeSeam"
                iTagValue = udtStyle.YokeSeam
            Case "YokeStyle"
                iTagValue = udtStyle.YokeStyle
            Case "Flounce"
                iTagValue = udtStyle.SkirtFlounce
            Case "WrapShape"
                iTagValue = udtStyle.SkirtWrapShape
            ' LeotardLegStyle, LegStyle and the spaced Leg Style and Panty Leg Style keys below
            ' all read LeotardLegStyle.
            Case "LeotardLegStyle", "LegStyle"
                iTagValue = udtStyle.LeotardLegStyle
            Case "PantyStyle"
                iTagValue = udtStyle.PantyStyle
            Case "PantyStyleline"
                iTagValue = udtStyle.LDarts
            Case "PantStyle", "SkirtStyle"
                iTagValue = udtStyle.LStyle
            Case "PantLegStyle"
                iTagValue = udtStyle.PantLegStyle
            ' SkortPanel always starts on the item tagged 0, whatever the stored style.
            Case "SkortPanel"
                iTagValue = 0
            Case "IntegratedPocket"
                iTagValue = udtStyle.LPocket
            ' Length keys choose a field by garment type: types 2, 4 and 7 use SheathLenOption, 3
            ' and 8 use SkirtLenOption, and 5 and 6 use PantLenOption. For example, SkirtLength
            ' with type 6 returns PantLenOption, and any other type returns 0.
            Case "Length", "PantLength", "SkirtLength", "BlouseLength", "SheathLength", "JacketLength" 'not sure if BlouseLength length option exists
                Select Case giGarmentType
                    Case 2, 4, 7
                        iTagValue = udtStyle.SheathLenOption
                    Case 3, 8
                        iTagValue = udtStyle.SkirtLenOption
                    Case 5, 6 'pants
                        iTagValue = udtStyle.PantLenOption
                End Select
            Case "SleeveStyle"
                iTagValue = udtStyle.SleeveStyle
            Case "SleeveSeam"
                iTagValue = udtStyle.SleeveSeam
            Case "SleeveHemShape"
                iTagValue = udtStyle.SleeveHemShape
            Case "SleeveCuff"
                iTagValue = udtStyle.SleeveCuff
            Case "SleeveRaglan"
                iTagValue = udtStyle.RaglanStyle
            Case "SleevePlacket"
                iTagValue = udtStyle.SleevePlacket
            Case "SleeveLenOption"
                iTagValue = udtStyle.SleeveLenOption
            Case "CollarStyle"
                iTagValue = udtStyle.CollarStyle
            Case "CollarStyleline"
                iTagValue = udtStyle.CollarStyleLine
            Case "CollarShawlType"
                iTagValue = udtStyle.ShawlType
            Case "CollarShawlNotch", "CollarNotchShape"
                iTagValue = udtStyle.NotchShape
            Case "CollarRollType"
                iTagValue = udtStyle.CollarRollType
            Case "CollarLapelStyle"
                iTagValue = udtStyle.LapelStyle
            Case "CollarLapelShape"
                iTagValue = udtStyle.LapelShape
            Case "Linings"
                iTagValue = udtStyle.Lining
            Case "Upper Cup Style"
                iTagValue = udtStyle.BraUpperCupStyle
            Case "Number Cup Seams"
                iTagValue = udtStyle.BraNumCupSeams
            Case "Bra Cup Seamline"
                iTagValue = udtStyle.BraCupSeam
            Case "Bra Back Style"
                iTagValue = udtStyle.BraBackStyle
            Case "Lower Bra Band"
                iTagValue = udtStyle.BraLowerBand
            Case "Bra Cup Shape"
                iTagValue = udtStyle.BraCupShape
            Case "Bra Closure"
                iTagValue = udtStyle.BraClosure
            ' The spaced keys for bra and panty options map to the same udtStyle fields as their
            ' run-together forms where both exist, such as Panty Style and PantyStyle.
            Case "Leg Style", "Panty Leg Style"
                iTagValue = udtStyle.LeotardLegStyle
            Case "Strap Style"
                iTagValue = udtStyle.StrapStyle
            Case "Panty Style"
                iTagValue = udtStyle.PantyStyle
            Case "Panty Styleline"
                iTagValue = udtStyle.LDarts
            Case Else
                iTagValue = 0

        End Select
        Return iTagValue
    End Function

    ''' <summary>
    ''' Populates the Hemline Sweep ribbon option I used a static group with just the two images as opposed to accessing the db
    ''' </summary>
    ''' <param name="GalleryCtrl"></param>
    ''' <remarks></remarks>
    Friend Sub BLBLoadHemlineSweepStyleOptions(ByVal GalleryCtrl As GalleryControl, ByVal sColumn As String)

        Dim sImageName As String = ""
        Dim sImageText As String = ""
        Dim iImageTag As Integer = -1
        Dim iImageHeight As Integer = 0
        Dim iImageWidth As Integer = 0
        ' The caption is fixed. Unlike BLBLoadStyleOptions, no table is read; the two items for
        ' each waist fit are built here.
        Dim sGroupName As String = "Hemline Sweep"
        Dim iGalSelect As Integer
        Dim iGalIndex As Integer

        Try

            ' Sets the shared folder before any AddItemToGroup call. The folder comes from
            ' gsCurrentNav, for example Hemlines when it is Hemline Sweep or Waist Fit.
            sFilePath = gsWDesignerImagesPath & BLBGetImageSubPath() & "\"

            'Set the image heights and widths
            iImageHeight = 150
            iImageWidth = 150

            Dim gigStyle As New GalleryItemGroup

            'Set Image size
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWidth, iImageHeight)
            GalleryCtrl.Gallery.ShowItemText = True

            'Set type of selection - multiple, Single
            GalleryCtrl.Gallery.ItemCheckMode = ItemCheckMode.SingleCheckInGroup

            'Set the caption
            gigStyle.Caption = sGroupName

            'Add the Group to gallery
            GalleryCtrl.Gallery.Groups.Add(gigStyle)

            ' WaistFit 2 uses Unfitted pictures, 3 uses SemiFitted, and any other value uses
            ' Fitted. Each case adds Straight with tag 1 and Flared with tag 2, so with sColumn
            ' HemSweep a HemlineSweep of 1 or 2 picks the matching item.
            Select Case udtStyle.WaistFit
                Case 2

                    sImageName = "WaistUnfitted"
                    ' Garment type 11 uses Top-prefixed pictures. The prefix is added before the
                    ' file check, so a missing Top picture falls back to Blank rather than to the
                    ' unprefixed one. For example, WaistFit 3 gives TopWaistSemiFitted and
                    ' TopWaistSemiFittedFlared.
                    If giGarmentType = 11 Then
                        sImageName = "Top" & sImageName
                    End If

                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Straight"
                    iImageTag = 1
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)
                    sImageName = "WaistUnfittedFlared"
                    If giGarmentType = 11 Then
                        sImageName = "Top" & sImageName
                    End If

                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Flared"
                    iImageTag = 2
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)


                Case 3


                    sImageName = "WaistSemiFitted"

                    If giGarmentType = 11 Then
                        sImageName = "Top" & sImageName
                    End If

                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Straight"
                    iImageTag = 1
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "WaistSemiFittedFlared"

                    If giGarmentType = 11 Then
                        sImageName = "Top" & sImageName
                    End If

                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Flared"
                    iImageTag = 2
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                ' Any WaistFit other than 2 or 3, including 0, falls here and gets the Fitted
                ' pair.
                Case Else


                    sImageName = "WaistFitted"

                    If giGarmentType = 11 Then
                        sImageName = "Top" & sImageName
                    End If

                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Straight"
                    iImageTag = 1
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)


                    sImageName = "WaistFittedFlared"
                    If giGarmentType = 11 Then
                        sImageName = "Top" & sImageName
                    End If

                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Flared"
                    iImageTag = 2
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)


            End Select

            ' The item found for the stored value is checked directly. An exception from the
            ' lookup or the indexing goes to GeneralError, after the group has already been
            ' filled.
            iGalSelect = BLBGetInitialGalleryItem(sColumn)
            iGalIndex = GetGalleryItemIndex(gigStyle, iGalSelect)

            gigStyle.Items(iGalIndex).Checked = True

        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Sets the selected and corresponding image for the Waistline section of the Swimwear designer ribbon
    ''' </summary>
    ''' <param name="GalleryCtrl">The gallery control </param>
    ''' <param name="sColumn">The column name in the wDesignerGalleryItems table</param>
    ''' <remarks></remarks>
    Friend Sub BLBLoadSwimwearBodiceLengthOptions(ByVal GalleryCtrl As GalleryControl, ByVal sColumn As String)

        Dim sImageName As String = ""
        Dim sImageText As String = ""
        Dim iImageTag As Integer = -1
        Dim iImageHeight As Integer = 0
        Dim iImageWidth As Integer = 0
        ' For both Maillot and Tankini, items are tagged 0 No Waistline, 1 Waist and 2 Empire, so
        ' the same stored value selects the same choice for either style.
        Dim sGroupName As String = "Waistline"
        Dim iGalSelect As Integer
        Dim iGalIndex As Integer

        Try

            sFilePath = gsWDesignerImagesPath & BLBGetImageSubPath() & "\"

            'Set the image heights and widths
            iImageHeight = 150
            iImageWidth = 150

            Dim gigStyle As New GalleryItemGroup

            'Set Image size
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWidth, iImageHeight)
            GalleryCtrl.Gallery.ShowItemText = True

            'Set type of selection - multiple, Single
            GalleryCtrl.Gallery.ItemCheckMode = ItemCheckMode.SingleCheckInGroup

            'Set the caption
            gigStyle.Caption = sGroupName

            'Add the Group to gallery
            GalleryCtrl.Gallery.Groups.Add(gigStyle)

            ' Only Maillot and Tankini add items. For Bikini or any other style the group stays
            ' empty, so the selection step below has no item to check.
            Select Case udtStyleText.UStyle

                Case "Maillot"

                    ''Tank Top
                    sImageName = "MaillotTank"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "No Waistline"
                    iImageTag = 0
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    ''Waist
                    sImageName = "MaillotWaist"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Waist"
                    iImageTag = 1
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    ''Empire
                    sImageName = "MaillotEmpire"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Empire"
                    iImageTag = 2
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)


                Case "Tankini"

                    ''Tank Top
                    sImageName = "TankiniTank"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "No Waistline"
                    iImageTag = 0
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    ''Waist
                    sImageName = "TankiniWaist"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Waist"
                    iImageTag = 1
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    ''Empire
                    sImageName = "TankiniEmpire"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Empire"
                    iImageTag = 2
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

            End Select

            ' The stored value for sColumn picks which of tags 0 to 2 is checked, for example
            ' udtStyle.ULength when sColumn is ULength.
            iGalSelect = BLBGetInitialGalleryItem(sColumn)
            iGalIndex = GetGalleryItemIndex(gigStyle, iGalSelect)

            gigStyle.Items(iGalIndex).Checked = True

        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Loads the Tankini pant style options into the SWB designer
    ''' </summary>
    ''' <param name="GalleryCtrl"></param>
    ''' <param name="sColumn"></param>
    ''' <remarks></remarks>
    Friend Sub BLBLoadTankiniSkirtStyles(ByVal GalleryCtrl As GalleryControl, ByVal sColumn As String)

        Dim sImageName As String = ""
        Dim sImageText As String = ""
        Dim iImageTag As Integer = -1
        Dim iImageHeight As Integer = 0
        Dim iImageWidth As Integer = 0
        ' The seven skirt shapes carry tags 1 to 7 for both the waist and empire lengths. Only the
        ' picture prefix changes with the length.
        Dim sGroupName As String = "Skirt Style"
        Dim iGalSelect As Integer
        Dim iGalIndex As Integer

        Try

            sFilePath = gsWDesignerImagesPath & BLBGetImageSubPath() & "\"

            'Set the image heights and widths
            iImageHeight = 150
            iImageWidth = 150

            Dim gigStyle As New GalleryItemGroup

            'Set Image size
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWidth, iImageHeight)
            GalleryCtrl.Gallery.ShowItemText = True

            'Set type of selection - multiple, Single
            GalleryCtrl.Gallery.ItemCheckMode = ItemCheckMode.SingleCheckInGroup

            'Set the caption
            gigStyle.Caption = sGroupName

            'Add the Group to gallery
            GalleryCtrl.Gallery.Groups.Add(gigStyle)

            ' ULength chooses the picture prefix: 1 gives Waist names and 3 gives Empire names,
            ' and any other length leaves the group empty. For example, ULength 3 and the Gathered
            ' item load EmpireGathered.png with tag 3.
            Select Case udtStyle.ULength

                Case 1 'Waist

                    sImageName = "WaistStraight"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    ' The Classic item shows the Straight picture, so its text and picture name
                    ' differ.
                    sImageText = "Classic"
                    iImageTag = 1
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "WaistGored"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Gored"
                    iImageTag = 2
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)


                    sImageName = "WaistGathered"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Gathered"
                    iImageTag = 3
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "WaistFlounced"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Flounced"
                    iImageTag = 4
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "WaistHandkerchief"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Handkerchief"
                    iImageTag = 5
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "WaistScarfHem"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Scarf Hem"
                    iImageTag = 6
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "WaistSlashWaist"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Slash Waist"
                    iImageTag = 7
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                Case 3 'Empire

                    sImageName = "EmpireStraight"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Classic"
                    iImageTag = 1
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "EmpireGored"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Gored"
                    iImageTag = 2
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "EmpireGathered"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Gathered"
                    iImageTag = 3
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "EmpireFlounced"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Flounced"
                    iImageTag = 4
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "EmpireHandkerchief"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Handkerchief"
                    iImageTag = 5
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "EmpireScarfHem"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Scarf Hem"
                    iImageTag = 6
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "EmpireSlashWaist"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Slash Waist"
                    iImageTag = 7
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

            End Select

            ' With sColumn SkirtStyle, BLBGetInitialGalleryItem returns udtStyle.LStyle, which is
            ' matched against tags 1 to 7.
            iGalSelect = BLBGetInitialGalleryItem(sColumn)
            iGalIndex = GetGalleryItemIndex(gigStyle, iGalSelect)

            gigStyle.Items(iGalIndex).Checked = True

        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Populates the StyleLine option for swimwear designers
    ''' </summary>
    ''' <param name="GalleryCtrl"></param>
    ''' <param name="sColumn"></param>
    ''' <remarks></remarks>
    Friend Sub BLBLoadSwimwearStylelineOptions(ByVal GalleryCtrl As GalleryControl, ByVal sColumn As String)

        Dim sImageName As String = ""
        Dim sImageText As String = ""
        Dim iImageTag As Integer = -1
        Dim iImageHeight As Integer = 0
        Dim iImageWidth As Integer = 0
        ' Each swimwear style gets two items: None, tagged 0, using the Tank picture, and
        ' Princess, tagged 1.
        Dim sGroupName As String = "Styleline"
        Dim iGalSelect As Integer
        Dim iGalIndex As Integer

        Try

            sFilePath = gsWDesignerImagesPath & BLBGetImageSubPath() & "\"

            'Set the image heights and widths
            iImageHeight = 150
            iImageWidth = 150

            Dim gigStyle As New GalleryItemGroup

            'Set Image size
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWidth, iImageHeight)
            GalleryCtrl.Gallery.ShowItemText = True

            'Set type of selection - multiple, Single
            GalleryCtrl.Gallery.ItemCheckMode = ItemCheckMode.SingleCheckInGroup

            'Set the caption
            gigStyle.Caption = sGroupName

            'Add the Group to gallery
            GalleryCtrl.Gallery.Groups.Add(gigStyle)

            ' Maillot, Tankini and Bikini differ only in the picture prefix. Any other style
            ' leaves the group empty.
            Select Case udtStyleText.UStyle

                Case "Maillot"

                    ''Tank Top
                    sImageName = "MaillotTank"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "None"
                    iImageTag = 0
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    ''Princess
                    sImageName = "MaillotPrincess"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Princess"
                    iImageTag = 1
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)


                Case "Tankini"

                    ''Tank Top
                    sImageName = "TankiniTank"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "None"
                    iImageTag = 0
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    ''Princess
                    sImageName = "TankiniPrincess"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Princess"
                    iImageTag = 1
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)


                Case "Bikini"

                    ''Tank Top
                    sImageName = "BikiniTank"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "None"
                    iImageTag = 0
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    ''Princess
                    sImageName = "BikiniPrincess"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Princess"
                    iImageTag = 1
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)


            End Select

            ' For garment type 12 with sColumn Styleline, BLBGetInitialGalleryItem returns FDarts,
            ' so that value chooses between tags 0 and 1.
            iGalSelect = BLBGetInitialGalleryItem(sColumn)
            iGalIndex = GetGalleryItemIndex(gigStyle, iGalSelect)

            gigStyle.Items(iGalIndex).Checked = True

        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Loads Bra Closure options for Bra Closures and Corset closure selections as they share the same db table and are rendered correctly with one method
    ''' </summary>
    ''' <param name="GalleryCtrl"></param>
    ''' <param name="sColumn"></param>
    ''' <remarks></remarks>
    Friend Sub BLBLoadBraClosureStyleOptions(ByVal GalleryCtrl As GalleryControl, ByVal sColumn As String)

        Dim sImageName As String = ""
        Dim sImageText As String = ""
        Dim iImageTag As Integer = -1
        Dim iImageHeight As Integer = 0
        Dim iImageWidth As Integer = 0
        ' Tags stay fixed per closure kind across every style: 1 back hooks, 2 front hooks, 3
        ' front clasp, 4 Velcro, 5 back lacing, 6 front lacing. A stored value therefore means the
        ' same closure whichever style offers it.
        Dim sGroupName As String = "Bra Closure"
        Dim iGalSelect As Integer
        Dim iGalIndex As Integer

        Try

            ' With gsCurrentNav set to Bra Closure, BLBGetImageSubPath returns Foundation, so
            ' these pictures come from that folder.
            sFilePath = gsWDesignerImagesPath & BLBGetImageSubPath() & "\"

            'Set the image heights and widths
            iImageHeight = 150
            iImageWidth = 150

            Dim gigStyle As New GalleryItemGroup

            'Set Image size
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWidth, iImageHeight)
            GalleryCtrl.Gallery.ShowItemText = True

            'Set type of selection - multiple, Single
            GalleryCtrl.Gallery.ItemCheckMode = ItemCheckMode.SingleCheckInGroup

            'Set the caption
            gigStyle.Caption = sGroupName

            'Add the Group to gallery
            GalleryCtrl.Gallery.Groups.Add(gigStyle)

            Select Case udtStyleText.UStyle

                ' The three bra styles share one list: back and front hooks, an optional front
                ' clasp, and Velcro.
                Case "Underwire Bra", "Unwired Bra", "Full Coverage Bra"

                    sImageName = "ClosureBackHooks"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Back Hooks"
                    iImageTag = 1
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "ClosureFrontHooks"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Front Hooks"
                    iImageTag = 2
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    'Front clasps for underwire bras only
                    If udtStyleText.UStyle = "Underwire Bra" And udtStyle.BraLowerBand = 2 Then
                        ' Reached only for Underwire Bra with BraLowerBand 2. Otherwise tag 3 is
                        ' not offered, and the list goes from tag 2 straight to tag 4.
                        sImageName = "ClosureFrontClasp"
                        If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                            sImageName = "Blank"
                        End If
                        sImageText = "Front Clasp"
                        iImageTag = 3
                        AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)
                    End If

                    ''Velcro
                    sImageName = "ClosureVelcro"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Velcro"
                    iImageTag = 4
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)


                ' Paneled Corset options depend on the Styleline text. Bra Top adds back hooks and
                ' back lacing with BraTop pictures. Any other styleline adds all four hook and
                ' lacing items with PaneledCorset pictures.
                Case "Paneled Corset" ' corset top needs corset options only

                    Select Case udtStyleText.Styleline

                        Case "Bra Top" ' If corset is merged with bra then display only back hooks

                            sImageName = "BraTopHooks"
                            If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageText = "Back Hooks"
                            iImageTag = 1
                            AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                            sImageName = "BraTopLacing"
                            If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageText = "Back Lacing"
                            iImageTag = 5
                            AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                        Case Else

                            sImageName = "PaneledCorsetBackHooks"
                            If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageText = "Back Hooks"
                            iImageTag = 1
                            AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                            sImageName = "PaneledCorsetFrontHooks"
                            If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageText = "Front Hooks"
                            iImageTag = 2
                            AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)


                            sImageName = "PaneledCorsetBackLacing"
                            If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageText = "Back Lacing"
                            iImageTag = 5
                            AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                            sImageName = "PaneledCorsetFrontLacing"
                            If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageText = "Front Lacing"
                            iImageTag = 6
                            AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    End Select

                ' The two corset stay styles offer lacing only, tags 5 and 6, each with pictures
                ' named after its own style.
                Case "Corset Stay 1"
                    sImageName = "CorsetStay1BackLacing"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Back Lacing"
                    iImageTag = 5
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "CorsetStay1FrontLacing"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Front Lacing"
                    iImageTag = 6
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                Case "Corset Stay 2"
                    sImageName = "CorsetStay2BackLacing"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Back Lacing"
                    iImageTag = 5
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "CorsetStay2FrontLacing"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Front Lacing"
                    iImageTag = 6
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                ' 17th Corset 2 also offers lacing only, and its pictures use the Corset4 prefix
                ' rather than the style name.
                Case "17th Corset 2"

                    sImageName = "Corset4BackLacing"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Back Lacing"
                    iImageTag = 5
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "Corset4FrontLacing"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Front Lacing"
                    iImageTag = 6
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                ' Waist Cincher uses one hooks picture for both hook items and one lacing picture
                ' for both lacing items. Only the text and tag differ between each pair.
                Case "Waist Cincher"

                    sImageName = "WaistCincherHooks"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Back Hooks"
                    iImageTag = 1
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "WaistCincherHooks"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Front Hooks"
                    iImageTag = 2
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "WaistCincherLacing"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Back Lacing"
                    iImageTag = 5
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "WaistCincherLacing"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Front Lacing"
                    iImageTag = 6
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)
            End Select

            ' The stored value for sColumn, for example BraClosure for the key Bra Closure, picks
            ' the checked item by tag.
            iGalSelect = BLBGetInitialGalleryItem(sColumn)
            iGalIndex = GetGalleryItemIndex(gigStyle, iGalSelect)

            gigStyle.Items(iGalIndex).Checked = True

        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Loads Bodice Length options for activewear that are different from lingerie
    ''' </summary>
    ''' <param name="GalleryCtrl"></param>
    ''' <param name="sColumn"></param>
    ''' <remarks></remarks>
    Friend Sub BLBLoadActivewearBodiceLengthOptions(ByVal GalleryCtrl As GalleryControl, ByVal sColumn As String)

        Dim sImageName As String = ""
        Dim sImageText As String = ""
        Dim iImageTag As Integer = -1
        Dim iImageHeight As Integer = 0
        Dim iImageWidth As Integer = 0
        ' Bodice Length uses tags 0 No Waistline, 1 Waist and 2 Empire. Empire is left out for a
        ' Ballerina bodice.
        Dim sGroupName As String = "Bodice Length"
        Dim iGalSelect As Integer
        Dim iGalIndex As Integer

        Try

            sFilePath = gsWDesignerImagesPath & BLBGetImageSubPath() & "\"

            'Set the image heights and widths
            iImageHeight = 150
            iImageWidth = 150

            Dim gigStyle As New GalleryItemGroup

            'Set Image size
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWidth, iImageHeight)
            GalleryCtrl.Gallery.ShowItemText = True

            'Set type of selection - multiple, Single
            GalleryCtrl.Gallery.ItemCheckMode = ItemCheckMode.SingleCheckInGroup

            'Set the caption
            gigStyle.Caption = sGroupName

            'Add the Group to gallery
            GalleryCtrl.Gallery.Groups.Add(gigStyle)

            ' Bodysuit and Leotard have their own pictures; every other style falls to Case Else
            ' and uses Classic pictures.
            Select Case udtStyleText.UStyle

                Case "Bodysuit"

                    ''Tank Top
                    sImageName = "Bodysuit"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "No Waistline"
                    iImageTag = 0
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    ''Waist
                    sImageName = "BodysuitWaist"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Waist"
                    iImageTag = 1
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    ''Empire
                    sImageName = "BodysuitEmpire"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Empire"
                    iImageTag = 2
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                Case "Leotard"

                    sImageName = "Leotard"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "No Waistline"
                    iImageTag = 0
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    'Leotard, waist, empire

                    sImageName = "LeotardWaist"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Waist"
                    iImageTag = 1
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    ' A Leotard with a Ballerina bodice stops at two items, No Waistline and
                    ' Waist.
                    If udtStyleText.BodiceStyle <> "Ballerina" Then
                        sImageName = "LeotardEmpire"
                        If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                            sImageName = "Blank"
                        End If
                        sImageText = "Empire"
                        iImageTag = 2
                        AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)
                    End If

                Case Else

                    ' For styles other than Bodysuit and Leotard, the No Waistline item uses the
                    ' ClassicStraight picture.
                    sImageName = "ClassicStraight"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "No Waistline"
                    iImageTag = 0
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    sImageName = "ClassicWaist"
                    If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageText = "Waist"
                    iImageTag = 1
                    AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)

                    ' With a Ballerina bodice no Empire item is added here. A ULength of 3 is
                    ' therefore reset below, and other values are left alone.
                    If udtStyleText.BodiceStyle = "Ballerina" Then
                        Select Case udtStyle.ULength
                            Case 3
                                ' ULength and its text are reset together to 0 and No Waistline,
                                ' matching the tag 0 item. This changes the shared style itself,
                                ' not only the gallery.
                                udtStyle.ULength = 0
                                udtStyleText.ULength = "No Waistline"
                        End Select
                    Else
                        sImageName = "ClassicEmpire"
                        If Not System.IO.File.Exists(sFilePath & sImageName & ".png") Then
                            sImageName = "Blank"
                        End If
                        sImageText = "Empire"
                        iImageTag = 2
                        AddItemToGroup(gigStyle, sImageName, sImageText, iImageTag, True)
                    End If

            End Select

            ' The reset above happens before this lookup, so with a Ballerina bodice and a former
            ' ULength of 3 the stored value is now 0.
            iGalSelect = BLBGetInitialGalleryItem(sColumn)
            iGalIndex = GetGalleryItemIndex(gigStyle, iGalSelect)

            gigStyle.Items(iGalIndex).Checked = True

        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Builds one gallery item from sFilePath &amp; sImageName &amp; .png, with the given text and
    ''' tag, and adds it to the group. The caller must set sFilePath first. The file is checked
    ''' again here, so a name missing from disk, including a missing Blank.png, adds nothing and
    ''' every later item moves up one position.
    ''' </summary>
    Private Sub AddItemToGroup(ByVal GalleryGrp As GalleryItemGroup, ByVal sImageName As String,
                                    ByVal sImageTitle As String, ByVal iTag As Integer, ByVal bEnabled As Boolean)

        Dim itemGal As GalleryItem = Nothing
        Dim imgImage As Image = Nothing
        Dim sImageToolTip As String = ""

        'Validate existence of image before adding it to the control
        If File.Exists(sFilePath & sImageName & ".png") Then
            ' The picture is read into memory (the native image loader does not follow MONO_IOMAP paths), so the file stays free.
            imgImage = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(sFilePath & sImageName & ".png")))

            'Create gallery item
            itemGal = New GalleryItem(imgImage, sImageTitle, sImageToolTip)
            ' The tag is what GetGalleryItemIndex is given by both the initial selection and
            ' BLBChangeGroupImages, so it must be the option's stored style value.
            itemGal.Tag = iTag
            ' The group receives a new GalleryItem constructed from itemGal, not itemGal itself.
            GalleryGrp.Items.Add(New GalleryItem(itemGal))

        End If
    End Sub

End Module
