' Fills DevExpress gallery controls with picture choices for garment style options, then checks
' the choice already stored in the shared style record. Each loader sets the module-level picture
' folder from gsCurrentNav, builds one captioned group and adds items through AddItemToGroup. It
' then asks VELROVEXGetInitialGalleryItem for the stored tag and checks the matching item. The
' general loader reads its choices from a SQL Server Compact table, one caption, picture name and
' tag per row, while the other loaders add fixed choices picked by garment type, waist fit or
' bodice length. In Pleats, Yokes and Belts groups the items act as toggles, and the caption
' helpers rewrite their text (and, for yokes and belts, their pictures) from udtStyle flags,
' changing some udtStyle fields on the way.
Imports System.Data.SqlServerCe
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery

Module modVELROVEXDesignerDB

    Dim sGarmentType As String = ""
    ''' <summary>
    ''' Picture folder for the current nav, ending in a backslash. Each loader sets it before adding
    ''' items, and AddItemToGroup reads it to build every picture path, so any code that calls
    ''' AddItemToGroup must set it first. VELROVEXChangeGroupImages builds its own local path and
    ''' does not use this field.
    ''' </summary>
    Dim sFilePath As String = ""

    ''' <summary>
    ''' Loads one gallery group from table sTableName. The table needs three columns: sColumn holds
    ''' the caption, sColumn &amp; "Image" the picture base name without extension (may be null),
    ''' and sColumn &amp; "Tag" an integer tag that identifies the choice. Rows with a null caption
    ''' are skipped. Rows are sorted by caption only when gbSortAlphabet is True, and otherwise come
    ''' in the order the table returns them.
    ''' </summary>
    Friend Sub VELROVEXLoadStyleOptions(ByVal GalleryCtrl As GalleryControl, ByVal sTableName As String, ByVal sGroupCaption As String, ByVal sColumn As String)
        ' The adapter opens this connection for Fill and closes it again, so it is never opened
        ' here by hand. The Finally block disposes it on both the success and the error path.
        Dim cn As SqlCeConnection = New SqlCeConnection(gsWDesignerData)
        Dim sSQLstr As String = ""
        Dim da As SqlCeDataAdapter
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow = Nothing
        Dim iRow As Integer = 0
        Dim sImageName As String = ""
        Dim sImageTitle As String = ""
        Dim iTag As Integer = -1
        Dim iItemWidth As Integer = 0
        Dim iItemHeight As Integer = 0

        Try
            ' The folder comes from gsCurrentNav, not from sTableName or sColumn. For example, a
            ' nav of "Sleeve Length" gives the images root & "Sleeves\". A nav with no mapping
            ' gives "", so pictures are looked up directly under the images root.
            sFilePath = gsWDesignerImagesPath & VELROVEXGetImageSubPath() & "\"
            iItemWidth = 150
            iItemHeight = 150

            Dim itmGrpStyles As New GalleryItemGroup
            ' Every picture is stretched to a 150 by 150 cell, whatever its own size, so source
            ' images of any shape fill the same space.
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            GalleryCtrl.Gallery.ImageSize = New Size(iItemWidth, iItemHeight)
            GalleryCtrl.Gallery.ShowItemText = True

            ' Pleats, Yokes and Belts are sets of independent on/off choices, so several items in
            ' the group may be checked at once. All other groups allow one checked item. The check
            ' mode follows sGroupCaption, but the caption rewrite further down follows sColumn, so
            ' a toggle gallery needs both names to be the same.
            Select Case sGroupCaption
                Case "Pleats", "Yokes", "Belts"
                    GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.MultipleInGroup
                Case Else
                    GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheckInGroup
            End Select
            itmGrpStyles.Caption = sGroupCaption

            ' The group is added to the gallery before it is filled, so items become visible as
            ' AddItemToGroup adds them.
            GalleryCtrl.Gallery.Groups.Add(itmGrpStyles)

            If gbSortAlphabet = True Then
                ' Table and column names are put inside square brackets, and any "]" in them is
                ' doubled. A name such as A]B becomes [A]]B], so it stays one bracketed
                ' identifier. Only identifiers are put into the SQL text, and no row values are.
                sSQLstr = "SELECT * FROM [" & sTableName.Replace("]", "]]") & "] ORDER BY [" & sColumn.Replace("]", "]]") & "]"
            Else
                sSQLstr = "SELECT * FROM [" & sTableName.Replace("]", "]]") & "]"
            End If

            da = New SqlCeDataAdapter(sSQLstr, cn)
            ' Fill reads the whole table into dt at once, so the rest of the method works on
            ' memory and not on an open reader.
            da.Fill(dt)

            Dim iRowCount As Integer = dt.Rows.Count

            ' iRow is advanced once per pass, so dt.Rows(iRow) is the same row the loop is already
            ' on. iRow is advanced even for skipped rows, which keeps the two in step.
            For Each dr In dt.Rows
                dr = dt.Rows(iRow)

                ' A row with a null caption adds no item, so the group can hold fewer items than
                ' the table has rows.
                If Not System.DBNull.Value.Equals(dr(sColumn)) Then

                    sImageName = ""
                    ' A null picture name leaves sImageName empty. Any prefix below is still added
                    ' to it, and the file check further down falls back to Blank when no such .png
                    ' exists.
                    If Not System.DBNull.Value.Equals(dr(sColumn & "Image")) Then
                        sImageName = dr(sColumn & "Image")
                    End If

                    ' Some navs share picture names across garment types, so the name stored in
                    ' the row gets a prefix for the current garment type and nav. For example,
                    ' with giGarmentType 3 and nav "Skirt Length", a row picture "Straight"
                    ' becomes "SkirtStraight" and is looked up as SkirtStraight.png in the Lengths
                    ' folder. Garment types not listed here, and navs not listed for a type, keep
                    ' the stored name.
                    Select Case giGarmentType
                        Case 3 '     GARMENT TYPE DRESS
                            Select Case gsCurrentNav
                                Case "Inset Hem Style", "Pleats", "Waist Fit", "Strapless Styleline", "Train Style", "Bodice Length", "Number of Tiers", "Number of Flounces", "Number of Chevrons", "Number Front Waist Darts", "Number Back Waist Darts"
                                    sImageName = "Dress" & sImageName
                                Case "Front Darts", "Back Darts", "Number Front Torso Darts", "Number Back Torso Darts"
                                    ' The dart pictures depend on the bodice length stored in
                                    ' udtStyle.ULength: 1 gives Waist, 2 Midriff and 3 Empire. Any
                                    ' other value leaves the name without a prefix for a dress.
                                    Select Case udtStyle.ULength
                                        Case 1
                                            sImageName = "Waist" & sImageName
                                        Case 2
                                            sImageName = "Midriff" & sImageName
                                        Case 3
                                            sImageName = "Empire" & sImageName
                                    End Select
                                Case "Skirt Length"
                                    sImageName = "Skirt" & sImageName
                                Case "Collar Roll Type"
                                    ' The roll type pictures only change when the front neckline
                                    ' is 12. Then every roll type choice gets the Shawl prefix,
                                    ' and for other necklines the stored name is used.
                                    If udtStyle.FNeckline = 12 Then
                                        sImageName = "Shawl" & sImageName
                                    End If
                            End Select
                        ' Jumpsuits use their own dart pictures, which also have a Jumpsuit prefix
                        ' for ULength 0, unlike dresses. Their folder is DartsJumpsuits, chosen by
                        ' VELROVEXGetImageSubPath for the same navs.
                        Case 5  ' GARMENT TYPE JUMPSUIT
                            Select Case gsCurrentNav
                                Case "Waist Fit", "Strapless Styleline"
                                    sImageName = "Dress" & sImageName
                                Case "Front Darts", "Back Darts", "Number Front Torso Darts", "Number Back Torso Darts"
                                    Select Case udtStyle.ULength
                                        Case 1
                                            sImageName = "JumpsuitWaist" & sImageName
                                        Case 2
                                            sImageName = "JumpsuitMidriff" & sImageName
                                        Case 3
                                            sImageName = "JumpsuitEmpire" & sImageName
                                        Case 0
                                            sImageName = "Jumpsuit" & sImageName
                                    End Select
                                Case "Bodice Length", "Midriff Style"
                                    sImageName = "Jumpsuit" & sImageName
                                Case "Collar Roll Type"
                                    If udtStyle.FNeckline = 12 Then
                                        sImageName = "Shawl" & sImageName
                                    End If
                            End Select
                        ' Sheaths reuse the Top pictures for Integrated Pocket, and have their own
                        ' Sheath pictures for waist fit, styleline, train and pleats.
                        Case 7  '        GARMENT TYPE SHEATH
                            Select Case gsCurrentNav
                                Case "Waist Fit", "Strapless Styleline", "Train Style", "Pleats"
                                    sImageName = "Sheath" & sImageName
                                Case "Collar Roll Type"
                                    If udtStyle.FNeckline = 12 Then
                                        sImageName = "Shawl" & sImageName
                                    End If
                                Case "Integrated Pocket"
                                    sImageName = "Top" & sImageName
                            End Select
                        ' Basic tops and jackets share one set of Top pictures for waist fit,
                        ' pleats and the hem navs.
                        Case 2, 4  '  GARMENT TYPE BASIC, JACKET
                            Select Case gsCurrentNav
                                Case "Waist Fit", "Pleats", "Hem Shape", "Hemline Treatment"
                                    sImageName = "Top" & sImageName
                                Case "Collar Roll Type"
                                    If udtStyle.FNeckline = 12 Then
                                        sImageName = "Shawl" & sImageName
                                    End If
                                Case "Integrated Pocket"
                                    sImageName = "Top" & sImageName
                            End Select
                    End Select

                    ' This second pass runs after the garment prefixes and works on the name they
                    ' produced, whatever the garment type. Neither Front Neckline nor Collar Style
                    ' is prefixed above, so here the name is still as stored in the row.
                    Select Case gsCurrentNav
                        Case "Front Neckline"
                            ' For a Sundress, only the exact name "NeckStraightVee" is swapped for
                            ' "SundressNeckStraightVee". Every other neckline picture is kept.
                            Select Case udtStyleText.UStyle
                                Case "Sundress"
                                    If sImageName = "NeckStraightVee" Then
                                        sImageName = "SundressNeckStraightVee"
                                    End If
                            End Select
                        Case "Collar Style"
                            ' Collar pictures are redrawn for two neckline groups. Neckline 28
                            ' gets JeweledVee, and necklines 3 and 16 get VNeck. For example, with
                            ' FNeckline 28 a row picture "CollarMandarin" becomes
                            ' "JeweledVeeCollarMandarin".
                            Select Case udtStyle.FNeckline
                                Case 28
                                    Select Case sImageName
                                        Case "CollarNone"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarBowTie"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarConvertible"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarDarted"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarFlat"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarFlounce"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarGathered"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarKnitBand"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarMandarin"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarNehru"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarPleated"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarPeterPan"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarRuffle"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarScalloped"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarShirt"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarSport"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarSquare"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarStandFall"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarWingTip"
                                            sImageName = "JeweledVee" & sImageName
                                        Case "CollarWrappedTie"
                                            sImageName = "JeweledVee" & sImageName
                                    End Select
                                ' The VNeck list is not the same as the JeweledVee list.
                                ' CollarBinding, CollarHenley and CollarRibbing are only prefixed
                                ' here, while names such as CollarBowTie or CollarPeterPan are
                                ' only prefixed for neckline 28. A collar name found in neither
                                ' list keeps its stored picture.
                                Case 3, 16
                                    Select Case sImageName
                                        Case "CollarNone"
                                            sImageName = "VNeck" & sImageName
                                        Case "CollarBinding"
                                            sImageName = "VNeck" & sImageName
                                        Case "CollarConvertible"
                                            sImageName = "VNeck" & sImageName
                                        Case "CollarFlounce"
                                            sImageName = "VNeck" & sImageName
                                        Case "CollarHenley"
                                            sImageName = "VNeck" & sImageName
                                        Case "CollarMandarin"
                                            sImageName = "VNeck" & sImageName
                                        Case "CollarNehru"
                                            sImageName = "VNeck" & sImageName
                                        Case "CollarRibbing"
                                            sImageName = "VNeck" & sImageName
                                        Case "CollarRuffle"
                                            sImageName = "VNeck" & sImageName
                                        Case "CollarShirt"
                                            sImageName = "VNeck" & sImageName
                                        Case "CollarStandFall"
                                            sImageName = "VNeck" & sImageName
                                        Case "CollarWingTip"
                                            sImageName = "VNeck" & sImageName
                                    End Select
                            End Select
                    End Select

                    ' The prefixed name may have no picture in the folder. Then the generic Blank
                    ' picture is shown, so the choice still appears with its caption.
                    If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If

                    ' The caption is the column's text, so numbers or other types in that column
                    ' are shown through ToString.
                    sImageTitle = dr(sColumn).ToString
                    ' The tag is converted to Integer. A null or non-numeric tag makes the
                    ' conversion throw, and the Catch reports it. In that case the items added so
                    ' far stay in the group, and no item is checked.
                    iTag = dr(sColumn & "Tag")

                    ' AddItemToGroup can still skip the row when even Blank.png is missing, which
                    ' shifts the position of every later item in the group.
                    Call AddItemToGroup(itmGrpStyles, sImageName, sImageTitle, iTag, True)

                End If

                iRow += 1

            Next

            ' START FOCUS WITH ITEM CHECKED IN CLEANTICAL
            Dim iItem As Integer = VELROVEXGetInitialGalleryItem(sColumn)
            ' The stored tag is turned into an item position in the group. Only the single-check
            ' branch below uses that position, because toggle groups are marked through their
            ' captions instead.
            Dim ItemIndex As Integer = GetGalleryItemIndex(itmGrpStyles, iItem)

            ' For toggle galleries the captions read from the table are rewritten to ON/OFF text
            ' from udtStyle flags, and no item is checked. Pleat captions are rewritten only for
            ' garment types 2, 3, 4, 7 and 8. For other types the pleat items keep the captions
            ' from the table.
            Select Case sColumn
                Case "Pleats"
                    Select Case giGarmentType
                        Case 2, 3, 4, 7
                            Call VELROVEXChangePleatCaptions(itmGrpStyles, 1) ' Center Front
                            ' Tag 2 must be handled before tag 5. If CbBoxPleat and BKickPleat are
                            ' both True, the tag 2 call shows "Center Back ON" and clears
                            ' BKickPleat, so the tag 5 call then shows "Back Kick Pleat OFF".
                            Call VELROVEXChangePleatCaptions(itmGrpStyles, 2) ' Center Back
                            Call VELROVEXChangePleatCaptions(itmGrpStyles, 3) ' Sideseam
                            Call VELROVEXChangePleatCaptions(itmGrpStyles, 4) ' Front Kick
                            Call VELROVEXChangePleatCaptions(itmGrpStyles, 5) ' Back Kick
                        Case 8
                            Call VELROVEXChangePleatCaptions(itmGrpStyles, 1) ' Center Front
                            Call VELROVEXChangePleatCaptions(itmGrpStyles, 2) ' Center Back
                            Call VELROVEXChangePleatCaptions(itmGrpStyles, 3) ' Sideseam
                            Call VELROVEXChangePleatCaptions(itmGrpStyles, 4) ' Front Kick
                            Call VELROVEXChangePleatCaptions(itmGrpStyles, 5) ' Back Kick
                    End Select
                Case "Yokes"
                    ' The yoke and belt helpers also replace the picture of each toggle, taking it
                    ' from the folder that gsCurrentNav maps to at the time of the call.
                    Call VELROVEXChangeYokeCaptions(itmGrpStyles, 1) ' Front Yoke 
                    Call VELROVEXChangeYokeCaptions(itmGrpStyles, 2) ' Back Yoke 
                Case "Belts"
                    Call VELROVEXChangeBeltsCaptions(itmGrpStyles, 1) ' Front Belt
                    Call VELROVEXChangeBeltsCaptions(itmGrpStyles, 2) ' Back Belt
                Case Else
                    ' For single-choice groups, the item holding the stored tag starts checked, so
                    ' the gallery opens on the current style.
                    If Not IsNothing(itmGrpStyles.Items(ItemIndex)) Then
                        itmGrpStyles.Items(ItemIndex).Checked = True
                    End If
            End Select

        Catch ex As Exception
            ' The error is reported with this method's name and is not raised again. The caller
            ' gets back a gallery that may be partly filled.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' dt and the connection are disposed on both paths, so a failed load does not leave
            ' the database connection held.
            dt.Dispose()
            cn.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Maps the current nav caption to the image subfolder for its pictures. Several navs share one
    ''' folder. For example, "Waist Fit" and "Train Hem" both map to Hemlines, and "Pleats" maps to
    ''' Components. A nav not listed returns "", so the caller ends up in the images root.
    ''' </summary>
    Friend Function VELROVEXGetImageSubPath() As String
        Dim sFileName As String = ""

        Select Case gsCurrentNav
            Case "Jumpsuit Pant Leg Style", "Jumpsuit Pant Style"
                sFileName = "Jumpsuits"
            Case "Pant Style", "Pant Leg Style", "Dart Style", "Skort Panel"
                sFileName = "Pants"
            Case "Front Closure", "Back Closure", "Closure"
                sFileName = "Closures"
            Case "Front Darts", "Back Darts", "Number Front Torso Darts", "Number Back Torso Darts", "Number Front Waist Darts", "Number Back Waist Darts"
                ' The dart navs are the only ones whose folder also depends on garment type.
                ' Jumpsuits (type 5) use DartsJumpsuits, and every other type uses Darts.
                Select Case giGarmentType
                    Case 5  ' GARMENT TYPE JUMPSUIT
                        sFileName = "DartsJumpsuits"
                    Case Else
                        sFileName = "Darts"
                End Select
            Case "Front Neckline", "Back Neckline"
                sFileName = "Necklines"
            Case "Waist Fit", "Hemline Sweep", "Hem Shape", "Hemline Treatment", "Wrap Shape", "Train Style", "Train Waist", "Train Hem", "Hemline"
                sFileName = "Hemlines"
            Case "Sleeve Style", "Sleeve Length", "Sleeve Hemline Shape", "Sleeve Cuff", "Sleeve Placket"
                sFileName = "Sleeves"
            Case "Collar Style", "Lapel Style", "Lapel Shape", "Collar Notch Shape", "Shawl Collar Style", "Shawl Notch Shape", "Collar Roll Type"
                sFileName = "Collars"
            Case "Integrated Pocket"
                sFileName = "Pockets"
            Case "Midriff Style", "Center Back Style", "Waistline", "Length", "Pleats", "Kimono/Dolman Underarm Style", "Peplum Style", "Strapless Styleline", "Belt Style"
                sFileName = "Components"
            Case "Jacket Length", "Sheath Length", "Pant Length", "Skirt Length", "Bodice Length"
                sFileName = "Lengths"
            Case "Skirt Style", "Skirt Yoke Style", "Number of Gores", "Number of Tiers", "Number of Flounces", "Inset Hem Style", "Number of Chevrons"
                sFileName = "Skirts"
            Case "Yokes", "Yoke Seam", "Yoke Style"
                sFileName = "Yokes"
            Case "Front Waist Style", "Back Waist Style", "Dress Skirt Style"
                sFileName = "Dresses"
            Case "Facings and Lining"
                sFileName = "Jackets"
            ' The empty result keeps the path valid (root & "\") instead of leaving it without a
            ' folder part.
            Case Else
                sFileName = ""
        End Select

        Return sFileName

    End Function

    ''' <summary>
    ''' Returns the tag of the choice stored in udtStyle for a gallery column name. Loaders pass
    ''' this tag to GetGalleryItemIndex to decide which item starts checked. Some names share one
    ''' field: "Closure" and "LClosure" both read LClosure, "PantyStyleline" and "DartStyle" both
    ''' read LDarts, and "NumTiers" and "NumFlounces" both read NumTiers. A name not listed returns
    ''' 0.
    ''' </summary>
    Friend Function VELROVEXGetInitialGalleryItem(ByVal sColumn As String) As Integer
        Dim iItemTag As Integer = 0


        Select Case sColumn
            Case "FNeck"
                iItemTag = udtStyle.FNeckline
            Case "BNeck"
                iItemTag = udtStyle.BNeckline
            Case "FDarts"
                iItemTag = udtStyle.FDarts
            Case "BDarts"
                iItemTag = udtStyle.BDarts
            ' The fit garment dart loader passes "FWaistDarts" and "BWaistDarts", so these names
            ' read the same fields as the Num... names.
            Case "NumFWaistDarts", "FWaistDarts"
                iItemTag = udtStyle.NumFWaistDarts
            Case "NumBWaistDarts", "BWaistDarts"
                iItemTag = udtStyle.NumBWaistDarts
            Case "NumFTorsoDarts"
                iItemTag = udtStyle.NumFTorsoDarts
            Case "NumBTorsoDarts"
                iItemTag = udtStyle.NumBTorsoDarts
            Case "ULength"
                iItemTag = udtStyle.ULength
            Case "UClosure"
                iItemTag = udtStyle.UClosure
            Case "LClosure"
                iItemTag = udtStyle.LClosure
            Case "BClosure"
                iItemTag = udtStyle.BClosure
            Case "Closure"
                iItemTag = udtStyle.LClosure
            Case "PeplumStyle"
                iItemTag = udtStyle.PeplumStyle
            Case "MidriffStyle"
                iItemTag = udtStyle.MidriffStyle
            Case "StraplessStyleline"
                iItemTag = udtStyle.Styleline
            Case "FWaistStyle"
                iItemTag = udtStyle.FWaistStyle
            Case "BWaistStyle"
                iItemTag = udtStyle.BWaistStyle
            Case "FDartStyle"
                iItemTag = udtStyle.FDartShape
            Case "BDartStyle"
                iItemTag = udtStyle.BDartShape
            Case "DartStyle"
                iItemTag = udtStyle.LDarts
            Case "CbStyle"
                iItemTag = udtStyle.CbBackStyle
            Case "HemSweep"
                iItemTag = udtStyle.HemlineSweep
            Case "Waistline"
                iItemTag = udtStyle.LWaist
            Case "WaistFit"
                iItemTag = udtStyle.WaistFit
            Case "YokeSkirt"
                iItemTag = udtStyle.LYoke
            Case "NumTiers", "NumFlounces"
                iItemTag = udtStyle.NumTiers
            Case "NumGores"
                iItemTag = udtStyle.NumGores
            Case "InsetHem"
                iItemTag = udtStyle.InsetPleats
            Case "HemShape"
                iItemTag = udtStyle.HemShape
            Case "Hemline", "HemlineTreatment"
                ' Jumpsuits and type 6 store their hem in PantsHemline, and every other garment
                ' type uses HemlineTreatment, even though the gallery column name is the same.
                Select Case giGarmentType
                    Case 5, 6
                        iItemTag = udtStyle.PantsHemline
                    Case Else
                        iItemTag = udtStyle.HemlineTreatment
                End Select
            Case "YokeSeam"
                iItemTag = udtStyle.YokeSeam
            Case "YokeStyle"
                iItemTag = udtStyle.YokeStyle
            Case "Flounce"
                iItemTag = udtStyle.SkirtFlounce
            Case "WrapShape"
                iItemTag = udtStyle.SkirtWrapShape
            Case "TrainStyle"
                iItemTag = udtStyle.TrainStyle
            Case "TrainWaist"
                iItemTag = udtStyle.TrainWaist
            Case "TrainHem"
                iItemTag = udtStyle.TrainHemline
            Case "LeotardLegStyle", "LegStyle"
                iItemTag = udtStyle.LeotardLegStyle
            Case "PantyStyle"
                iItemTag = udtStyle.PantyStyle
            Case "PantyStyleline"
                iItemTag = udtStyle.LDarts
            Case "PantStyle", "SkirtStyle"
                iItemTag = udtStyle.LStyle
            Case "PantLegStyle"
                iItemTag = udtStyle.PantLegStyle
            Case "SkortPanel"
                ' The skort panel gallery always starts from tag 0, whatever is stored in
                ' udtStyle.
                iItemTag = 0
            Case "IntegratedPocket"
                iItemTag = udtStyle.LPocket
            Case "Length", "PantLength", "SkirtLength", "BlouseLength", "SheathLength", "JacketLength"
                ' Length has one gallery column name but three stored fields, chosen by garment
                ' type. Types 2, 4 and 7 use SheathLenOption, 3 and 8 use SkirtLenOption, and 5
                ' and 6 use PantLenOption. Any other type leaves the tag at 0.
                Select Case giGarmentType
                    Case 2, 4, 7
                        iItemTag = udtStyle.SheathLenOption
                    Case 3, 8
                        iItemTag = udtStyle.SkirtLenOption
                    Case 5, 6
                        iItemTag = udtStyle.PantLenOption
                End Select
            Case "SleeveStyle"
                iItemTag = udtStyle.SleeveStyle
            Case "SleeveSeam"
                iItemTag = udtStyle.SleeveSeam
            Case "SleeveHemShape"
                iItemTag = udtStyle.SleeveHemShape
            Case "SleeveCuff"
                iItemTag = udtStyle.SleeveCuff
            Case "SleeveRaglan"
                iItemTag = udtStyle.RaglanStyle
            Case "SleevePlacket"
                iItemTag = udtStyle.SleevePlacket
            Case "SleeveLenOption"
                iItemTag = udtStyle.SleeveLenOption
            Case "CollarStyle"
                iItemTag = udtStyle.CollarStyle
            Case "CollarStyleline"
                iItemTag = udtStyle.CollarStyleLine
            Case "CollarShawlType"
                iItemTag = udtStyle.ShawlType
            Case "CollarShawlNotch", "CollarNotchShape"
                iItemTag = udtStyle.NotchShape
            Case "CollarRollType"
                iItemTag = udtStyle.CollarRollType
            Case "CollarLapelStyle"
                iItemTag = udtStyle.LapelStyle
            Case "CollarLapelShape"
                iItemTag = udtStyle.LapelShape
            Case "Linings"
                iItemTag = udtStyle.Lining
            Case Else
        End Select

        Return iItemTag

    End Function

    ''' <summary>
    ''' Replaces the picture of the item that holds iItemTag. Here sImageName must already include
    ''' ".png", unlike the names passed to AddItemToGroup. The folder is worked out again from
    ''' gsCurrentNav at call time, in a local variable that hides the module field. If the file is
    ''' missing, the item keeps its current picture.
    ''' </summary>
    Friend Sub VELROVEXChangeGroupImages(ByVal GalleryGrp As GalleryItemGroup, ByVal sImageName As String, ByVal iItemTag As Integer)
        Dim sFilePath As String = gsWDesignerImagesPath & VELROVEXGetImageSubPath() & "\"
        Dim iItemIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)

        If IO.File.Exists(sFilePath & sImageName) Then
            ' The file is read into memory first, so the image does not keep the file open or
            ' locked after this call.
            Dim Img As System.Drawing.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(sFilePath & sImageName)))

            If System.IO.File.Exists(sFilePath & sImageName) = True Then
                ' The item's old image is released after the swap, but not when it is the same
                ' object that was just set. Repeated toggling therefore does not pile up
                ' undisposed images.
                Dim OldImg As System.Drawing.Image = GalleryGrp.Items(iItemIndex).ImageOptions.Image
                GalleryGrp.Items(iItemIndex).ImageOptions.Image = Img
                If OldImg IsNot Nothing AndAlso OldImg IsNot Img Then OldImg.Dispose()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets the ON/OFF caption of one pleat toggle from the matching udtStyle flag. Tags 1 to 5 are
    ''' center front, center back, side seam, front kick and back kick, and any other tag changes
    ''' nothing. The item is found by tag, so its position in the group does not matter. This helper
    ''' also writes to udtStyle, because center back and back kick pleats cannot both be on.
    ''' </summary>
    Friend Sub VELROVEXChangePleatCaptions(ByVal GalleryGrp As GalleryItemGroup, ByVal iItemTag As Integer)
        Dim iItemIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)

        Select Case iItemTag
            Case 1 'Center Front
                If udtStyle.CFBoxPleat = True Then
                    GalleryGrp.Items(iItemIndex).Caption = "Center Front ON"
                Else
                    GalleryGrp.Items(iItemIndex).Caption = "Center Front OFF"
                End If
            Case 2 'Center Back 
                ' Turning the center back pleat on forces the back kick pleat off. For this reason
                ' the loader handles tag 2 before tag 5, so the back kick caption shows the
                ' cleared flag.
                If udtStyle.CbBoxPleat = True Then
                    GalleryGrp.Items(iItemIndex).Caption = "Center Back ON"
                    ' Front and Back Kick or Center Back
                    udtStyle.BKickPleat = False
                Else
                    GalleryGrp.Items(iItemIndex).Caption = "Center Back OFF"
                End If
            Case 3 'Side Seam
                If udtStyle.SsBoxPleat = True Then
                    GalleryGrp.Items(iItemIndex).Caption = "Sideseam ON"
                Else
                    GalleryGrp.Items(iItemIndex).Caption = "Sideseam OFF"
                End If
            Case 4 'Front Kick 
                If udtStyle.FKickPleat = True Then
                    GalleryGrp.Items(iItemIndex).Caption = "Front Kick Pleat ON"
                Else
                    GalleryGrp.Items(iItemIndex).Caption = "Front Kick Pleat OFF"
                End If
            Case 5 'Back Kick 
                ' The same rule applies from the other side here, but this case runs after tag 2
                ' in the loader. By then BKickPleat has already been cleared if both were True, so
                ' this branch only clears CbBoxPleat when center back was off.
                If udtStyle.BKickPleat = True Then
                    GalleryGrp.Items(iItemIndex).Caption = "Back Kick Pleat ON"
                    ' Front and Back Kick or Center Back
                    udtStyle.CbBoxPleat = False
                Else
                    GalleryGrp.Items(iItemIndex).Caption = "Back Kick Pleat OFF"
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Sets the caption and picture of a yoke toggle from udtStyle.FYoke or BYoke: tag 1 is front
    ''' and tag 2 is back. The picture file names include ".png", as VELROVEXChangeGroupImages
    ''' expects, and are looked up in the folder for the current nav.
    ''' </summary>
    Friend Sub VELROVEXChangeYokeCaptions(ByVal GalleryGrp As GalleryItemGroup, ByVal iItemTag As Integer)
        Dim iItemIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)
        Dim ImageName As String = ""

        Select Case iItemTag
            Case 1 'Front Yoke
                If udtStyle.FYoke = True Then
                    GalleryGrp.Items(iItemIndex).Caption = "Front Yoke ON"
                    ImageName = "YokeArmscyeStraight.png"
                    Call VELROVEXChangeGroupImages(GalleryGrp, ImageName, iItemTag)
                Else
                    GalleryGrp.Items(iItemIndex).Caption = "Front Yoke OFF"
                    ImageName = "YokeFrontOff.png"
                    Call VELROVEXChangeGroupImages(GalleryGrp, ImageName, iItemTag)
                End If
            Case 2 'Back Yoke
                If udtStyle.BYoke = True Then
                    GalleryGrp.Items(iItemIndex).Caption = "Back Yoke ON"
                    ImageName = "YokeArmscyeStraightBack.png"
                    Call VELROVEXChangeGroupImages(GalleryGrp, ImageName, iItemTag)
                Else
                    GalleryGrp.Items(iItemIndex).Caption = "Back Yoke OFF"
                    ImageName = "YokeBackOff.png"
                    Call VELROVEXChangeGroupImages(GalleryGrp, ImageName, iItemTag)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Sets the caption and picture of a belt toggle from udtStyle.BeltedFront or BeltedBack: tag 1
    ''' is front and tag 2 is back. The "Front Belt OFF" state reuses the PeplumStraight picture.
    ''' </summary>
    Friend Sub VELROVEXChangeBeltsCaptions(ByVal GalleryGrp As GalleryItemGroup, ByVal iItemTag As Integer)
        Dim iItemIndex As Integer = GetGalleryItemIndex(GalleryGrp, iItemTag)
        Dim ImageName As String = ""

        Select Case iItemTag
            Case 1 'Front Belt 
                If udtStyle.BeltedFront = True Then
                    GalleryGrp.Items(iItemIndex).Caption = "Front Belt ON"
                    ImageName = "FrontBeltOn.png"
                    Call VELROVEXChangeGroupImages(GalleryGrp, ImageName, iItemTag)
                Else
                    GalleryGrp.Items(iItemIndex).Caption = "Front Belt OFF"
                    ImageName = "PeplumStraight.png"
                    Call VELROVEXChangeGroupImages(GalleryGrp, ImageName, iItemTag)
                End If
            Case 2 'Back Belt 
                If udtStyle.BeltedBack = True Then
                    GalleryGrp.Items(iItemIndex).Caption = "Back Belt ON"
                    ImageName = "BackBeltOn.png"
                    Call VELROVEXChangeGroupImages(GalleryGrp, ImageName, iItemTag)
                Else
                    GalleryGrp.Items(iItemIndex).Caption = "Back Belt OFF"
                    ImageName = "BackBeltOff.png"
                    Call VELROVEXChangeGroupImages(GalleryGrp, ImageName, iItemTag)
                End If
        End Select


        ' SOME STYLES OF DARTS ON FIT GARMENTS CAN BREAK CORE WHEN A FRONT BELT IS SELECTED.
        ' FRONT DARTS IS CHANGED TO SHOULDER FOR THOSE PREVENTED.
        If udtStyle.BeltedFront Then
            ' This check sits outside the tag Select, so it runs on every call, both the front and
            ' the back one. Front dart styles 1, 2 and 16 are changed to style 4, and the display
            ' text is changed to match. For example, FDarts 2 with a front belt becomes FDarts 4,
            ' "Shoulder".
            Select Case udtStyle.FDarts
                Case 1, 2, 16
                    udtStyle.FDarts = 4
                    udtStyleText.FDarts = "Shoulder"
            End Select
        End If

    End Sub

    ' LOAD PANT STYLES OPTIONS NOT BASED SOLELY ON THE ULENGTH PARAMETER.
    Friend Sub VELROVEXLoadJumpsuitPantStyles(ByVal GalleryCtrl As GalleryControl, ByVal sColumn As String)
        Dim sImageName As String = ""
        Dim sImageTitle As String = ""
        Dim iTag As Integer = -1
        Dim iItemWidth As Integer = 0
        Dim iItemHeight As Integer = 0
        Dim sCaption As String = "Jumpsuit Pant Style"

        Try
            ' The folder depends on gsCurrentNav. The image sub path maps "Jumpsuit Pant Style" to
            ' the Jumpsuits folder, so the pant pictures are found there only when the nav
            ' matches.
            sFilePath = gsWDesignerImagesPath & VELROVEXGetImageSubPath() & "\"
            iItemWidth = 150
            iItemHeight = 150

            Dim itmPantStyles As New GalleryItemGroup
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            GalleryCtrl.Gallery.ImageSize = New Size(iItemWidth, iItemHeight)
            GalleryCtrl.Gallery.ShowItemText = True

            GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheckInGroup
            itmPantStyles.Caption = sCaption

            GalleryCtrl.Gallery.Groups.Add(itmPantStyles)

            ' The pant choices offered depend on bodice length. ULength 3 offers Classic (tag 1,
            ' with the PantsEmpire picture) and Gathered (tag 3). ULength 1 or 2 offers Classic
            ' (1), Princess (2) and Culottes (4). Any other value offers Classic (1) and Culottes
            ' (4). A stored tag outside the offered set has no matching item.
            Select Case udtStyle.ULength
                Case 3
                    sImageName = "PantsEmpire"
                    If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageTitle = "Classic"
                    iTag = 1
                    AddItemToGroup(itmPantStyles, sImageName, sImageTitle, iTag, True)

                    sImageName = "PantsGathered"
                    If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageTitle = "Gathered"
                    iTag = 3
                    AddItemToGroup(itmPantStyles, sImageName, sImageTitle, iTag, True)
                Case 1, 2
                    sImageName = "PantsClassic"
                    If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageTitle = "Classic"
                    iTag = 1
                    AddItemToGroup(itmPantStyles, sImageName, sImageTitle, iTag, True)

                    sImageName = "PantsGored"
                    If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageTitle = "Princess"
                    iTag = 2
                    AddItemToGroup(itmPantStyles, sImageName, sImageTitle, iTag, True)

                    sImageName = "PantsCulottes"
                    If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageTitle = "Culottes"
                    iTag = 4
                    AddItemToGroup(itmPantStyles, sImageName, sImageTitle, iTag, True)
                Case Else
                    sImageName = "PantsClassic"
                    If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageTitle = "Classic"
                    iTag = 1
                    AddItemToGroup(itmPantStyles, sImageName, sImageTitle, iTag, True)

                    sImageName = "PantsCulottes"
                    If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageTitle = "Culottes"
                    iTag = 4
                    AddItemToGroup(itmPantStyles, sImageName, sImageTitle, iTag, True)

            End Select

            ' START FOCUS WITH ITEM CHECKED IN CLEANTICAL
            Dim iItem As Integer = VELROVEXGetInitialGalleryItem(sColumn)
            ' The tag to check comes from udtStyle through sColumn, so sColumn must be a column
            ' that VELROVEXGetInitialGalleryItem knows.
            Dim ItemIndex As Integer = GetGalleryItemIndex(itmPantStyles, iItem)

            ' Unlike the general loader, this one has no Nothing check before checking the item.
            ' Any exception from this step goes to the Catch below, and the items stay in the
            ' gallery.
            itmPantStyles.Items(ItemIndex).Checked = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the one-or-two torso dart choices for fit garments. The column name picks both the
    ''' group caption and the picture set: "FWaistDarts" gives front pictures, and "BWaistDarts"
    ''' gives back pictures. Both sets use tags 1 and 2.
    ''' </summary>
    Friend Sub VELROVEXLoadFitGarmentDartOptions(ByVal GalleryCtrl As GalleryControl, ByVal sColumn As String)
        Dim sImageName As String = ""
        Dim sImageTitle As String = ""
        Dim iTag As Integer = -1
        Dim iItemWidth As Integer = 0
        Dim iItemHeight As Integer = 0
        Dim sCaption As String = ""

        Try

            ' Any other column leaves the caption empty. The Select further down then adds no
            ' items, and the group stays empty.
            Select Case sColumn
                Case "FWaistDarts"
                    sCaption = "Number Front Torso Darts"
                Case "BWaistDarts"
                    sCaption = "Number Back Torso Darts"
            End Select

            ' The folder comes from gsCurrentNav, not from the caption chosen above. For nav
            ' "Number Front Torso Darts" it is Darts, or DartsJumpsuits when giGarmentType is 5.
            sFilePath = gsWDesignerImagesPath & VELROVEXGetImageSubPath() & "\"
            iItemWidth = 150
            iItemHeight = 150

            Dim itmDarts As New GalleryItemGroup
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            GalleryCtrl.Gallery.ImageSize = New Size(iItemWidth, iItemHeight)
            GalleryCtrl.Gallery.ShowItemText = True

            GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheckInGroup
            itmDarts.Caption = sCaption

            GalleryCtrl.Gallery.Groups.Add(itmDarts)

            Select Case sCaption
                Case "Number Front Torso Darts"
                    sImageName = "FTorsoDarts1"
                    If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageTitle = "One Dart"
                    iTag = 1
                    AddItemToGroup(itmDarts, sImageName, sImageTitle, iTag, True)

                    sImageName = "FTorsoDarts2"
                    If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageTitle = "Two Darts"
                    iTag = 2
                    AddItemToGroup(itmDarts, sImageName, sImageTitle, iTag, True)
                Case "Number Back Torso Darts"
                    sImageName = "BTorsoDarts1"
                    If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageTitle = "One Dart"
                    iTag = 1
                    AddItemToGroup(itmDarts, sImageName, sImageTitle, iTag, True)

                    sImageName = "BTorsoDarts2"
                    If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                        sImageName = "Blank"
                    End If
                    sImageTitle = "Two Darts"
                    iTag = 2
                    AddItemToGroup(itmDarts, sImageName, sImageTitle, iTag, True)
            End Select

            ' START FOCUS WITH ITEM CHECKED IN CLEANTICAL
            Dim iItem As Integer = VELROVEXGetInitialGalleryItem(sColumn)
            ' VELROVEXGetInitialGalleryItem reads NumFWaistDarts or NumBWaistDarts for these
            ' column names, so the stored dart count picks the checked item.
            Dim ItemIndex As Integer = GetGalleryItemIndex(itmDarts, iItem)

            itmDarts.Items(ItemIndex).Checked = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Loads the hemline sweep choices (Straight 1, Flared 2, Tapered 3). Garment type picks the
    ''' picture family, and udtStyle.WaistFit picks between fitted and unfitted pictures. No items
    ''' are added for garment types other than 2, 3, 4 and 7.
    ''' </summary>
    Friend Sub VELROVEXLoadHemlineSweepStyleOptions(ByVal GalleryCtrl As GalleryControl, ByVal sColumn As String)
        Dim sImageName As String = ""
        Dim sImageTitle As String = ""
        Dim iTag As Integer = -1
        Dim iItemWidth As Integer = 0
        Dim iItemHeight As Integer = 0
        Dim sCaption As String = "Hemline Sweep"

        Try
            sFilePath = gsWDesignerImagesPath & VELROVEXGetImageSubPath() & "\"
            iItemWidth = 150
            iItemHeight = 150

            Dim itmSweepStyles As New GalleryItemGroup
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            GalleryCtrl.Gallery.ImageSize = New Size(iItemWidth, iItemHeight)
            GalleryCtrl.Gallery.ShowItemText = True

            GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheckInGroup
            itmSweepStyles.Caption = sCaption

            GalleryCtrl.Gallery.Groups.Add(itmSweepStyles)

            Select Case giGarmentType
                Case 3 '     GARMENT TYPE DRESS
                    ' A WaistFit of 2 selects the Unfitted pictures. Every other value, including
                    ' 0, uses the Fitted ones.
                    Select Case udtStyle.WaistFit
                        Case 2
                            sImageName = "DressUnfittedStraight"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Straight"
                            iTag = 1
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "DressUnfittedFlared"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Flared"
                            iTag = 2
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "DressUnfittedTapered"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Tapered"
                            iTag = 3
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)
                        Case Else
                            sImageName = "DressFittedStraight"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Straight"
                            iTag = 1
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "DressFittedFlared"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Flared"
                            iTag = 2
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "DressFittedTapered"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Tapered"
                            iTag = 3
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)
                    End Select

                Case 7  '        GARMENT TYPE SHEATH
                    Select Case udtStyle.WaistFit
                        Case 2
                            sImageName = "SheathUnfittedStraight"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Straight"
                            iTag = 1
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "SheathUnfittedFlared"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Flared"
                            iTag = 2
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "SheathUnfittedTapered"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Tapered"
                            iTag = 3
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)
                        Case Else
                            sImageName = "SheathFittedStraight"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Straight"
                            iTag = 1
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "SheathFittedFlared"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Flared"
                            iTag = 2
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "SheathFittedTapered"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Tapered"
                            iTag = 3
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)
                    End Select

                ' Basic tops and jackets offer only Straight and Flared. A stored sweep tag of 3
                ' from another garment type has no item in this group.
                Case 2, 4  '  GARMENT TYPE BASIC, JACKET
                    Select Case udtStyle.WaistFit
                        Case 2
                            sImageName = "TopUnfittedStraight"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Straight"
                            iTag = 1
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "TopUnfittedFlared"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Flared"
                            iTag = 2
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)
                        Case Else
                            sImageName = "TopFittedStraight"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Straight"
                            iTag = 1
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "TopFittedFlared"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Flared"
                            iTag = 2
                            AddItemToGroup(itmSweepStyles, sImageName, sImageTitle, iTag, True)
                    End Select
            End Select

            ' START FOCUS WITH ITEM CHECKED IN CLEANTICAL
            Dim iItem As Integer = VELROVEXGetInitialGalleryItem(sColumn)
            ' The stored tag is read through the column name, so "HemSweep" gives
            ' udtStyle.HemlineSweep.
            Dim ItemIndex As Integer = GetGalleryItemIndex(itmSweepStyles, iItem)

            itmSweepStyles.Items(ItemIndex).Checked = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the choices by garment type and WaistFit in the same way as the hemline sweep loader.
    ''' Here only one item can be checked, unlike the pleat toggles in VELROVEXLoadStyleOptions.
    ''' </summary>
    Friend Sub VELROVEXLoadPleatStyleOptions(ByVal GalleryCtrl As GalleryControl, ByVal sColumn As String)
        Dim sImageName As String = ""
        Dim sImageTitle As String = ""
        Dim iTag As Integer = -1
        Dim iItemWidth As Integer = 0
        Dim iItemHeight As Integer = 0
        Dim sCaption As String = "Pleats"

        Try
            sFilePath = gsWDesignerImagesPath & VELROVEXGetImageSubPath() & "\"
            iItemWidth = 150
            iItemHeight = 150

            Dim itmPleatsStyles As New GalleryItemGroup
            GalleryCtrl.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Stretch
            GalleryCtrl.Gallery.ImageSize = New Size(iItemWidth, iItemHeight)
            GalleryCtrl.Gallery.ShowItemText = True

            GalleryCtrl.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheckInGroup
            itmPleatsStyles.Caption = sCaption

            GalleryCtrl.Gallery.Groups.Add(itmPleatsStyles)

            ' This reuses the Dress, Sheath and Top sweep picture names. They are looked up in the
            ' folder for the current nav, and a nav of "Pleats" maps to Components. If a name is
            ' missing there, Blank.png is used.
            Select Case giGarmentType
                Case 3 '     GARMENT TYPE DRESS
                    Select Case udtStyle.WaistFit
                        Case 2
                            sImageName = "DressUnfittedStraight"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Straight"
                            iTag = 1
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "DressUnfittedFlared"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Flared"
                            iTag = 2
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "DressUnfittedTapered"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Tapered"
                            iTag = 3
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)
                        Case Else
                            sImageName = "DressFittedStraight"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Straight"
                            iTag = 1
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "DressFittedFlared"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Flared"
                            iTag = 2
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "DressFittedTapered"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Tapered"
                            iTag = 3
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)
                    End Select

                Case 7  '        GARMENT TYPE SHEATH
                    Select Case udtStyle.WaistFit
                        Case 2
                            sImageName = "SheathUnfittedStraight"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Straight"
                            iTag = 1
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "SheathUnfittedFlared"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Flared"
                            iTag = 2
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "SheathUnfittedTapered"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Tapered"
                            iTag = 3
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)
                        Case Else
                            sImageName = "SheathFittedStraight"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Straight"
                            iTag = 1
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "SheathFittedFlared"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Flared"
                            iTag = 2
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "SheathFittedTapered"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Tapered"
                            iTag = 3
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)
                    End Select

                Case 2, 4  '  GARMENT TYPE BASIC, JACKET
                    Select Case udtStyle.WaistFit
                        Case 2
                            sImageName = "TopUnfittedStraight"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Straight"
                            iTag = 1
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "TopUnfittedFlared"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Flared"
                            iTag = 2
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)
                        Case Else
                            sImageName = "TopFittedStraight"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Straight"
                            iTag = 1
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)

                            sImageName = "TopFittedFlared"
                            If Not IO.File.Exists(sFilePath & sImageName & ".png") Then
                                sImageName = "Blank"
                            End If
                            sImageTitle = "Flared"
                            iTag = 2
                            AddItemToGroup(itmPleatsStyles, sImageName, sImageTitle, iTag, True)
                    End Select
            End Select

            ' START FOCUS WITH ITEM CHECKED IN CLEANTICAL
            Dim iItem As Integer = VELROVEXGetInitialGalleryItem(sColumn)
            ' The checked item comes from whatever field VELROVEXGetInitialGalleryItem maps
            ' sColumn to. A column it does not list gives tag 0, and none of the tags 1 to 3 added
            ' here is 0.
            Dim ItemIndex As Integer = GetGalleryItemIndex(itmPleatsStyles, iItem)

            itmPleatsStyles.Items(ItemIndex).Checked = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds each picture path from the module-level sFilePath, so the caller must set it for the
    ''' current nav before adding items. sImageName comes without the ".png" extension, which is
    ''' added here. If the file is missing, even Blank.png, no item is added. The group can then
    ''' hold fewer items than rows or options, and the index of every later item moves down by one.
    ''' The picture is read into memory, so the file is not kept open.
    ''' </summary>
    Private Sub AddItemToGroup(ByVal GalleryGrp As GalleryItemGroup, ByVal sImageName As String, ByVal sImageTitle As String, ByVal iTag As Integer, ByVal bEnabled As Boolean)

        ' sDescription stays empty, so items show only their picture and title.
        Dim itmStyleGrp As GalleryItem = Nothing, Img As System.Drawing.Image = Nothing
        Dim sDescription As String = ""


        ' Callers have already swapped in "Blank" when their own picture is missing. This check
        ' only fails when that name also has no file, and then nothing is added.
        If System.IO.File.Exists(sFilePath & sImageName & ".png") = True Then
            ' The bytes are read into memory before the image is decoded, so the .png file is not
            ' held open after loading.
            Img = System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(sFilePath & sImageName & ".png")))
            itmStyleGrp = New GalleryItem(Img, sImageTitle, sDescription)
            ' The tag is what GetGalleryItemIndex and the caption helpers use to find this choice
            ' later. Its position in the group cannot be relied on, because missing files skip
            ' items.
            itmStyleGrp.Tag = iTag
            ' The group receives a new GalleryItem built from itmStyleGrp, not itmStyleGrp itself.
            ' Later lookups work on the item stored in GalleryGrp.Items.
            GalleryGrp.Items.Add(New GalleryItem(itmStyleGrp))
        End If

    End Sub

End Module
