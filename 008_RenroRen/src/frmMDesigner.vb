' Runs a stepwise garment style designer. Load, Reset and the garment menu each rebuild the same
' global state: the navigation history in giNavigation indexed by giNavFlag, the current page in
' gsCurrentNav, the style gallery filled through LoadMainStyles, and the two CAD views. Gallery
' clicks pass the group caption, numeric tag and caption to CYVERADesignerGalleryItemClick. Next
' and Back update giNavFlag and clear gallery groups through RemoveGroups before the CYVERA move
' routine loads the new page, so RemoveGroups must always run first.
Imports DevExpress.XtraBars.Ribbon

Public Class frmMDesigner
    ''' <summary>
    ''' True from construction until Load's Finally block, so the sort checkbox handler ignores any
    ''' change raised while the form is being built.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Private sMsg As String = ""
    ''' <summary>
    ''' Holds the CustomBox result; only a value of 2 goes on to reset the styles.
    ''' </summary>
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' Set once when the form is built, from whatever giGarmentType holds then. Load recomputes
    ''' it after setting giGarmentType to 2, and the garment menu handler recomputes it.
    ''' </summary>
    Private sGarmentType As String = GetMenGarmentTypeForDesigner(giGarmentType)
    ''' <summary>
    ''' Setup runs only when gbHideForm is False. The Finally block always sets gbHideForm back to
    ''' False, so a skipped setup applies to a single load only.
    ''' </summary>
    Private Sub frmMDesigner_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If gbHideForm = False Then
                bIsLoading = True
                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                giGarmentType = 2
                sGarmentType = GetMenGarmentTypeForDesigner(giGarmentType)
                LoadMDesignerControlArrays()
                ''Need to load all drawing symbols to update Design drawings
                CYVERALoadDrawingSymbolFiles()

                ResetStructures()
                ' ReDim gives indices 0 to 40, and the history restarts at index 0 with "Style"
                ' stored there once setup finishes.
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                LoadMainStyles(gsMDesignerData, sGarmentType)
                CYVERASetDesignerGarmentOptions()
                CYVERAUpdateDesignerStyle("Style", udtStyle.UStyle, udtStyleText.UStyle)
                CYVERAUpdateDesignerDrawings()
                ' Garment types 6 and 8 take their style name from LStyle; every other type uses
                ' UStyle.
                Select Case giGarmentType
                    Case 6, 8
                        udtStyle.StyleName = udtStyleText.LStyle
                        ResetStyleName(False)
                    Case Else
                        udtStyle.StyleName = udtStyleText.UStyle
                        ResetStyleName(False)
                End Select
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav
                If giGarmentType = 9 Then
                    pnlCAD3.Visible = False
                    navBack.Enabled = False
                    navNext.Enabled = False
                End If


            End If
            ' The first page is selected even when setup was skipped.
            navFrame.SelectedPage = navPage1
        Catch ex As Exception
            Dim methodName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(methodName, ex)
        Finally
            ' Runs after success or an exception. It restores both cursors, queues a zoom-all on
            ' both CAD views and clears the loading flags.
            Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            gbLoadStyle = False
            gbHideForm = False
            bIsLoading = False
        End Try
    End Sub
    Private Sub Gallery_ItemClick(sender As Object, e As GalleryItemClickEventArgs) Handles _
        galleryStyle.Gallery.ItemClick,
        galleryOptions1.Gallery.ItemClick,
        galleryOptions2.Gallery.ItemClick,
        galleryOptions3.Gallery.ItemClick
        Try
            Dim sGroupCaption As String = e.Item.GalleryGroup.Caption
            ' CInt throws if the item's Tag is not numeric; the Catch below reports it through
            ' GeneralError.
            Dim iSetting As Integer = CInt(e.Item.Tag)
            Dim sItemCaption As String = e.Item.Caption
            CYVERADesignerGalleryItemClick(sGroupCaption, iSetting, sItemCaption)
        Catch ex As Exception
            Dim methodName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(methodName, ex)
        End Try

    End Sub
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.ItemClick
        If navBack.Enabled = False Then
            navBack.Enabled = True
        End If
        ' Advances the history index before the move, so CYVERAMoveNext works with the incremented
        ' giNavFlag.
        giNavFlag += 1
        ' The current groups are cleared before CYVERAMoveNext loads the next page's groups.
        RemoveGroups()
        CYVERAMoveNext()
    End Sub
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.ItemClick
        If navNext.Enabled = False Then
            navNext.Enabled = True
        End If
        ' The index never drops below 0. For example, at index 2 Back goes to 1 and reads
        ' giNavigation(1) into gsPreviousNav before CYVERAMovePrevious runs.
        If giNavFlag <> 0 Then
            giNavFlag -= 1
        End If
        gsPreviousNav = giNavigation(giNavFlag)
        RemoveGroups()
        CYVERAMovePrevious()
        ' Back is disabled only when the history has returned to its first entry.
        If giNavFlag = 0 Then
            navBack.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Clears the galleries so the next page can add its own groups. The style gallery loses only
    ''' its first group. An options gallery with 2 to 4 groups keeps only group 0, a gallery with a
    ''' single group ends empty, and galleries with 0 or more than 4 groups are left unchanged.
    ''' </summary>
    Private Sub RemoveGroups()
        Dim iCount As Integer = 0
        'Style Gallery
        iCount = galleryStyle.Gallery.Groups.Count
        If iCount > 0 Then
            galleryStyle.Gallery.Groups.RemoveAt(0)
        End If
        'Design Gallery
        'Options 1
        iCount = galleryOptions1.Gallery.Groups.Count
        If iCount = 2 Then
            galleryOptions1.Gallery.Groups.RemoveAt(1)
        ElseIf iCount = 3 Then
            ' Removal goes from the highest index down. With three groups, removing index 1 first
            ' would shift the last group into slot 1, and RemoveAt(2) would then fail on a
            ' two-item list.
            galleryOptions1.Gallery.Groups.RemoveAt(2)
            galleryOptions1.Gallery.Groups.RemoveAt(1)
        ElseIf iCount = 4 Then
            galleryOptions1.Gallery.Groups.RemoveAt(3)
            galleryOptions1.Gallery.Groups.RemoveAt(2)
            galleryOptions1.Gallery.Groups.RemoveAt(1)
        End If
        ' This is checked separately after the ElseIf chain, and iCount still holds the original
        ' count, so it matches only galleries that started with exactly one group.
        If iCount = 1 Then
            galleryOptions1.Gallery.Groups.RemoveAt(0)
        End If
        'Options 2
        iCount = galleryOptions2.Gallery.Groups.Count
        If iCount = 2 Then
            galleryOptions2.Gallery.Groups.RemoveAt(1)
        ElseIf iCount = 3 Then
            galleryOptions2.Gallery.Groups.RemoveAt(2)
            galleryOptions2.Gallery.Groups.RemoveAt(1)
        ElseIf iCount = 4 Then
            galleryOptions2.Gallery.Groups.RemoveAt(3)
            galleryOptions2.Gallery.Groups.RemoveAt(2)
            galleryOptions2.Gallery.Groups.RemoveAt(1)
        End If
        If iCount = 1 Then
            galleryOptions2.Gallery.Groups.RemoveAt(0)
        End If
        'Options 3
        iCount = galleryOptions3.Gallery.Groups.Count
        If iCount = 2 Then
            galleryOptions3.Gallery.Groups.RemoveAt(1)
        ElseIf iCount = 3 Then
            galleryOptions3.Gallery.Groups.RemoveAt(2)
            galleryOptions3.Gallery.Groups.RemoveAt(1)
        ElseIf iCount = 4 Then
            galleryOptions3.Gallery.Groups.RemoveAt(3)
            galleryOptions3.Gallery.Groups.RemoveAt(2)
            galleryOptions3.Gallery.Groups.RemoveAt(1)
        End If
        If iCount = 1 Then
            galleryOptions3.Gallery.Groups.RemoveAt(0)
        End If
    End Sub
    Private Sub chkSort_CheckedChanged(sender As Object, e As EventArgs) Handles chkSort.ItemClick
        If bIsLoading Then Exit Sub

        ' The global sort flag is set before either reload branch, so both branches read the new
        ' setting.
        gbSortAlphabet = chkSort.Checked

        Select Case gsCurrentNav
            Case "Style"
                ' On the Style page only the style gallery is rebuilt, by dropping its first group
                ' and reloading. Any other page clears all galleries and re-sorts the options for
                ' the current garment type.
                galleryStyle.Gallery.Groups.RemoveAt(0)
                LoadMainStyles(gsMDesignerData, sGarmentType)
            Case Else
                RemoveGroups()
                CYVERASortOptions(sGarmentType)
        End Select
    End Sub
#Region "GalleryCheckedEvents"
    ''' <summary>
    ''' Only the style gallery is wired here. A checked item gets a bold white Verdana 10 caption in
    ''' the normal, pressed and hovered states, and an unchecked item goes back to regular black.
    ''' </summary>
    Private Sub Gallery_ItemCheckedChanged(sender As Object, e As GalleryItemEventArgs) Handles galleryStyle.Gallery.ItemCheckedChanged
        Dim checkedItems As List(Of GalleryItem) = e.Gallery.GetCheckedItems()
        If checkedItems.Contains(e.Item) Then
            e.Item.AppearanceCaption.Normal.ForeColor = Color.White
            e.Item.AppearanceCaption.Pressed.ForeColor = Color.White
            e.Item.AppearanceCaption.Hovered.ForeColor = Color.White
            e.Item.AppearanceCaption.Normal.Font = New Font("Verdana", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            e.Item.AppearanceCaption.Pressed.Font = New Font("Verdana", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            e.Item.AppearanceCaption.Hovered.Font = New Font("Verdana", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Else
            e.Item.AppearanceCaption.Normal.ForeColor = Color.Black
            e.Item.AppearanceCaption.Pressed.ForeColor = Color.Black
            e.Item.AppearanceCaption.Hovered.ForeColor = Color.Black
            e.Item.AppearanceCaption.Normal.Font = New Font("Verdana", 10, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            e.Item.AppearanceCaption.Pressed.Font = New Font("Verdana", 10, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            e.Item.AppearanceCaption.Hovered.Font = New Font("Verdana", 10, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Follows the same rebuild as Load but keeps the current giGarmentType instead of forcing it
    ''' to 2, so it serves both the Reset button and a garment change.
    ''' </summary>
    Private Sub ResetStyles()
        Try
            frmMain.Cursor = Cursors.WaitCursor
            RemoveGroups()
            gsPreviousNav = ""
            giNavFlag = 0
            ' Type 9 gets no Next step and no second CAD panel. Other types have both restored,
            ' because an earlier type 9 may have turned them off.
            navNext.Enabled = (giGarmentType <> 9)
            pnlCAD3.Visible = (giGarmentType <> 9)
            navBack.Enabled = False

            'Need to load all drawing symbols to update Design drawings
            CYVERALoadDrawingSymbolFiles()

            ResetStructures()
            ReDim giNavigation(40)
            giNavFlag = 0
            gsCurrentNav = "Style"
            LoadMainStyles(gsMDesignerData, sGarmentType)
            CYVERASetDesignerGarmentOptions()
            CYVERAUpdateDesignerStyle("Style", udtStyle.UStyle, udtStyleText.UStyle)
            CYVERAUpdateDesignerDrawings()
            Select Case giGarmentType
                Case 6, 8
                    udtStyle.StyleName = udtStyleText.LStyle
                    ResetStyleName(False)
                Case Else
                    udtStyle.StyleName = udtStyleText.UStyle
                    ResetStyleName(False)
            End Select
            navFrame.SelectedPage = navPage1
            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            Dim methodName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(methodName, ex)
        Finally
            Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub btnReset_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReset.ItemClick
        sMsg = "Reset all style options?"
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then
            ResetStyles()
        End If
    End Sub
    Private Sub ToolbarButtons(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles tbHelp.ItemClick, tbHome.ItemClick, btnSave.ItemClick, btnPrint.ItemClick
        ' The clicked button's Tag is passed as a string, and GarmentToolbars chooses the action
        ' from it.
        GarmentToolbars(CStr(e.Item.Tag))
    End Sub
    Private Sub mnuGarments_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnShirts.ItemClick, btnJackets.ItemClick, btnJumpsuits.ItemClick, btnPants.ItemClick, btnAccessories.ItemClick
        ' Clicking the garment that is already active does nothing. Otherwise sGarmentType must be
        ' updated before ResetStyles, because ResetStyles passes it to LoadMainStyles.
        If CInt(e.Item.Tag) = giGarmentType Then Exit Sub
        giGarmentType = CInt(e.Item.Tag)
        sGarmentType = GetMenGarmentTypeForDesigner(giGarmentType)
        Me.Text = GetMenGarmentTypeForDesigner(giGarmentType)
        ResetStyles() 'this sets main variables
    End Sub
End Class
