' Builds DevExpress ribbon gallery groups of picture thumbnails for the designer's style option
' pages, taking each option list either from a SQL Server Compact table or from fixed lists chosen
' by garment type and udtStyle values. Every loader follows the same order: it sets the module
' folder sFilePath from the current navigation page, configures the gallery and adds a new group,
' adds items through AddItemToGroup, and then checks the item whose tag equals the stored udtStyle
' value. The loaders share the globals giGarmentType, gsCurrentNav, udtStyle and udtStyleText. The
' pleat, yoke and belt caption routines refresh existing items from udtStyle flags after the items
' have been loaded.
Option Strict Off
Option Explicit On
Imports System.Data.SqlServerCe
Imports System.IO
Imports DevExpress.XtraBars
Module modVELSANIADesignerDB
    Private sGarmentType As String = ""
    ''' <summary>
    ''' Image folder, ending in a backslash, that AddItemToGroup reads from. Each loader sets it
    ''' from VELSANIAGetImageSubPath before it adds any item. The folder follows gsCurrentNav, so a
    ''' loader run after the page changes must recompute it, or the thumbnails would come from the
    ''' previous page's folder.
    ''' </summary>
    Private sFilePath As String = ""

    '---------------------------------------------------------------------------------------
    ' Procedure : VELSANIALoadStyleOptions
    ' DateTime  : 11/21/2014
    ' Purpose   : Try to make this sub big enough and robust enough to populate any of the style lists in Child Form VELSANIA
    '             Tried it with Leg Style and it looks good.
    '---------------------------------------------------------------------------------------
    Friend Sub VELSANIALoadStyleOptions(GalleryCtrl As Ribbon.GalleryControl, sTableName As String, sGroupCaption As String, sColumn As String)
        ' The connection is never opened here. SqlCeDataAdapter.Fill opens a closed connection,
        ' reads, and closes it again. The Finally block disposes it whether or not the load
        ' succeeds.
        Dim sConnection As New SqlCeConnection(gsCDesignerData)

        Dim sSQL As String = ""

        'Must use SqlCeDataAdapter and DataTable.Fill method to display all records in sdfCon or
        'sAddonsCon databases
        Dim adpAddonDarts As SqlCeDataAdapter
        ' Holds every column of the table because each option row needs three related columns:
        ' sColumn for the caption, sColumn & "Image" for the picture's base file name, and sColumn
        ' & "Tag" for the numeric value that udtStyle stores. For example, sColumn "LegStyle"
        ' requires columns LegStyleImage and LegStyleTag as well.
        Dim sfdDesignerView As New DataTable

        'Must use DataSet and DataRow objects to display records from DataTable Object.
        Dim drAddons As DataRow = Nothing
        Dim iCount As Integer = 0
        Dim iRecCount As Integer
        Dim sImageName As String = ""
        Dim sCaption As String = ""
        Dim iTag As Integer = -1

        Dim iImageHeight As Integer = 0
        Dim iImageWidth As Integer = 0
        Try
            ' The folder depends on the navigation page, not on sTableName. For example,
            ' gsCurrentNav "Leg Style" gives gsCDesignerImagesPath & "Panties" & "\". It must be
            ' set before the first AddItemToGroup call, because that helper reads this module
            ' field rather than taking a path argument.
            sFilePath = gsCDesignerImagesPath & VELSANIAGetImageSubPath() & "\"

            ' Thumbnails are requested at 150 by 150 pixels, and ZoomInside scales each picture to
            ' fit inside that box while keeping its proportions.
            iImageHeight = 150
            iImageWidth = 150
            'Create a gallery item group

            Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
            ' Specify item image layout options.
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
            ' Specify the size of gallery item images.
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWidth, iImageHeight)
            ' Specify whether or not gallery item captions are visible.
            GalleryCtrl.Gallery.ShowItemText = True

            ' The check mode is chosen from the group caption, but the caption rewriting at the
            ' end of this method is chosen from sColumn. The Pleats, Yokes and Belts groups
            ' therefore get both multi-check and on/off captions only when the caption and the
            ' column carry the same word.
            Select Case sGroupCaption
                ' In these three groups each item is an independent on/off switch, as the caption
                ' routines below show, so several items may be checked at the same time.
                Case Is = "Pleats", "Yokes", "Belts"
                    ' Allow multiple items in a group to be checked simultaneously.
                    GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.MultipleInGroup
                Case Else
                    ' Allow only a single item in a group to be checked.
                    GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheckInGroup
            End Select

            ' Add the group to the gallery ...
            GalleryGrp.Caption = sGroupCaption
            ' Add the group to the gallery.
            GalleryCtrl.Gallery.Groups.Add(GalleryGrp)

            ' With the flag off, items appear in whatever order the engine returns the rows,
            ' because SQL does not guarantee an order without ORDER BY. With the flag on, they are
            ' sorted by the caption column.
            If gbSortAlphabet Then
                ' Both names go inside square brackets, with every "]" doubled so that it cannot
                ' close the identifier early. For example, a table named "Leg]Style" becomes
                ' "[Leg]]Style]".
                sSQL = "SELECT * FROM [" & Replace(sTableName, "]", "]]") & "] ORDER BY [" & Replace(sColumn, "]", "]]") & "]"
            Else
                sSQL = "SELECT * FROM [" & Replace(sTableName, "]", "]]") & "]"
            End If

            adpAddonDarts = New SqlCeDataAdapter(sSQL, sConnection)

            adpAddonDarts.Fill(sfdDesignerView)    'Ready to open desigerview
            iRecCount = sfdDesignerView.Rows.Count

            For Each drAddons In sfdDesignerView.Rows
                drAddons = sfdDesignerView.Rows(iCount)
                ' A row whose caption is null gives no item at all, even if its Image and Tag
                ' columns hold values.
                If Not DBNull.Value.Equals(drAddons(sColumn)) Then
                    'Get the image name for this item
                    sImageName = ""
                    ' A null image name leaves sImageName empty. The prefixes below may then turn
                    ' it into a bare prefix such as "Dress", and if no file has that name the
                    ' Blank picture is used.
                    If Not DBNull.Value.Equals(drAddons(sColumn & "Image")) Then
                        sImageName = CStr(drAddons(sColumn & "Image"))
                    End If

                    ' The table stores one base picture name for each option, while the same
                    ' option is drawn differently for each garment type, bodice length or style.
                    ' The prefix added here selects that variant file. For example, type 3 on
                    ' "Front Darts" with ULength 3 and the base name "Single" looks for
                    ' EmpireSingle.png in the Darts folder. Garment types not listed keep the base
                    ' name.
                    Select Case giGarmentType
                        Case 3
                            Select Case gsCurrentNav
                                Case Is = "Front Darts", "Back Darts", "Number Front Torso Darts",
                                            "Number Back Torso Darts", "Number Front Waist Darts",
                                            "Number Back Waist Darts"
                                    ' On dart pages only ULength 1 and 3 get a prefix. Lengths
                                    ' such as 0 or 4 keep the plain base name.
                                    Select Case udtStyle.ULength
                                        Case Is = 1
                                            sImageName = "Dress" & sImageName
                                        Case Is = 3
                                            sImageName = "Empire" & sImageName
                                    End Select
                                ' Only ULength 0 gets "Dress", and every other length gets
                                ' "DressWaist". For the base name "Fitted", ULength 0 gives
                                ' "DressFitted" and ULength 4 gives "DressWaistFitted".
                                Case Is = "Waist Fit"
                                    Select Case udtStyle.ULength
                                        Case Is = 0 'Regular Dress Bodice
                                            sImageName = "Dress" & sImageName
                                        Case Else 'Waist Length, Empire Length, Drop Length
                                            sImageName = "DressWaist" & sImageName
                                    End Select
                                Case Is = "Pleats", "Bodice Length"
                                    sImageName = "Dress" & sImageName
                                Case Is = "Skirt Length"
                                    sImageName = "Skirt" & sImageName
                                ' The Shawl variant is used only when the front neckline value is
                                ' 12. Any other neckline shows the base picture.
                                Case Is = "Collar Roll Type"
                                    If udtStyle.FNeckline = 12 Then
                                        sImageName = "Shawl" & sImageName
                                    End If

                            End Select
                        ' Type 5 splits its dart pictures by style name. "Leotard" gets Leotard
                        ' prefixes and every other style gets Jumpsuit prefixes. This matches the
                        ' DartsLeotards and DartsJumpsuits folders that VELSANIAGetImageSubPath
                        ' picks for the same pages. ULength 2 or 4 adds no prefix.
                        Case 5
                            Select Case gsCurrentNav
                                Case Is = "Waist Fit"
                                    sImageName = "Dress" & sImageName
                                Case Is = "Front Darts", "Back Darts", "Number Front Waist Darts",
                                        "Number Back Waist Darts", "Number Front Torso Darts",
                                        "Number Back Torso Darts"
                                    Select Case udtStyleText.UStyle
                                        Case Is = "Leotard"
                                            Select Case udtStyle.ULength
                                                Case Is = 1
                                                    sImageName = "LeotardWaist" & sImageName
                                                Case Is = 3
                                                    sImageName = "LeotardEmpire" & sImageName
                                                Case Is = 0
                                                    sImageName = "Leotard" & sImageName
                                            End Select
                                        Case Else
                                            Select Case udtStyle.ULength
                                                Case Is = 1
                                                    sImageName = "JumpsuitWaist" & sImageName
                                                Case Is = 3
                                                    sImageName = "JumpsuitEmpire" & sImageName
                                                Case Is = 0
                                                    sImageName = "Jumpsuit" & sImageName
                                            End Select
                                    End Select
                                Case Is = "Bodice Length"
                                    sImageName = "Jumpsuit" & sImageName
                                Case Is = "Collar Roll Type"
                                    If udtStyle.FNeckline = 12 Then
                                        sImageName = "Shawl" & sImageName
                                    End If
                            End Select
                        ' Types 2 and 4 use Top pictures for fit, pleat, hem and pocket pages,
                        ' while Jacket Length uses the Skirt pictures.
                        Case 2, 4
                            Select Case gsCurrentNav
                                Case Is = "Waist Fit", "Pleats", "Hem Shape", "Hemline Treatment"
                                    sImageName = "Top" & sImageName
                                Case Is = "Collar Roll Type"
                                    If udtStyle.FNeckline = 12 Then
                                        sImageName = "Shawl" & sImageName
                                    End If
                                Case Is = "Integrated Pocket"
                                    sImageName = "Top" & sImageName
                                Case Is = "Jacket Length"
                                    sImageName = "Skirt" & sImageName
                            End Select
                        ' Type 15 chooses the prefix from the style name. On Hem Sweep and
                        ' Closure, styles missing from every list keep the base name. On Hemline
                        ' Treatment, the Case Else sends every non-pant style to Top.
                        Case 15
                            Select Case gsCurrentNav
                                Case Is = "Hem Sweep"
                                    Select Case udtStyleText.UStyle
                                        Case Is = "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono",
                                                    "Tie Top", "Sweatshirt", "Vest", "Dress Shirt",
                                                    "Cape", "Capelet", "One Piece Dress", "Two Piece Dress",
                                                    "Yoked Dress", "Drop Waist Dress", "Empire Waist Dress",
                                                    "Sundress", "Jumper", "Princess"
                                            sImageName = "Top" & sImageName
                                        Case Is = "Skirt"
                                            sImageName = "Skirt" & sImageName
                                    End Select
                                Case Is = "Closure"
                                    Select Case udtStyleText.UStyle
                                        Case Is = "Leotard", "Jumpsuit", "Playsuit", "Overalls", "Sleeper",
                                                    "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono",
                                                    "Tie Top", "Sweatshirt", "Vest", "Dress Shirt", "Cape",
                                                    "Capelet", "One Piece Dress", "Two Piece Dress",
                                                    "Yoked Dress", "Drop Waist Dress", "Empire Waist Dress",
                                                    "Sundress", "Jumper", "Princess"
                                            sImageName = "Top" & sImageName
                                        Case Is = "Skirt"
                                            sImageName = "Skirt" & sImageName
                                        Case Is = "Classic Pants", "Jeans", "Panel Pants", "Briefs",
                                                    "Tights", "Culottes", "Sweat Pants", "Skort"
                                            sImageName = "Pant" & sImageName
                                    End Select
                                Case Is = "Hemline Treatment"
                                    Select Case udtStyleText.UStyle
                                        Case Is = "Jumpsuit", "Playsuit", "Overalls", "Sleeper",
                                                    "Classic Pants", "Jeans", "Panel Pants", "Briefs", "Tights",
                                                    "Culottes", "Sweat Pants", "Skort"
                                            sImageName = "Pant" & sImageName
                                        Case Else
                                            sImageName = "Top" & sImageName 'Catch-all for Tops and Skirts
                                    End Select
                            End Select
                        ' Type 13 follows the same pattern with its own shorter lists. For
                        ' example, a style not named under Closure keeps its base name, while on
                        ' Hemline Treatment any non-pant style becomes Top.
                        Case 13
                            Select Case gsCurrentNav
                                Case Is = "Closure"
                                    Select Case udtStyleText.UStyle
                                        Case Is = "Crawler", "Jumpsuit", "Playsuit", "Overalls", "Sleeper",
                                                    "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono",
                                                    "Cape", "One Piece Dress", "Two Piece Dress",
                                                    "Yoked Dress", "Sundress"
                                            sImageName = "Top" & sImageName
                                        Case Is = "Skirt"
                                            sImageName = "Skirt" & sImageName
                                        Case Is = "Pants", "Panel Pants"
                                            sImageName = "Pant" & sImageName
                                    End Select
                                Case Is = "Hemline Treatment"
                                    Select Case udtStyleText.UStyle
                                        Case Is = "Jumpsuit", "Playsuit", "Overalls", "Sleeper",
                                                    "Pants", "Panel Pants"
                                            sImageName = "Pant" & sImageName
                                        Case Else
                                            sImageName = "Top" & sImageName 'Catch-all for Tops
                                    End Select
                            End Select
                        ' For swimwear, Bodice Style and Leg Style take the prefix from the style
                        ' name, and Bikini and Tankini share the Bikini leg pictures. On Panty
                        ' Styleline, only Maillot with ULength 1 or 3 gets a prefix.
                        Case 12
                            Select Case gsCurrentNav
                                Case Is = "Bodice Style"
                                    Select Case udtStyleText.UStyle
                                        Case Is = "Maillot"
                                            sImageName = "Maillot" & sImageName
                                        Case Is = "Bikini"
                                            sImageName = "Bikini" & sImageName
                                        Case Is = "Tankini"
                                            sImageName = "Tankini" & sImageName
                                    End Select
                                Case Is = "Panty Styleline"
                                    Select Case udtStyleText.UStyle
                                        Case Is = "Maillot"
                                            Select Case udtStyle.ULength 'One will work fine
                                                Case Is = 1
                                                    sImageName = "MaillotWaist" & sImageName
                                                Case Is = 3
                                                    sImageName = "MaillotEmpire" & sImageName
                                            End Select
                                    End Select
                                Case Is = "Leg Style"
                                    Select Case udtStyleText.UStyle
                                        Case Is = "Maillot"
                                            sImageName = "Maillot" & sImageName
                                        Case Is = "Bikini", "Tankini"
                                            sImageName = "Bikini" & sImageName
                                    End Select
                            End Select
                        Case 14
                    End Select

                    ' Runs after the garment prefixes for every garment type. No garment branch
                    ' handles "Collar Style", so the names compared here are still the raw base
                    ' names from the table.
                    Select Case gsCurrentNav
                        Case Is = "Collar Style"
                            ' For neckline 28, or for 3 and 16, the listed collar pictures are
                            ' swapped for neckline-specific drawings. For example, FNeckline 16
                            ' with "CollarShirt" gives "VNeckCollarShirt". Once a prefix is added
                            ' the name no longer equals any later literal, so at most one of these
                            ' lines changes it. Unlisted collars and other necklines keep the base
                            ' name.
                            Select Case udtStyle.FNeckline
                                Case Is = 28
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
                                Case Is = 3, 16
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
                    ' The check uses the same module folder that AddItemToGroup opens, so an
                    ' option without a drawing falls back to Blank.png in that folder instead of
                    ' being dropped.
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If

                    ' CInt on the Tag column throws on DBNull or non-numeric text. Control then
                    ' jumps to the Catch, and the group keeps only the items added before that
                    ' row.
                    sCaption = drAddons(sColumn).ToString
                    iTag = CInt(drAddons(sColumn & "Tag"))
                    ' The tag, not the item's position, identifies the item from here on. Both the
                    ' initial check and the caption routines look items up by tag.
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                End If
                iCount = iCount + 1       'Increase loop counter
            Next

            ' Reads the stored choice for this column and finds the item carrying that tag. For
            ' example, sColumn "BNeck" with udtStyle.BNeckline 5 selects the item whose tag is 5.
            Dim iSelectedItem As Integer = VELSANIAGetInitialGalleryItem(sColumn)
            Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iSelectedItem)

            ' Special groups
            Select Case sColumn
                ' Pleat captions are rewritten for tags 1 to 5 only for garment types 2, 3, 4 and
                ' 8. Other types keep the captions from the table and get no default check.
                Case Is = "Pleats"
                    Select Case giGarmentType
                        Case Is = 2, 3, 4
                            VELSANIAChangePleatCaptions(GalleryGrp, 1)
                            VELSANIAChangePleatCaptions(GalleryGrp, 2)
                            VELSANIAChangePleatCaptions(GalleryGrp, 3)
                            VELSANIAChangePleatCaptions(GalleryGrp, 4)
                            VELSANIAChangePleatCaptions(GalleryGrp, 5)
                        Case Is = 8
                            VELSANIAChangePleatCaptions(GalleryGrp, 1)
                            VELSANIAChangePleatCaptions(GalleryGrp, 2)
                            VELSANIAChangePleatCaptions(GalleryGrp, 3)
                            VELSANIAChangePleatCaptions(GalleryGrp, 4)
                            VELSANIAChangePleatCaptions(GalleryGrp, 5)
                    End Select
                ' Yoke and belt items get captions and pictures that show the current on/off state
                ' from udtStyle, rather than a checked default.
                Case Is = "Yokes"
                    VELSANIAChangeYokeCaptions(GalleryGrp, 1)
                    VELSANIAChangeYokeCaptions(GalleryGrp, 2)
                Case Is = "Belts"
                    VELSANIAChangeBeltsCaptions(GalleryGrp, 1)
                    VELSANIAChangeBeltsCaptions(GalleryGrp, 2)
                ' Only single-choice groups get a default item checked here.
                Case Else
                    ' Check a default item.
                    If GalleryGrp.Items(iIndex) IsNot Nothing Then
                        GalleryGrp.Items(iIndex).Checked = True
                    End If
            End Select

        Catch ex As Exception
            ' The failure is reported under this method's name, and the Finally block still
            ' releases the table and connection.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Runs on both success and failure, so neither the table nor the connection outlives
            ' the call.
            sfdDesignerView.Dispose()
            sConnection.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Maps the current navigation page, not any argument, to an image subfolder name, so
    ''' gsCurrentNav must already name the page being built. For example, "Sleeve Cuff" gives
    ''' "Sleeves", while "Pant Style" gives "Jumpsuits" for garment type 5 and "Pants" for any other
    ''' type.
    ''' </summary>
    Friend Function VELSANIAGetImageSubPath() As String
        'This function get the Image sub path for style options
        Dim sSubPath As String = ""

        Select Case gsCurrentNav
            ' Jumpsuit-specific pages always use the Jumpsuits folder. The generic pant pages
            ' below use it only when the garment type is 5.
            Case "Jumpsuit Pant Leg Style", "Jumpsuit Pant Style"
                sSubPath = "Jumpsuits"
            Case "Pant Style", "Pant Leg Style", "Dart Style", "Skort Panel"
                Select Case giGarmentType
                    Case Is = 5
                        sSubPath = "Jumpsuits"
                    Case Else
                        sSubPath = "Pants"
                End Select
            Case "Front Closure", "Back Closure", "Closure"
                sSubPath = "Closures"
            ' Dart pages for type 5 split into leotard and jumpsuit folders by style name,
            ' matching the Leotard and Jumpsuit prefixes in VELSANIALoadStyleOptions.
            Case "Front Darts", "Back Darts", "Number Front Torso Darts", "Number Back Torso Darts",
                        "Number Front Waist Darts", "Number Back Waist Darts"
                Select Case giGarmentType
                    Case Is = 5
                        Select Case udtStyleText.UStyle
                            Case Is = "Leotard"
                                sSubPath = "DartsLeotards"
                            Case Else
                                sSubPath = "DartsJumpsuits"
                        End Select
                    Case Else
                        sSubPath = "Darts"
                End Select
            Case "Front Neckline", "Back Neckline"
                sSubPath = "Necklines"
            ' "Waist Fit" pictures are kept in the Hemlines folder together with the hem pages.
            Case "Waist Fit", "Hemline Sweep", "Hem Sweep", "Hem Shape", "Hemline Treatment", "Wrap Shape"
                sSubPath = "Hemlines"
            Case "Sleeve Style", "Sleeve Length", "Sleeve Hemline Shape", "Sleeve Cuff", "Sleeve Placket"
                sSubPath = "Sleeves"
            Case "Collar Style", "Lapel Style", "Lapel Shape", "Collar Notch Shape", "Shawl Collar Style",
                        "Shawl Notch Shape", "Collar Roll Type"
                sSubPath = "Collars"
            Case "Integrated Pocket"
                sSubPath = "Pockets"
            Case "Midriff Style", "Center Back Style", "Waistline", "Length", "Pleats",
                        "Kimono/Dolman Underarm Style", "Peplum Style", "Belt Style"
                sSubPath = "Components"
            Case "Jacket Length", "Sheath Length", "Pant Length", "Skirt Length", "Bodice Length"
                sSubPath = "Lengths"
            ' Skirt-shaped pages read from Dresses for garment types 3, 13 and 15, and from Skirts
            ' for every other type. For example, "Number of Gores" with type 13 gives Dresses, and
            ' with type 8 gives Skirts.
            Case "Skirt Style", "Yoke Skirt", "Skirt Yoke Style", "Number of Gores", "Number of Tiers",
                        "Number of Flounces", "Inset Hem Style", "Number of Chevrons"
                If giGarmentType = 3 OrElse
                        giGarmentType = 13 OrElse
                        giGarmentType = 15 Then
                    sSubPath = "Dresses"
                Else
                    sSubPath = "Skirts"
                End If
            Case "Yokes", "Yoke Seam", "Yoke Style"
                sSubPath = "Yokes"
            Case "Front Waist Style", "Back Waist Style", "Dress Skirt Style"
                sSubPath = "Dresses"
            Case "Facings and Lining"
                sSubPath = "Jackets"
            Case "Bodice Style", "Styleline"
                sSubPath = "Swimwear"
            Case "Panty Style", "Panty Styleline", "Leg Style", "Leotard Leg Style", "Panty Leg Style"
                sSubPath = "Panties"
            ' An unlisted page returns an empty name, so the loaders look in gsCDesignerImagesPath
            ' followed directly by "\".
            Case Else
                sSubPath = ""
        End Select
        Return sSubPath
    End Function


    ''' <summary>
    ''' Turns a column name into the value currently stored in udtStyle. The loaders use that value
    ''' as the tag of the item to check. Any name not listed returns 0.
    ''' </summary>
    Friend Function VELSANIAGetInitialGalleryItem(sColumn As String) As Integer
        'This function set the initial gallery selected item
        'for style options
        Dim iItem As Integer = 0

        Select Case sColumn
            Case Is = "FNeck"
                iItem = udtStyle.FNeckline
            Case Is = "BNeck"
                iItem = udtStyle.BNeckline
            ' Several names share one field: "Styleline" reads FDarts, "Closure" reads LClosure
            ' like "LClosure", "DartStyle" and "PantyStyleline" both read LDarts, and
            ' "NumFlounces" reads NumTiers.
            Case Is = "FDarts", "Styleline"
                iItem = udtStyle.FDarts
            Case Is = "BDarts"
                iItem = udtStyle.BDarts
            Case Is = "NumFWaistDarts", "FWaistDarts"
                iItem = udtStyle.NumFWaistDarts
            Case Is = "NumBWaistDarts", "BWaistDarts"
                iItem = udtStyle.NumBWaistDarts
            Case Is = "NumFTorsoDarts"
                iItem = udtStyle.NumFTorsoDarts
            Case Is = "NumBTorsoDarts"
                iItem = udtStyle.NumBTorsoDarts
            Case Is = "BodiceStyle"
                iItem = udtStyle.BodiceStyle
            Case Is = "ULength"
                iItem = udtStyle.ULength
            Case Is = "UClosure"
                iItem = udtStyle.UClosure
            Case Is = "LClosure"
                iItem = udtStyle.LClosure
            Case Is = "BClosure"
                iItem = udtStyle.BClosure
            Case Is = "Closure"
                iItem = udtStyle.LClosure
            Case Is = "PeplumStyle"
                iItem = udtStyle.PeplumStyle
            Case Is = "MidriffStyle"
                iItem = udtStyle.MidriffStyle
            Case Is = "FWaistStyle"
                iItem = udtStyle.FWaistStyle
            Case Is = "BWaistStyle"
                iItem = udtStyle.BWaistStyle
            Case Is = "DartStyle"
                iItem = udtStyle.LDarts
            Case Is = "CbStyle"
                iItem = udtStyle.CbBackStyle
            Case Is = "HemSweep", "HemlineSweep"
                iItem = udtStyle.HemlineSweep
            Case Is = "Waistline"
                iItem = udtStyle.LWaist
            Case Is = "WaistFit"
                iItem = udtStyle.WaistFit
            Case Is = "YokeSkirt", "SkirtYoke"
                iItem = udtStyle.LYoke
            Case Is = "NumTiers", "NumFlounces"
                iItem = udtStyle.NumTiers
            Case Is = "NumGores"
                iItem = udtStyle.NumGores
            Case Is = "InsetHem"
                iItem = udtStyle.InsetPleats
            Case Is = "HemShape"
                iItem = udtStyle.HemShape
            ' This key contains a space, unlike the others. Garment types 5 and 6 read their own
            ' pants hemline value instead of the general hemline treatment.
            Case Is = "Hemline Treatment"
                Select Case giGarmentType
                    Case Is = 5, 6
                        iItem = udtStyle.PantsHemline
                    Case Else
                        iItem = udtStyle.HemlineTreatment
                End Select
            Case Is = "YokeSeam"
                iItem = udtStyle.YokeSeam
            Case Is = "YokeStyle"
                iItem = udtStyle.YokeStyle
            Case Is = "Flounce"
                iItem = udtStyle.SkirtFlounce
            Case Is = "WrapShape"
                iItem = udtStyle.SkirtWrapShape
            Case Is = "LeotardLegStyle", "LegStyle"
                iItem = udtStyle.LeotardLegStyle
            Case Is = "PantyStyle"
                iItem = udtStyle.PantyStyle
            Case Is = "PantyStyleline"
                iItem = udtStyle.LDarts
            Case Is = "PantStyle", "SkirtStyle"
                iItem = udtStyle.LStyle
            Case Is = "PantLegStyle"
                iItem = udtStyle.PantLegStyle
            Case Is = "SkortPanel"
                ' The skort panel always starts on tag 0, whatever the style holds.
                iItem = 0
            Case Is = "IntegratedPocket"
                iItem = udtStyle.LPocket
            ' The length field depends on the garment: sheath length for types 2 and 4, skirt
            ' length for 3 and 8, and pant length for 5 and 6. Any other type returns 0.
            Case Is = "Length", "PantLength", "SkirtLength", "TopLength", "JacketLength"
                Select Case giGarmentType
                    Case Is = 2, 4
                        iItem = udtStyle.SheathLenOption
                    Case Is = 3, 8
                        iItem = udtStyle.SkirtLenOption
                    Case Is = 5, 6
                        iItem = udtStyle.PantLenOption
                End Select
            Case Is = "SleeveStyle"
                iItem = udtStyle.SleeveStyle
            Case Is = "SleeveSeam"
                iItem = udtStyle.SleeveSeam
            Case Is = "SleeveHemShape"
                iItem = udtStyle.SleeveHemShape
            Case Is = "SleeveCuff"
                iItem = udtStyle.SleeveCuff
            Case Is = "SleeveRaglan"
                iItem = udtStyle.RaglanStyle
            Case Is = "SleevePlacket"
                iItem = udtStyle.SleevePlacket
            Case Is = "SleeveLenOption"
                iItem = udtStyle.SleeveLenOption
            Case Is = "CollarStyle"
                iItem = udtStyle.CollarStyle
            Case Is = "CollarStyleline"
                iItem = udtStyle.CollarStyleLine
            Case Is = "CollarShawlType"
                iItem = udtStyle.ShawlType
            Case Is = "CollarShawlNotch", "CollarNotchShape"
                iItem = udtStyle.NotchShape
            Case Is = "CollarRollType"
                iItem = udtStyle.CollarRollType
            Case Is = "CollarLapelStyle"
                iItem = udtStyle.LapelStyle
            Case Is = "CollarLapelShape"
                iItem = udtStyle.LapelShape
            Case Is = "Linings"
                iItem = udtStyle.Lining
            Case Else
        End Select
        Return iItem
    End Function

    ''' <summary>
    ''' Replaces the picture of the item carrying iItemTag. The file name must already include
    ''' ".png", because no extension is added here, unlike in AddItemToGroup. The folder is worked
    ''' out from gsCurrentNav at call time into a local variable, so the module's sFilePath stays as
    ''' it was.
    ''' </summary>
    Friend Sub VELSANIAChangeGroupImages(GalleryGrp As Ribbon.GalleryItemGroup, sImageName As String, iItemTag As Integer)

        Dim sFilePath As String = gsCDesignerImagesPath & VELSANIAGetImageSubPath() & "\"

        Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)


        ' If the file is missing, the item keeps its current picture.
        If File.Exists(sFilePath & sImageName) Then
            ' The picture is read into memory (the native image loader does not follow MONO_IOMAP paths), so the file stays free.
            Dim imgImage As Image = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(sFilePath & sImageName)))


            If File.Exists(sFilePath & sImageName) Then
                ' The old picture is held so that it can be disposed only after the item already
                ' shows the new one. The identity test keeps the just-assigned image from being
                ' disposed.
                Dim OldImage As Image = GalleryGrp.Items(iIndex).ImageOptions.Image
                GalleryGrp.Items(iIndex).ImageOptions.Image = imgImage
                If OldImage IsNot Nothing AndAlso OldImage IsNot imgImage Then OldImage.Dispose()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows each pleat's state in its caption. Center back box pleat and back kick pleat show ON
    ''' only when the other flag is off. For example, with CbBoxPleat and BKickPleat both True, tags
    ''' 2 and 5 both read OFF.
    ''' </summary>
    Friend Sub VELSANIAChangePleatCaptions(GalleryGrp As Ribbon.GalleryItemGroup, iItemTag As Integer)
        ' Call this sub when the selector checkboxes are changed
        Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)
        ' Tags outside 1 to 5 leave the group unchanged.
        Select Case iItemTag
            Case Is = 1
                If udtStyle.CFBoxPleat Then
                    GalleryGrp.Items(iIndex).Caption = "Center Front ON"
                Else
                    GalleryGrp.Items(iIndex).Caption = "Center Front OFF"
                End If
            Case Is = 2
                If udtStyle.CbBoxPleat And Not udtStyle.BKickPleat Then
                    GalleryGrp.Items(iIndex).Caption = "Center Back ON"
                Else
                    GalleryGrp.Items(iIndex).Caption = "Center Back OFF"
                End If
            Case Is = 3
                If udtStyle.SsBoxPleat Then
                    GalleryGrp.Items(iIndex).Caption = "Sideseam ON"
                Else
                    GalleryGrp.Items(iIndex).Caption = "Sideseam OFF"
                End If
            Case Is = 4
                If udtStyle.FKickPleat Then
                    GalleryGrp.Items(iIndex).Caption = "Front Kick Pleat ON"
                Else
                    GalleryGrp.Items(iIndex).Caption = "Front Kick Pleat OFF"
                End If
            Case Is = 5
                If udtStyle.BKickPleat And Not udtStyle.CbBoxPleat Then
                    GalleryGrp.Items(iIndex).Caption = "Back Kick Pleat ON"
                Else
                    GalleryGrp.Items(iIndex).Caption = "Back Kick Pleat OFF"
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Sets both the caption and the picture of yoke tag 1 (front) or tag 2 (back) from the FYoke
    ''' or BYoke flag. The file names carry ".png" because VELSANIAChangeGroupImages adds no
    ''' extension, and the folder comes from the current page, for example Yokes for the "Yokes"
    ''' page.
    ''' </summary>
    Friend Sub VELSANIAChangeYokeCaptions(GalleryGrp As Ribbon.GalleryItemGroup, iItemTag As Integer)
        ' Call this sub when the selector checkboxes are changed
        Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)
        Dim sFileName As String = ""
        Select Case iItemTag
            Case Is = 1
                If udtStyle.FYoke Then
                    GalleryGrp.Items(iIndex).Caption = "Front Yoke ON"
                    sFileName = "YokeArmscyeStraight.png"
                    VELSANIAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                Else
                    GalleryGrp.Items(iIndex).Caption = "Front Yoke OFF"
                    sFileName = "YokeFrontOff.png"
                    VELSANIAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                End If
            Case Is = 2
                If udtStyle.BYoke Then
                    GalleryGrp.Items(iIndex).Caption = "Back Yoke ON"
                    sFileName = "YokeArmscyeStraightBack.png"
                    VELSANIAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                Else
                    GalleryGrp.Items(iIndex).Caption = "Back Yoke OFF"
                    sFileName = "YokeBackOff.png"
                    VELSANIAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Same pattern for belts, using BeltedFront for tag 1 and BeltedBack for tag 2. The front OFF
    ''' state reuses the PeplumStraight picture instead of a belt-specific file.
    ''' </summary>
    Friend Sub VELSANIAChangeBeltsCaptions(GalleryGrp As Ribbon.GalleryItemGroup, iItemTag As Integer)
        ' Call this sub when the selector checkboxes are changed
        Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)
        Dim sFileName As String = ""
        Select Case iItemTag
            Case Is = 1
                If udtStyle.BeltedFront Then
                    GalleryGrp.Items(iIndex).Caption = "Front Belt ON"
                    sFileName = "FrontBeltOn.png"
                    VELSANIAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                Else
                    GalleryGrp.Items(iIndex).Caption = "Front Belt OFF"
                    sFileName = "PeplumStraight.png"
                    VELSANIAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                End If
            Case Is = 2
                If udtStyle.BeltedBack Then
                    GalleryGrp.Items(iIndex).Caption = "Back Belt ON"
                    sFileName = "BackBeltOn.png"
                    VELSANIAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                Else
                    GalleryGrp.Items(iIndex).Caption = "Back Belt OFF"
                    sFileName = "BackBeltOff.png"
                    VELSANIAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Builds a fixed list of jumpsuit pant styles chosen by bodice length. ULength 1 or 2 offers
    ''' tags 1, 2 and 4. ULength 3 offers tag 1, drawn with PantsEmpire, and tag 3. Any other length
    ''' offers tags 1 and 4. Tag 1 is captioned "Classic" in every case, even where its picture
    ''' differs.
    ''' </summary>
    Friend Sub VELSANIALoadJumpsuitPantStyles(GalleryCtrl As Ribbon.GalleryControl, sColumn As String)
        'Create a gallery item group
        Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
        Dim sImageName As String = ""
        Dim sCaption As String = ""
        Dim iTag As Integer = -1

        Dim iImageHeight As Integer = 0
        Dim iImageWidth As Integer = 0
        Dim sGroupCaption As String = "Jumpsuit Pant Style"
        Try
            ' For the "Jumpsuit Pant Style" page this resolves to the Jumpsuits folder.
            sFilePath = gsCDesignerImagesPath & VELSANIAGetImageSubPath() & "\"

            iImageHeight = 150
            iImageWidth = 150
            ' Specify item image layout options.
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
            ' Specify the size of gallery item images.
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWidth, iImageHeight)
            ' Specify whether or not gallery item captions are visible.
            GalleryCtrl.Gallery.ShowItemText = True
            ' Allow only a single item to be checked.
            GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheckInGroup
            ' Add the group to the gallery ...
            GalleryGrp.Caption = sGroupCaption
            ' Add the group to the gallery.
            GalleryCtrl.Gallery.Groups.Add(GalleryGrp)

            Select Case udtStyle.ULength
                Case Is = 1, 2
                    sImageName = "PantsClassic"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "Classic"
                    iTag = 1
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                    sImageName = "PantsGored"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "Princess"
                    iTag = 2
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                    sImageName = "PantsCulottes"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "Culottes"
                    iTag = 4
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                Case Is = 3
                    sImageName = "PantsEmpire"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "Classic"
                    iTag = 1
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                    sImageName = "PantsGathered"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "Gathered"
                    iTag = 3
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                Case Else
                    sImageName = "PantsClassic"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "Classic"
                    iTag = 1
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                    sImageName = "PantsCulottes"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "Culottes"
                    iTag = 4
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
            End Select

            ' The stored value is matched against the tags just added. Which items exist depends
            ' on ULength, so the tags on offer change when the bodice length changes.
            Dim iSelectedItem As Integer = VELSANIAGetInitialGalleryItem(sColumn)
            Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iSelectedItem)

            GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Offers a choice of one or two torso darts, front or back, depending on the column name. The
    ''' group's caption is derived from sColumn first and then drives which list is built.
    ''' </summary>
    Friend Sub VELSANIALoadFitGarmentDartOptions(GalleryCtrl As Ribbon.GalleryControl, sColumn As String)
        'Create a gallery item group
        Dim GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup
        Dim sImageName As String = ""
        Dim sCaption As String = ""
        Dim iTag As Integer = -1

        Dim iImageHeight As Integer = 0
        Dim iImageWidth As Integer = 0
        Dim sGroupCaption As String = ""
        Try
            ' Any other column leaves the caption empty, and no items are added.
            Select Case sColumn
                Case Is = "FWaistDarts"
                    sGroupCaption = "Number Front Torso Darts"
                Case Is = "BWaistDarts"
                    sGroupCaption = "Number Back Torso Darts"
            End Select

            sFilePath = gsCDesignerImagesPath & VELSANIAGetImageSubPath() & "\"
            iImageHeight = 150
            iImageWidth = 150
            'Create a gallery item group
            GalleryGrp = New DevExpress.XtraBars.Ribbon.GalleryItemGroup
            ' Specify item image layout options.
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
            ' Specify the size of gallery item images.
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWidth, iImageHeight)
            ' Specify whether or not gallery item captions are visible.
            GalleryCtrl.Gallery.ShowItemText = True
            ' Allow only a single item to be checked.
            GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheckInGroup
            ' Add the group to the gallery ...
            GalleryGrp.Caption = sGroupCaption
            ' Add the group to the gallery.
            GalleryCtrl.Gallery.Groups.Add(GalleryGrp)
            ' Tags 1 and 2 equal the number of darts. VELSANIAGetInitialGalleryItem reads
            ' NumFWaistDarts or NumBWaistDarts for these column names, so a stored count of 2
            ' checks "Two Darts".
            Select Case sGroupCaption
                Case Is = "Number Front Torso Darts"
                    sImageName = "FTorsoDarts1"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "One Dart"
                    iTag = 1
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                    sImageName = "FTorsoDarts2"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "Two Darts"
                    iTag = 2
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                Case Is = "Number Back Torso Darts"
                    sImageName = "BTorsoDarts1"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "One Dart"
                    iTag = 1
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                    sImageName = "BTorsoDarts2"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "Two Darts"
                    iTag = 2
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
            End Select

            Dim iSelectedItem As Integer = VELSANIAGetInitialGalleryItem(sColumn)
            Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iSelectedItem)

            GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Bodice length options, with ULength values as tags to match the ULength branches in
    ''' VELSANIALoadStyleOptions. Garment type 3 gets tags 1, 3, 4 and 0, and type 5 gets 0, 1 and 3.
    ''' Other types get an empty group, and tag 2 is never offered.
    ''' </summary>
    Friend Sub VELSANIALoadBodiceLengthStyleOptions(GalleryCtrl As Ribbon.GalleryControl, sColumn As String)
        'Create a gallery item group
        Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
        Dim sImageName As String = ""
        Dim sCaption As String = ""
        Dim iTag As Integer = -1

        Dim iImageHeight As Integer = 0
        Dim iImageWidth As Integer = 0
        Dim sGroupCaption As String = "Bodice Length"
        Try
            ' The "Bodice Length" page resolves to the Lengths folder.
            sFilePath = gsCDesignerImagesPath & VELSANIAGetImageSubPath() & "\"

            iImageHeight = 150
            iImageWidth = 150
            ' Specify item image layout options.
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
            ' Specify the size of gallery item images.
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWidth, iImageHeight)
            ' Specify whether or not gallery item captions are visible.
            GalleryCtrl.Gallery.ShowItemText = True
            ' Allow only a single item to be checked.
            GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheckInGroup
            ' Add the group to the gallery ...
            GalleryGrp.Caption = sGroupCaption
            ' Add the group to the gallery.
            GalleryCtrl.Gallery.Groups.Add(GalleryGrp)

            ' For type 3 the tag-0 "Dress Length" item is added last, while for type 5 the tag-0
            ' item comes first. The default check goes by tag, so the order only affects how the
            ' items are laid out.
            Select Case giGarmentType
                Case Is = 3
                    sImageName = "DressWaistLength"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "Waist Length"
                    iTag = 1
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                    sImageName = "DressEmpireLength"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "Empire Length"
                    iTag = 3
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                    sImageName = "DressDropLength"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "Drop Length"
                    iTag = 4
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                    sImageName = "DressNoWaistline"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "Dress Length"
                    iTag = 0
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                Case Is = 5
                    sImageName = "JumpsuitNoWaistline"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "No Waistline"
                    iTag = 0
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                    sImageName = "JumpsuitWaistLength"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "Waist Length"
                    iTag = 1
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                    sImageName = "JumpsuitEmpireLength"
                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sCaption = "Empire Length"
                    iTag = 3
                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
            End Select

            Dim iSelectedItem As Integer = VELSANIAGetInitialGalleryItem(sColumn)
            Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iSelectedItem)

            GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds hem sweep choices whose pictures depend on garment type, waist fit and bodice length.
    ''' Tags 1, 2 and 3 mean Straight, Flared and Tapered. Garment types other than 2, 3 and 4 get
    ''' an empty group.
    ''' </summary>
    Friend Sub VELSANIALoadHemlineSweepStyleOptions(GalleryCtrl As Ribbon.GalleryControl, sColumn As String)
        'Create a gallery item group
        Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
        Dim sImageName As String = ""
        Dim sCaption As String = ""
        Dim iTag As Integer = -1

        Dim iImageHeight As Integer = 0
        Dim iImageWidth As Integer = 0
        Dim sGroupCaption As String = "Hemline Sweep"
        Try
            sFilePath = gsCDesignerImagesPath & VELSANIAGetImageSubPath() & "\"
            iImageHeight = 150
            iImageWidth = 150
            ' Specify item image layout options.
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
            ' Specify the size of gallery item images.
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWidth, iImageHeight)
            ' Specify whether or not gallery item captions are visible.
            GalleryCtrl.Gallery.ShowItemText = True
            ' Allow only a single item to be checked.
            GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheckInGroup
            ' Add the group to the gallery ...
            GalleryGrp.Caption = sGroupCaption
            ' Add the group to the gallery.
            GalleryCtrl.Gallery.Groups.Add(GalleryGrp)

            ' Type 3 has four picture families. WaistFit 2 chooses Unfitted over Fitted, and
            ' ULength 0 chooses the plain Dress names over DressWaist. For example, WaistFit 1
            ' with ULength 3 gives DressWaistFittedFlared for tag 2.
            Select Case giGarmentType
                Case Is = 3
                    Select Case udtStyle.WaistFit
                        Case Is = 2 'Unfitted
                            Select Case udtStyle.ULength
                                Case Is = 0 'Dress Bodice
                                    sImageName = "DressUnfittedStraight"
                                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                                        sImageName = "Blank"
                                    End If
                                    sCaption = "Straight"
                                    iTag = 1
                                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                                    sImageName = "DressUnfittedFlared"
                                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                                        sImageName = "Blank"
                                    End If
                                    sCaption = "Flared"
                                    iTag = 2
                                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                                    sImageName = "DressUnfittedTapered"
                                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                                        sImageName = "Blank"
                                    End If
                                    sCaption = "Tapered"
                                    iTag = 3
                                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                                Case Else 'Waist Length, Empire Length, and Drop Length
                                    sImageName = "DressWaistUnfittedStraight"
                                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                                        sImageName = "Blank"
                                    End If
                                    sCaption = "Straight"
                                    iTag = 1
                                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                                    sImageName = "DressWaistUnfittedFlared"
                                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                                        sImageName = "Blank"
                                    End If
                                    sCaption = "Flared"
                                    iTag = 2
                                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                                    sImageName = "DressWaistUnfittedTapered"
                                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                                        sImageName = "Blank"
                                    End If
                                    sCaption = "Tapered"
                                    iTag = 3
                                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                            End Select
                        Case Else ' Waist-Fitted and Body-Fitted
                            Select Case udtStyle.ULength
                                Case Is = 0 'Dress Bodice
                                    sImageName = "DressFittedStraight"
                                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                                        sImageName = "Blank"
                                    End If
                                    sCaption = "Straight"
                                    iTag = 1
                                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                                    sImageName = "DressFittedFlared"
                                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                                        sImageName = "Blank"
                                    End If
                                    sCaption = "Flared"
                                    iTag = 2
                                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                                    sImageName = "DressFittedTapered"
                                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                                        sImageName = "Blank"
                                    End If
                                    sCaption = "Tapered"
                                    iTag = 3
                                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                                Case Else 'Waist Length, Empire Length, and Drop Length
                                    sImageName = "DressWaistFittedStraight"
                                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                                        sImageName = "Blank"
                                    End If
                                    sCaption = "Straight"
                                    iTag = 1
                                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                                    sImageName = "DressWaistFittedFlared"
                                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                                        sImageName = "Blank"
                                    End If
                                    sCaption = "Flared"
                                    iTag = 2
                                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                                    sImageName = "DressWaistFittedTapered"
                                    If Not File.Exists(sFilePath & sImageName & ".png") Then
                                        sImageName = "Blank"
                                    End If
                                    sCaption = "Tapered"
                                    iTag = 3
                                    AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                            End Select
                    End Select
                ' Tops offer only Straight and Flared, tags 1 and 2, so a stored value of 3 has no
                ' matching item for these types.
                Case Is = 2, 4
                    Select Case udtStyle.WaistFit
                        Case Is = 2 'Unfitted
                            sImageName = "TopUnfittedStraight"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                            sImageName = "TopUnfittedFlared"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                        Case Else ' Waist-Fitted and Body-Fitted
                            sImageName = "TopFittedStraight"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                            sImageName = "TopFittedFlared"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                    End Select
            End Select

            Dim iSelectedItem As Integer = VELSANIAGetInitialGalleryItem(sColumn)
            Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iSelectedItem)

            GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds pleat choices with single-check mode set explicitly, unlike the multi-check used when
    ''' VELSANIALoadStyleOptions receives the group caption "Pleats". The lists follow the same
    ''' Straight, Flared and Tapered tags as the hem sweep loader.
    ''' </summary>
    Friend Sub VELSANIALoadPleatStyleOptions(GalleryCtrl As Ribbon.GalleryControl, sColumn As String)
        'Create a gallery item group
        Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
        Dim sImageName As String = ""
        Dim sCaption As String = ""
        Dim iTag As Integer = -1

        Dim iImageHeight As Integer = 0
        Dim iImageWidth As Integer = 0
        Dim sGroupCaption As String = "Pleats"
        Try
            sFilePath = gsCDesignerImagesPath & VELSANIAGetImageSubPath() & "\"

            iImageHeight = 150
            iImageWidth = 150
            ' Specify item image layout options.
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
            ' Specify the size of gallery item images.
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWidth, iImageHeight)
            ' Specify whether or not gallery item captions are visible.
            GalleryCtrl.Gallery.ShowItemText = True
            ' Allow only a single item to be checked.
            GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheckInGroup
            ' Add the group to the gallery ...
            GalleryGrp.Caption = sGroupCaption
            ' Add the group to the gallery.
            GalleryCtrl.Gallery.Groups.Add(GalleryGrp)

            Select Case giGarmentType
                ' For an unfitted type 3 garment, all three items share the same "Dress" picture
                ' and differ only in caption and tag.
                Case Is = 3  ' CocktailPrincess
                    Select Case udtStyle.WaistFit
                        Case Is = 2 'Unfitted
                            sImageName = "Dress"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                            sImageName = "Dress"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                            sImageName = "Dress"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Tapered"
                            iTag = 3
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                        Case Else 'Waist-Fitted and Body-Fitted
                            sImageName = "DressFittedStraight"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                            sImageName = "DressFittedFlared"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                            sImageName = "DressFittedTapered"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Tapered"
                            iTag = 3
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                    End Select
                ' Garment type 7 uses Sheath pictures, with Unfitted and Fitted families chosen by
                ' WaistFit 2 or any other value.
                Case Is = 7  'Sheath
                    Select Case udtStyle.WaistFit
                        Case Is = 2 'Unfitted
                            sImageName = "SheathUnfittedStraight"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                            sImageName = "SheathUnfittedFlared"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                            sImageName = "SheathUnfittedTapered"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Tapered"
                            iTag = 3
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                        Case Else 'Waist-Fitted and Body-Fitted
                            sImageName = "SheathFittedStraight"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                            sImageName = "SheathFittedFlared"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                            sImageName = "SheathFittedTapered"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Tapered"
                            iTag = 3
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                    End Select
                ' Tops offer two items only, tags 1 and 2.
                Case Is = 2, 4 'Top
                    Select Case udtStyle.WaistFit
                        Case Is = 2 'Unfitted
                            sImageName = "TopUnfittedStraight"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                            sImageName = "TopUnfittedFlared"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                        Case Else 'Waist-Fitted and Body-Fitted
                            sImageName = "TopFittedStraight"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Straight"
                            iTag = 1
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)

                            sImageName = "TopFittedFlared"
                            If Not File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sCaption = "Flared"
                            iTag = 2
                            AddItemToGroup(GalleryGrp, sImageName, sCaption, iTag, True)
                    End Select
            End Select

            Dim iSelectedItem As Integer = VELSANIAGetInitialGalleryItem(sColumn)
            Dim iIndex As Integer = GetGalleryItemIndex(GalleryGrp, iSelectedItem)

            GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Adds one thumbnail item to the group, reading sImageName &amp; ".png" from the module folder
    ''' sFilePath. That field must already have been set by the calling loader.
    ''' </summary>
    Private Sub AddItemToGroup(GalleryGrp As Ribbon.GalleryItemGroup, sImageName As String, sImageTitle As String, iTag As Integer, bEnabled As Boolean)
        Dim Gallery As DevExpress.XtraBars.Ribbon.GalleryItem = Nothing

        Dim bImage As Image = Nothing

        Dim sDescription As String = ""

        ' If the file is missing, no item is added. A loader that fell back to "Blank" therefore
        ' drops the option entirely when Blank.png is also absent from that folder.
        If File.Exists(sFilePath & sImageName & ".png") Then
            ' The picture is decoded from an in-memory copy of the file's bytes. ReadAllBytes
            ' closes the file, so no handle stays open while the thumbnail is shown.
            bImage = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(sFilePath & sImageName & ".png")))
            Gallery = New Ribbon.GalleryItem(bImage, sImageTitle, sDescription)
            ' The Integer tag is the key that GetGalleryItemIndex later uses to find this item for
            ' checking or for caption and picture updates.
            Gallery.Tag = iTag
            'Add the Gallery item to the GalleryGroup
            GalleryGrp.Items.Add(New Ribbon.GalleryItem(Gallery))
        End If
    End Sub
End Module
