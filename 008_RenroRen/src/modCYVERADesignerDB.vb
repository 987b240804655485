' Fills DevExpress gallery controls with one group of 150x150 picture items, one per design
' option, and keeps item images and captions in step with the current style record udtStyle.
' CYVERALoadStyleOptions reads its options from a SQL Server Compact table, while the jumpsuit
' pant and pleat loaders build fixed lists chosen by garment type and style values. Each loader
' first sets the module field sFilePath from gsMDesignerImagesPath and the folder
' CYVERAGetImageSubPath picks for gsCurrentNav. It then calls AddItemToGroup, which reads pictures
' from that path, so the field must be set before any item is added. After filling, a loader asks
' CYVERAGetInitialGalleryItem for the tag stored in the style and checks the item with that tag,
' except for the Pleats, Yokes and Belts columns, whose items get ON/OFF captions and pictures
' from the Change methods instead.
Imports System.Data.SqlServerCe
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Drawing
Imports System.Drawing.Imaging
Imports System.IO

Module modCYVERADesignerDB

    Private sGarmentType As String = ""
    ''' <summary>
    ''' Image folder shared by the loaders and AddItemToGroup, always ending in a backslash; it
    ''' holds whatever the last loader built, so AddItemToGroup only reads from the right folder
    ''' when a loader has set it just before.
    ''' </summary>
    Private sFilePath As String = ""

    ''' <summary>
    ''' Open a data table and load image galleries for Master Lining
    ''' </summary>
    ''' <param name="GalleryCtrl"></param>
    ''' <param name="sTableName"></param>
    ''' <param name="sGroupCaption"></param>
    ''' <remarks></remarks>
    Friend Sub CYVERALoadStyleOptions(ByVal GalleryCtrl As DevExpress.XtraBars.Ribbon.GalleryControl, ByVal sTableName As String, ByVal sGroupCaption As String, ByVal sColumn As String)

        ' The connection is only handed to the adapter, whose Fill opens and closes it as needed;
        ' it is disposed in the Finally block together with the table, on success and on failure.
        Dim MDesignerConn As New SqlCeConnection(gsMDesignerData)
        Dim sSql As String = ""
        Dim MDesignerDT As New DataTable
        Dim MDesignerRow As DataRow = Nothing
        Dim iRowCount As Integer = 0
        Dim sImagePrefix As String = ""
        Dim sLabel As String = ""
        Dim iItemTag As Integer = -1
        Dim iImageHeight As Integer = 0
        Dim iImageWidth As Integer = 0

        Try
            ' A nav caption that CYVERAGetImageSubPath does not know gives an empty subfolder, so
            ' the path becomes the image root followed by a backslash and pictures are looked up
            ' there.
            sFilePath = gsMDesignerImagesPath & CYVERAGetImageSubPath() & "\"
            iImageHeight = 150
            iImageWidth = 150

            Dim NewGalleryGroup As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
            GalleryCtrl.Gallery.ItemImageLayout = ImageLayoutMode.ZoomInside
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWidth, iImageHeight)
            GalleryCtrl.Gallery.ShowItemText = True

            ' These three captions let several items in the group be checked at once, because each
            ' of their items is a separate ON/OFF switch; every other group allows only one
            ' checked item, matching a single style value.
            If sGroupCaption = "Pleats" OrElse sGroupCaption = "Yokes" OrElse sGroupCaption = "Belts" Then
                GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.MultipleInGroup
            Else
                GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheckInGroup
            End If

            NewGalleryGroup.Caption = sGroupCaption
            GalleryCtrl.Gallery.Groups.Add(NewGalleryGroup)

            ' Identifiers are wrapped in brackets with any closing bracket doubled, so a name like
            ' A]B becomes [A]]B]. With gbSortAlphabet the rows are ordered by the label column,
            ' otherwise they come in the table's own order.
            If gbSortAlphabet Then
                sSql = "SELECT * FROM [" & sTableName.Replace("]", "]]") & "] ORDER BY [" & sColumn.Replace("]", "]]") & "]"
            Else
                sSql = "SELECT * FROM [" & sTableName.Replace("]", "]]") & "]"
            End If

            Dim DataA As New SqlCeDataAdapter(sSql, MDesignerConn)
            DataA.Fill(MDesignerDT)
            Dim iGroupRowCount As Integer = MDesignerDT.Rows.Count

            ' The table needs three columns per option: sColumn for the label, sColumn & "Image"
            ' for the picture name and sColumn & "Tag" for the integer tag. Rows whose label is
            ' null are left out of the gallery.
            For Each MDesignerRow In MDesignerDT.Rows
                ' iRowCount is raised for every row, skipped ones included, so this index always
                ' names the same row the loop is already on.
                MDesignerRow = MDesignerDT.Rows(iRowCount)

                If Not System.DBNull.Value.Equals(MDesignerRow(sColumn)) Then
                    sImagePrefix = ""
                    ' A null picture name leaves the prefix empty; the file check below then
                    ' decides whether the item falls back to the Blank picture.
                    If Not System.DBNull.Value.Equals(MDesignerRow(sColumn & "Image")) Then
                        sImagePrefix = CStr(MDesignerRow(sColumn & "Image"))
                    End If

                    ' For garment types 2 and 4 the Integrated Pocket pictures are looked up under
                    ' names with "Top" in front of the stored name; other garment types use the
                    ' stored name unchanged.
                    Select Case giGarmentType
                        Case 2, 4
                            Select Case gsCurrentNav
                                Case "Integrated Pocket"
                                    sImagePrefix = "Top" & sImagePrefix
                            End Select
                    End Select

                    ' Collar pictures depend on the current front neckline: with FNeckline 12 the
                    ' roll type pictures get "Shawl" in front, and in Collar Style some collars
                    ' are drawn on a different neckline.
                    Select Case gsCurrentNav
                        Case "Collar Roll Type"
                            If udtStyle.FNeckline = 12 Then
                                sImagePrefix = "Shawl" & sImagePrefix
                            End If

                        Case "Collar Style"

                            ' Only the listed collar names get a neckline prefix and other names
                            ' keep their plain form. For example, with FNeckline 3 or 16
                            ' "CollarShirt" becomes "VNeckCollarShirt", with 28 it becomes
                            ' "JeweledVeeCollarShirt", and "CollarBinding" is only prefixed for 3
                            ' and 16.
                            Select Case udtStyle.FNeckline
                                Case 28
                                    If sImagePrefix = "CollarNone" Then sImagePrefix = "JeweledVee" & sImagePrefix
                                    If sImagePrefix = "CollarConvertible" Then sImagePrefix = "JeweledVee" & sImagePrefix
                                    If sImagePrefix = "CollarKnitBand" Then sImagePrefix = "JeweledVee" & sImagePrefix
                                    If sImagePrefix = "CollarMandarin" Then sImagePrefix = "JeweledVee" & sImagePrefix
                                    If sImagePrefix = "CollarNehru" Then sImagePrefix = "JeweledVee" & sImagePrefix
                                    If sImagePrefix = "CollarShirt" Then sImagePrefix = "JeweledVee" & sImagePrefix
                                    If sImagePrefix = "CollarSport" Then sImagePrefix = "JeweledVee" & sImagePrefix
                                    If sImagePrefix = "CollarStandFall" Then sImagePrefix = "JeweledVee" & sImagePrefix
                                    If sImagePrefix = "CollarWingTip" Then sImagePrefix = "JeweledVee" & sImagePrefix

                                Case 3, 16
                                    If sImagePrefix = "CollarNone" Then sImagePrefix = "VNeck" & sImagePrefix
                                    If sImagePrefix = "CollarBinding" Then sImagePrefix = "VNeck" & sImagePrefix
                                    If sImagePrefix = "CollarConvertible" Then sImagePrefix = "VNeck" & sImagePrefix
                                    If sImagePrefix = "CollarHenley" Then sImagePrefix = "VNeck" & sImagePrefix
                                    If sImagePrefix = "CollarMandarin" Then sImagePrefix = "VNeck" & sImagePrefix
                                    If sImagePrefix = "CollarNehru" Then sImagePrefix = "VNeck" & sImagePrefix
                                    If sImagePrefix = "CollarRibbing" Then sImagePrefix = "VNeck" & sImagePrefix
                                    If sImagePrefix = "CollarShirt" Then sImagePrefix = "VNeck" & sImagePrefix
                                    If sImagePrefix = "CollarStandFall" Then sImagePrefix = "VNeck" & sImagePrefix
                                    If sImagePrefix = "CollarWingTip" Then sImagePrefix = "VNeck" & sImagePrefix

                            End Select

                    End Select

                    ' If the derived picture is missing the item falls back to Blank.png.
                    ' AddItemToGroup still drops the item when Blank.png is missing too, so a row
                    ' can end up with no item at all.
                    If Not File.Exists(sFilePath & sImagePrefix & ".png") Then sImagePrefix = "Blank"
                    sLabel = MDesignerRow(sColumn).ToString
                    ' CInt on a null Tag throws, which ends the whole load in the Catch block;
                    ' items added so far stay in the group and no item gets checked.
                    iItemTag = CInt(MDesignerRow(sColumn & "Tag"))
                    AddItemToGroup(NewGalleryGroup, sImagePrefix, sLabel, iItemTag, True)
                End If

                iRowCount += 1
            Next MDesignerRow

            Dim iItemTagFromStyle As Integer = 0
            Dim iInitialItemIndex As Integer = 0

            ' The style value is an option tag, not a position; GetGalleryItemIndex turns it into
            ' the index of the matching item in the new group.
            iItemTagFromStyle = CYVERAGetInitialGalleryItem(sColumn)
            iInitialItemIndex = GetGalleryItemIndex(NewGalleryGroup, iItemTagFromStyle)

            ' Branches on the column name, while the check mode above was chosen from
            ' sGroupCaption, so the ON/OFF handling only runs when the column itself is named
            ' Pleats, Yokes or Belts.
            Select Case sColumn

                Case "Pleats"

                    Select Case giGarmentType

                        Case 2, 4
                            ' Pleat captions are only rewritten for garment types 2 and 4, and
                            ' only for the items tagged 5 (back vent) and 2 (center back); other
                            ' pleat items keep their table labels and none is checked.
                            CYVERAChangePleatCaptions(NewGalleryGroup, 5)
                            CYVERAChangePleatCaptions(NewGalleryGroup, 2)
                    End Select

                Case "Yokes"

                    ' Toggle groups get no checked item from the style; their items show ON or OFF
                    ' in the caption and, for yokes and belts, a matching picture.
                    CYVERAChangeYokeCaptions(NewGalleryGroup, 1)
                    CYVERAChangeYokeCaptions(NewGalleryGroup, 2)
                Case "Belts"
                    CYVERAChangeBeltsCaptions(NewGalleryGroup, 1)
                    CYVERAChangeBeltsCaptions(NewGalleryGroup, 2)
                Case Else
                    ' Single-choice groups have the item that matches the style's current value
                    ' checked, so the gallery opens showing the present selection.
                    If Not NewGalleryGroup.Items(iInitialItemIndex) Is Nothing Then
                        NewGalleryGroup.Items(iInitialItemIndex).Checked = True
                    End If

            End Select

        Catch ex As Exception
            ' Errors are reported under this method's name and not passed on, so the caller gets a
            ' partly filled or empty gallery instead of an exception.
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            MDesignerDT.Dispose()
            MDesignerConn.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Get the path to the garment images for Master Lining
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function CYVERAGetImageSubPath() As String

        ' Maps the navigation caption gsCurrentNav to a subfolder of the image root, for example
        ' "Belt Style" gives "Components" and "Hemline" gives "Hemlines"; any caption not listed
        ' gives an empty string.
        Dim sImagePath As String = ""

        Select Case gsCurrentNav
            Case "Jumpsuit Pant Style", "Leotard Leg Style"
                sImagePath = "Jumpsuits"

            Case "Pant Style", "Pant Leg Style", "Dart Style", "Jumpsuit Pant Leg Style"
                sImagePath = "Pants"

            Case "Front Closure", "Back Closure", "Closure"
                sImagePath = "Closures"

            Case "Front Darts", "Back Darts", "Number Front Torso Darts", "Number Back Torso Darts", "Number Front Waist Darts", "Number Back Waist Darts"
                sImagePath = "Darts"

            Case "Front Neckline", "Back Neckline"
                sImagePath = "Necklines"

            Case "Hemline Sweep", "Hem Shape", "Hemline Treatment", "Hemline"
                sImagePath = "Hemlines"

            Case "Sleeve Style", "Sleeve Length", "Sleeve Hemline Shape", "Sleeve Cuff", "Sleeve Placket"
                sImagePath = "Sleeves"

            Case "Collar Style", "Lapel Style", "Lapel Shape", "Collar Notch Shape", "Shawl Collar Style", "Shawl Notch Shape", "Collar Roll Type"
                sImagePath = "Collars"

            Case "Integrated Pocket"
                sImagePath = "Pockets"

            Case "Waist Fit", "Center Back Style", "Waistline", "Pleats", "Kimono/Dolman Underarm Style", "Peplum Style", "Belt Style"
                sImagePath = "Components"

            Case "Jacket Length", "Pant Length", "Bodice Length"
                sImagePath = "Lengths"

            Case "Yokes", "Yoke Seam", "Yoke Style"
                sImagePath = "Yokes"

            Case "Facings and Lining"
                sImagePath = "Jackets"

            Case Else
                sImagePath = ""
        End Select

        Return sImagePath

    End Function

    ''' <summary>
    ''' Get the item in the gallery that matches the current number in the dimensional style
    ''' </summary>
    ''' <param name="sColumn">Searching the appropriate field</param>
    ''' <returns>The index of the appropriate gallery item</returns>
    ''' <remarks></remarks>
    Friend Function CYVERAGetInitialGalleryItem(ByVal sColumn As String) As Integer

        ' Stays 0 for any column name not listed, for SkortPanel, and for the length columns when
        ' the garment type is not 2, 4, 5 or 6.
        Dim iInitialItem As Integer = 0

        ' Several column names share one style field: "Closure" reads LClosure like "LClosure",
        ' both "DartStyle" and "PantyStyleline" read LDarts, "PantStyle" and "SkirtStyle" both
        ' read LStyle, and "StraplessStyleline" reads Styleline.
        Select Case sColumn

            Case "FNeck"
                iInitialItem = udtStyle.FNeckline

            Case "BNeck"
                iInitialItem = udtStyle.BNeckline

            Case "FDarts"
                iInitialItem = udtStyle.FDarts

            Case "BDarts"
                iInitialItem = udtStyle.BDarts

            Case "NumFWaistDarts", "FWaistDarts"
                iInitialItem = udtStyle.NumFWaistDarts

            Case "NumBWaistDarts", "BWaistDarts"
                iInitialItem = udtStyle.NumBWaistDarts

            Case "NumFTorsoDarts"
                iInitialItem = udtStyle.NumFTorsoDarts

            Case "NumBTorsoDarts"
                iInitialItem = udtStyle.NumBTorsoDarts

            Case "ULength"
                iInitialItem = udtStyle.ULength

            Case "UClosure"
                iInitialItem = udtStyle.UClosure

            Case "LClosure"
                iInitialItem = udtStyle.LClosure

            Case "BClosure"
                iInitialItem = udtStyle.BClosure

            Case "Closure"
                iInitialItem = udtStyle.LClosure

            Case "PeplumStyle"
                iInitialItem = udtStyle.PeplumStyle

            Case "MidriffStyle"
                iInitialItem = udtStyle.MidriffStyle

            Case "StraplessStyleline"
                iInitialItem = udtStyle.Styleline

            Case "FWaistStyle"
                iInitialItem = udtStyle.FWaistStyle

            Case "BWaistStyle"
                iInitialItem = udtStyle.BWaistStyle

            Case "FDartStyle"
                iInitialItem = udtStyle.FDartShape

            Case "BDartStyle"
                iInitialItem = udtStyle.BDartShape

            Case "DartStyle"
                iInitialItem = udtStyle.LDarts

            Case "CbStyle"
                iInitialItem = udtStyle.CbBackStyle

            Case "HemSweep"
                iInitialItem = udtStyle.HemlineSweep

            Case "Waistline"
                iInitialItem = udtStyle.LWaist

            Case "WaistFit"
                iInitialItem = udtStyle.WaistFit

            Case "YokeSkirt"
                iInitialItem = udtStyle.LYoke

            Case "NumTiers"
                iInitialItem = udtStyle.NumTiers

            Case "NumGores"
                iInitialItem = udtStyle.NumGores

            Case "InsetHem"
                iInitialItem = udtStyle.InsetPleats

            Case "HemShape"
                iInitialItem = udtStyle.HemShape

            Case "Hemline"

                ' Garment types 5 and 6 read the pants hemline, any other garment type reads the
                ' general hemline treatment.
                Select Case giGarmentType
                    Case 5, 6
                        iInitialItem = udtStyle.PantsHemline
                    Case Else
                        iInitialItem = udtStyle.HemlineTreatment
                End Select

            Case "YokeSeam"
                iInitialItem = udtStyle.YokeSeam

            Case "YokeStyle"
                iInitialItem = udtStyle.YokeStyle

            Case "Flounce"
                iInitialItem = udtStyle.SkirtFlounce

            Case "WrapShape"
                iInitialItem = udtStyle.SkirtWrapShape

            Case "LeotardLegStyle", "LegStyle"
                iInitialItem = udtStyle.LeotardLegStyle

            Case "PantyStyle"
                iInitialItem = udtStyle.PantyStyle

            Case "PantyStyleline"
                iInitialItem = udtStyle.LDarts

            Case "PantStyle", "SkirtStyle"
                iInitialItem = udtStyle.LStyle

            Case "PantLegStyle"
                iInitialItem = udtStyle.PantLegStyle

            Case "SkortPanel"
                iInitialItem = 0

            Case "IntegratedPocket"
                iInitialItem = udtStyle.LPocket

            Case "Length", "PantLength", "SkirtLength", "BlouseLength", "SheathLength", "JacketLength"

                ' Garment types 2 and 4 use the sheath length option and types 5 and 6 the pant
                ' length option, so all six length column names resolve through the garment type
                ' alone.
                Select Case giGarmentType
                    Case 2, 4
                        iInitialItem = udtStyle.SheathLenOption
                    Case 5, 6
                        iInitialItem = udtStyle.PantLenOption
                End Select

            Case "SleeveStyle"
                iInitialItem = udtStyle.SleeveStyle

            Case "SleeveSeam"
                iInitialItem = udtStyle.SleeveSeam

            Case "SleeveHemShape"
                iInitialItem = udtStyle.SleeveHemShape

            Case "SleeveCuff"
                iInitialItem = udtStyle.SleeveCuff

            Case "SleeveRaglan"
                iInitialItem = udtStyle.RaglanStyle

            Case "SleevePlacket"
                iInitialItem = udtStyle.SleevePlacket

            Case "SleeveLenOption"
                iInitialItem = udtStyle.SleeveLenOption

            Case "CollarStyle"
                iInitialItem = udtStyle.CollarStyle

            Case "CollarStyleline"
                iInitialItem = udtStyle.CollarStyleLine

            Case "CollarShawlType"
                iInitialItem = udtStyle.ShawlType

            Case "CollarShawlNotch", "CollarNotchShape"
                iInitialItem = udtStyle.NotchShape

            Case "CollarRollType"
                iInitialItem = udtStyle.CollarRollType

            Case "CollarLapelStyle"
                iInitialItem = udtStyle.LapelStyle

            Case "CollarLapelShape"
                iInitialItem = udtStyle.LapelShape
            Case Else
                'Do nothing. Initial item will be zero.
        End Select

        ' The value returned is the option tag kept in the style; callers match it against item
        ' tags with GetGalleryItemIndex rather than use it as an item index.
        Return iInitialItem

    End Function

    ''' <summary>
    ''' Change the group images for Master Lining
    ''' </summary>
    ''' <param name="GalleryGrp"></param>
    ''' <param name="iItemTag"></param>
    ''' <remarks></remarks>
    Friend Sub CYVERAChangeGroupImages(ByVal GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup, ByVal sImageName As String, ByVal iItemTag As Integer)

        ' This local path hides the module field and is rebuilt from the current nav, so it does
        ' not depend on which loader ran last. sImageName must include its extension here, unlike
        ' in AddItemToGroup, which appends .png itself.
        Dim sFilePath As String = gsMDesignerImagesPath & CYVERAGetImageSubPath() & "\"
        ' The item to change is found by its tag, so this works whatever position the item has in
        ' the group.
        Dim iSelectedItem As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)

        If File.Exists(sFilePath & sImageName) Then
            ' The picture is read into memory (the native image loader does not follow MONO_IOMAP paths), so the file stays free.
            Dim ImageFromFile As System.Drawing.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(sFilePath & sImageName)))

            ' The MemoryStream is not disposed, since an Image made with FromStream needs its
            ' stream for as long as the image is in use.
            If File.Exists(sFilePath & sImageName) Then
                ' The old image is disposed only after the new one is in place, so the item never
                ' shows a disposed image; the reference check keeps the image just set from being
                ' disposed.
                Dim OldImage As System.Drawing.Image = GalleryGrp.Items(iSelectedItem).ImageOptions.Image
                GalleryGrp.Items(iSelectedItem).ImageOptions.Image = ImageFromFile
                If OldImage IsNot Nothing AndAlso OldImage IsNot ImageFromFile Then OldImage.Dispose()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Change the item captions for Master Lining pleats
    ''' </summary>
    ''' <param name="GalleryGrp"></param>
    ''' <param name="iItemTag"></param>
    ''' <remarks></remarks>
    Friend Sub CYVERAChangePleatCaptions(ByVal GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup, ByVal iItemTag As Integer)

        ' Called with tags 5 and 2 from CYVERALoadStyleOptions; any other tag leaves the group
        ' unchanged. The caption reports the current style flag, for example CbBoxPleat True gives
        ' "Center Back ON" and False gives "Center Back OFF".
        Dim iSelectedItem As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)

        Select Case iItemTag

            Case 2
                If udtStyle.CbBoxPleat Then
                    GalleryGrp.Items(iSelectedItem).Caption = "Center Back ON"
                Else
                    GalleryGrp.Items(iSelectedItem).Caption = "Center Back OFF"
                End If

            Case 5
                If udtStyle.BKickPleat Then
                    GalleryGrp.Items(iSelectedItem).Caption = "Back Vent ON"
                Else
                    GalleryGrp.Items(iSelectedItem).Caption = "Back Vent OFF"
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Change the item captions and image for the yokes
    ''' </summary>
    ''' <param name="GalleryGrp"></param>
    ''' <param name="iItemTag"></param>
    ''' <remarks></remarks>
    Friend Sub CYVERAChangeYokeCaptions(ByVal GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup, ByVal iItemTag As Integer)

        ' Tag 1 is the front yoke, driven by FYoke, and tag 2 the back yoke, driven by BYoke;
        ' caption and picture are set in the same branch. File names carry .png because
        ' CYVERAChangeGroupImages appends nothing, and if the file is missing only the caption
        ' changes.
        Dim iSelectedItem As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)
        Dim sFileName As String = ""

        Select Case iItemTag

            Case 1
                If udtStyle.FYoke Then
                    GalleryGrp.Items(iSelectedItem).Caption = "Front Yoke ON"
                    sFileName = "YokeArmscyeStraight.png"
                    CYVERAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                Else
                    GalleryGrp.Items(iSelectedItem).Caption = "Front Yoke OFF"
                    sFileName = "YokeFrontOff.png"
                    CYVERAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                End If


            Case 2
                If udtStyle.BYoke Then
                    GalleryGrp.Items(iSelectedItem).Caption = "Back Yoke ON"
                    sFileName = "YokeArmscyeStraightBack.png"
                    CYVERAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                Else
                    GalleryGrp.Items(iSelectedItem).Caption = "Back Yoke OFF"
                    sFileName = "YokeBackOff.png"
                    CYVERAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Change the item captions and image for the belts
    ''' </summary>
    ''' <param name="GalleryGrp"></param>
    ''' <param name="iItemTag"></param>
    ''' <remarks></remarks>
    Friend Sub CYVERAChangeBeltsCaptions(ByVal GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup, ByVal iItemTag As Integer)

        ' Same pattern as the yokes, with BeltedFront for tag 1 and BeltedBack for tag 2; the
        ' front OFF state reuses the PeplumStraight picture rather than a belt picture of its own.
        Dim iSelectedItem As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)
        Dim sFileName As String = ""

        Select Case iItemTag

            Case 1
                If udtStyle.BeltedFront Then
                    GalleryGrp.Items(iSelectedItem).Caption = "Front Belt ON"
                    sFileName = "FrontBeltOn.png"
                    CYVERAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                Else
                    GalleryGrp.Items(iSelectedItem).Caption = "Front Belt OFF"
                    sFileName = "PeplumStraight.png"
                    CYVERAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                End If

            Case 2
                If udtStyle.BeltedBack Then
                    GalleryGrp.Items(iSelectedItem).Caption = "Back Belt ON"
                    sFileName = "BackBeltOn.png"
                    CYVERAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                Else
                    GalleryGrp.Items(iSelectedItem).Caption = "Back Belt OFF"
                    sFileName = "BackBeltOff.png"
                    CYVERAChangeGroupImages(GalleryGrp, sFileName, iItemTag)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Load the images for pant style options when in the jumpsuit module
    ''' </summary>
    ''' <param name="GalleryCtrl"></param>
    ''' <param name="sColumn"></param>
    ''' <remarks></remarks>
    Friend Sub CYVERALoadJumpsuitPantStyles(ByVal GalleryCtrl As DevExpress.XtraBars.Ribbon.GalleryControl, ByVal sColumn As String)

        Dim sOutputFileName As String = ""
        Dim sItemTitle As String = ""
        Dim iTag As Integer = -1
        Dim iImageHt As Integer = 0
        Dim iImageWt As Integer = 0
        Dim sGroupCaption As String = "Jumpsuit Pant Style"

        Try

            ' As in CYVERALoadStyleOptions, the module path is set first because AddItemToGroup
            ' reads every picture from it.
            sFilePath = gsMDesignerImagesPath & CYVERAGetImageSubPath() & "\"
            iImageHt = 150
            iImageWt = 150
            Dim NewGalleryGroup As New DevExpress.XtraBars.Ribbon.GalleryItemGroup

            GalleryCtrl.Gallery.ItemImageLayout = ImageLayoutMode.ZoomInside
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWt, iImageHt)
            GalleryCtrl.Gallery.ShowItemText = True
            GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheckInGroup
            NewGalleryGroup.Caption = sGroupCaption
            GalleryCtrl.Gallery.Groups.Add(NewGalleryGroup)

            ' Items exist only when ULength is 1; for any other length the group stays empty and
            ' the Count check below skips checking an item.
            Select Case udtStyle.ULength

                Case 1

                    sOutputFileName = "PantsClassic"
                    If Not File.Exists(sFilePath & sOutputFileName & ".png") Then sOutputFileName = "Blank"
                    sItemTitle = "Classic"
                    iTag = 1
                    AddItemToGroup(NewGalleryGroup, sOutputFileName, sItemTitle, iTag, True)

                    sOutputFileName = "PantsGored"
                    If Not File.Exists(sFilePath & sOutputFileName & ".png") Then sOutputFileName = "Blank"
                    sItemTitle = "Princess"
                    iTag = 2
                    AddItemToGroup(NewGalleryGroup, sOutputFileName, sItemTitle, iTag, True)

                    sOutputFileName = "PantsCulottes"
                    If Not File.Exists(sFilePath & sOutputFileName & ".png") Then sOutputFileName = "Blank"
                    sItemTitle = "Culottes"
                    ' Culottes carry tag 4 and no tag 3 is offered; the tags must equal the option
                    ' values CYVERAGetInitialGalleryItem returns for the style, or the style's
                    ' choice cannot be found among these items.
                    iTag = 4
                    AddItemToGroup(NewGalleryGroup, sOutputFileName, sItemTitle, iTag, True)

            End Select

            Dim iItemTagFromStyle As Integer = 0
            Dim iInitialItemIndex As Integer = 0

            iItemTagFromStyle = CYVERAGetInitialGalleryItem(sColumn)
            iInitialItemIndex = GetGalleryItemIndex(NewGalleryGroup, iItemTagFromStyle)

            'set the appropriate gallery item checked
            If NewGalleryGroup.Items.Count > 0 Then
                ' The Count check covers an empty group, but a group can also hold fewer than
                ' three items, because AddItemToGroup drops any entry whose picture, Blank.png
                ' included, is absent.
                NewGalleryGroup.Items(iInitialItemIndex).Checked = True
            End If

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Load the pleat style options for Master Lining
    ''' </summary>
    ''' <param name="GalleryCtrl"></param>
    ''' <param name="sColumn"></param>
    ''' <remarks></remarks>
    Friend Sub CYVERALoadPleatStyleOptions(ByVal GalleryCtrl As DevExpress.XtraBars.Ribbon.GalleryControl, ByVal sColumn As String)

        Dim sOutputFileName As String = ""
        Dim sItemTitle As String = ""
        Dim iTag As Integer = -1
        Dim iImageHt As Integer = 0
        Dim iImageWt As Integer = 0
        Dim sGroupCaption As String = "Pleats"

        Try
            ' Set before any item is added, as AddItemToGroup builds its file names from this
            ' module field.
            sFilePath = gsMDesignerImagesPath & CYVERAGetImageSubPath() & "\"
            iImageHt = 150
            iImageWt = 150
            Dim NewGalleryGroup As New DevExpress.XtraBars.Ribbon.GalleryItemGroup

            GalleryCtrl.Gallery.ItemImageLayout = ImageLayoutMode.ZoomInside
            GalleryCtrl.Gallery.ImageSize = New Size(iImageWt, iImageHt)
            GalleryCtrl.Gallery.ShowItemText = True
            ' Straight and Flared are alternatives, so only one can be checked, unlike the toggle
            ' groups in CYVERALoadStyleOptions.
            GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheckInGroup
            NewGalleryGroup.Caption = sGroupCaption
            GalleryCtrl.Gallery.Groups.Add(NewGalleryGroup)

            ' Options exist only for garment types 2 and 4; other types get an empty group.
            ' WaistFit 2 picks the unfitted pictures and any other value the fitted ones, with the
            ' same tags, 1 for Straight and 2 for Flared, in both cases.
            Select Case giGarmentType
                Case 2, 4
                    Select Case udtStyle.WaistFit
                        Case 2
                            sOutputFileName = "TopUnfittedStraight"
                            If Not File.Exists(sFilePath & sOutputFileName & ".png") Then sOutputFileName = "Blank"
                            sItemTitle = "Straight"
                            iTag = 1
                            AddItemToGroup(NewGalleryGroup, sOutputFileName, sItemTitle, iTag, True)
                            sOutputFileName = "TopUnfittedFlared"
                            If Not File.Exists(sFilePath & sOutputFileName & ".png") Then sOutputFileName = "Blank"
                            sItemTitle = "Flared"
                            iTag = 2
                            AddItemToGroup(NewGalleryGroup, sOutputFileName, sItemTitle, iTag, True)

                        Case Else
                            sOutputFileName = "TopFittedStraight"
                            If Not File.Exists(sFilePath & sOutputFileName & ".png") Then sOutputFileName = "Blank"
                            sItemTitle = "Straight"
                            iTag = 1
                            AddItemToGroup(NewGalleryGroup, sOutputFileName, sItemTitle, iTag, True)

                            sOutputFileName = "TopFittedFlared"
                            If Not File.Exists(sFilePath & sOutputFileName & ".png") Then sOutputFileName = "Blank"
                            sItemTitle = "Flared"
                            iTag = 2
                            AddItemToGroup(NewGalleryGroup, sOutputFileName, sItemTitle, iTag, True)


                    End Select

            End Select

            Dim iItemTagFromStyle As Integer = 0
            Dim iInitialItemIndex As Integer = 0

            iItemTagFromStyle = CYVERAGetInitialGalleryItem(sColumn)
            iInitialItemIndex = GetGalleryItemIndex(NewGalleryGroup, iItemTagFromStyle)

            'set the appropriate gallery item checked
            If NewGalleryGroup.Items.Count > 0 Then
                NewGalleryGroup.Items(iInitialItemIndex).Checked = True
            End If

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Add an item to the gallery with image, title, and supporting data
    ''' </summary>
    ''' <param name="GalleryGrp"></param>
    ''' <param name="sImageName"></param>
    ''' <param name="sImageTitle"></param>
    ''' <param name="iTag"></param>
    ''' <param name="bEnabled"></param>
    ''' <remarks></remarks>
    Private Sub AddItemToGroup(ByVal GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup, ByVal sImageName As String, _
                                    ByVal sImageTitle As String, ByVal iTag As Integer, ByVal bEnabled As Boolean)

        ' Relies on the module field sFilePath set by the calling loader. The item is only added
        ' when the png exists, so a caller that fell back to Blank still loses the item if
        ' Blank.png is missing; the empty sFileName becomes the item's description.
        Dim itmArrived As DevExpress.XtraBars.Ribbon.GalleryItem = Nothing
        Dim FileImage As System.Drawing.Image = Nothing
        Dim sFileName As String = ""

        If File.Exists(sFilePath & sImageName & ".png") Then
            ' The bytes are read into a MemoryStream so the picture file is not held open while
            ' the gallery shows the image.
            FileImage = System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(sFilePath & sImageName & ".png")))
            itmArrived = New DevExpress.XtraBars.Ribbon.GalleryItem(FileImage, sImageTitle, sFileName)
            itmArrived.Tag = iTag
            ' The group receives a new GalleryItem built from itmArrived rather than itmArrived
            ' itself.
            GalleryGrp.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(itmArrived))
        End If

    End Sub

End Module
