' Runs a step-by-step garment designer form. Loading sets the skin, points the global drawing
' references at two CAD views, fills the style and option galleries, and starts a navigation
' history. After that, gallery clicks, the Next and Back buttons and the sort toggle pass the
' user's choices to module routines that update the style and drawings. The form and those
' routines share state through globals such as giGarmentType, giNavFlag, giNavigation,
' gsCurrentNav and gsPreviousNav. Choosing a different garment, or confirming Reset, rebuilds
' everything through ResetStyles, which repeats the load sequence.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery

Public Class frmCDesigner

    ''' <summary>
    ''' Starts True so that the sort toggle ignores changes raised while the form is being built.
    ''' The Finally block in the Load handler sets it to False.
    ''' </summary>
    Private bIsLoading As Boolean = True
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private bResetNavButtons As Boolean = False
    ''' <summary>
    ''' Computed once, when the form is constructed, from the global garment type.
    ''' mnuGarments_ItemClick recomputes it when the garment changes, and it is passed to gallery
    ''' loading and sorting.
    ''' </summary>
    Private sGarmentType As String = GetChildrenGarmentTypeForDesigner(giGarmentType)

    ''' <summary>
    ''' When gbHideForm is set, the whole setup is skipped. The Finally block still runs and clears
    ''' the flag, so only this one load is suppressed.
    ''' </summary>
    Private Sub frmCDesigner_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If Not gbHideForm Then

                bIsLoading = True

                ' look and feel
                LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

                ' set flags for global help and sort menu
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name

                'set drawing references
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3

                'load control arrays for styles and pattern displays
                LoadCDesignerControlArrays()
                VELSANIALoadDrawingSymbolFiles()
                ResetStructures()

                'set status flags
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"

                'load the gallery options
                LoadMainStyles(gsCDesignerData, sGarmentType)
                VELSANIASetDesignerGarmentOptions()


                'reset and update the defaults
                VELSANIAUpdateDesignerStyle("Style", udtStyle.UStyle, udtStyleText.UStyle)
                VELSANIAUpdateDesignerDrawings()

                'set style name for designer display
                Select Case giGarmentType
                    ' Garment types 6 and 8 take the display style name from LStyle. Every other
                    ' type takes it from UStyle.
                    Case 6, 8
                        udtStyle.StyleName = udtStyleText.LStyle
                        ResetStyleName(False)
                    Case Else
                        udtStyle.StyleName = udtStyleText.UStyle
                        ResetStyleName(False)
                End Select
                ' For garment type 1, Next is disabled and Draft is enabled instead.
                If giGarmentType = 1 Then
                    navNext.Enabled = False
                    navDraft.Enabled = True
                    bResetNavButtons = True
                End If

                'set previous nav
                gsPreviousNav = gsCurrentNav
                ' Storing the starting step in slot 0 lets Back return to it, because
                ' btnBack_Click reads gsPreviousNav from this array.
                giNavigation(giNavFlag) = gsPreviousNav

                ' special case - rompers
                If giGarmentType = 9 Then
                    ' For type 9, the second drawing panel is hidden and both step buttons are
                    ' disabled, so the designer stays on the first step.
                    pnlCAD3.Visible = False
                    navBack.Enabled = False
                    navNext.Enabled = False
                End If
            End If
            ' Runs even when setup was skipped, so the first page is always shown.
            navFrame.SelectedPage = navPage1

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        Finally
            ' Runs even if setup threw. It restores both cursors, calls DelayZoomAllTool(50) on
            ' each CAD view and clears the loading flags.
            Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            gbLoadStyle = False
            gbHideForm = False
            bIsLoading = False


        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four galleries. CInt on the item Tag throws for a non-numeric tag,
    ''' and that error is reported through GeneralError.
    ''' </summary>
    Private Sub Gallery_ItemClick(ByVal sender As Object, ByVal e As GalleryItemClickEventArgs) Handles galleryStyle.Gallery.ItemClick, galleryOptions1.Gallery.ItemClick, galleryOptions2.Gallery.ItemClick, galleryOptions3.Gallery.ItemClick
        Try
            Dim sGroupName As String = e.Item.GalleryGroup.Caption
            Dim iTagIndex As Integer = CInt(e.Item.Tag)
            Dim sItem As String = e.Item.Caption

            'get the user's choice
            VELSANIADesignerGalleryItemClick(sGroupName, iTagIndex, sItem)
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        End Try
    End Sub
    ''' <summary>
    ''' giNavFlag is incremented before VELSANIAMoveNext, so the move runs with the new step index.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.ItemClick

        ' Moving forward always leaves a step to go back to, so Back is enabled here.
        If Not navBack.Enabled Then navBack.Enabled = True

        'increment nav
        giNavFlag += 1

        '****************** new function: remove gallery groups *********************
        RemoveGroups()

        'get next nav choice
        VELSANIAMoveNext()
    End Sub
    ''' <summary>
    ''' The decrement is clamped at zero, so the history index never goes negative. For example, at
    ''' step 2, Back sets giNavFlag to 1 and reads giNavigation(1) into gsPreviousNav before
    ''' VELSANIAMovePrevious runs.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.ItemClick

        If Not navNext.Enabled Then navNext.Enabled = True

        'decrement step counter
        If giNavFlag <> 0 Then giNavFlag -= 1
        gsPreviousNav = giNavigation(giNavFlag)
        '****************** new function: remove gallery groups *********************
        RemoveGroups()
        'get previous nav choice
        VELSANIAMovePrevious()

        ' Back is disabled once the first step is reached.
        If giNavFlag = 0 Then navBack.Enabled = False
    End Sub


    ''' <summary>
    ''' Clears the galleries before a step change, a re-sort or a reset, so the next loading routine
    ''' works on emptied groups.
    ''' </summary>
    Private Sub RemoveGroups()
        Dim iGroupIndex As Integer = 0
        Try
            'Get current gallery count
            iGroupIndex = galleryStyle.Gallery.Groups.Count
            ' The style gallery loses only its first group.
            If iGroupIndex > 0 Then galleryStyle.Gallery.Groups.RemoveAt(0)

            iGroupIndex = galleryOptions1.Gallery.Groups.Count
            ' Removal goes from the highest index down, so the lower indexes stay valid. For
            ' example, with 3 groups, index 2 and then index 1 are removed, leaving group 0.
            If iGroupIndex = 2 Then
                galleryOptions1.Gallery.Groups.RemoveAt(1)
            ElseIf iGroupIndex = 3 Then
                galleryOptions1.Gallery.Groups.RemoveAt(2)
                galleryOptions1.Gallery.Groups.RemoveAt(1)
            ElseIf iGroupIndex = 4 Then
                galleryOptions1.Gallery.Groups.RemoveAt(3)
                galleryOptions1.Gallery.Groups.RemoveAt(2)
                galleryOptions1.Gallery.Groups.RemoveAt(1)
            End If

            'needed for complete removal
            If iGroupIndex = 1 Then
                ' iGroupIndex still holds the count taken before removal. Group 0 is therefore
                ' removed only when exactly one group was present. With two to four groups, the
                ' first group stays.
                galleryOptions1.Gallery.Groups.RemoveAt(0)
            End If

            ' Same pattern as galleryOptions1.
            iGroupIndex = galleryOptions2.Gallery.Groups.Count
            If iGroupIndex = 2 Then
                galleryOptions2.Gallery.Groups.RemoveAt(1)
            ElseIf iGroupIndex = 3 Then
                galleryOptions2.Gallery.Groups.RemoveAt(2)
                galleryOptions2.Gallery.Groups.RemoveAt(1)
            ElseIf iGroupIndex = 4 Then
                galleryOptions2.Gallery.Groups.RemoveAt(3)
                galleryOptions2.Gallery.Groups.RemoveAt(2)
                galleryOptions2.Gallery.Groups.RemoveAt(1)
            End If

            'needed for complete removal
            If iGroupIndex = 1 Then
                galleryOptions2.Gallery.Groups.RemoveAt(0)
            End If

            ' Same pattern as the other option galleries.
            iGroupIndex = galleryOptions3.Gallery.Groups.Count
            If iGroupIndex = 2 Then
                galleryOptions3.Gallery.Groups.RemoveAt(1)
            ElseIf iGroupIndex = 3 Then
                galleryOptions3.Gallery.Groups.RemoveAt(2)
                galleryOptions3.Gallery.Groups.RemoveAt(1)
            ElseIf iGroupIndex = 4 Then
                galleryOptions3.Gallery.Groups.RemoveAt(3)
                galleryOptions3.Gallery.Groups.RemoveAt(2)
                galleryOptions3.Gallery.Groups.RemoveAt(1)
            End If

            'needed for complete removal
            If iGroupIndex = 1 Then
                galleryOptions3.Gallery.Groups.RemoveAt(0)
            End If


        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Ignored while loading. The chosen order is stored in gbSortAlphabet so that later steps load
    ''' in the same order.
    ''' </summary>
    Private Sub chkSort_CheckedChanged(sender As Object, e As EventArgs) Handles chkSort.ItemClick
        If Not bIsLoading Then
            'set sort variable -- use to set when moving to next nav choice
            gbSortAlphabet = chkSort.Checked
            Select Case gsCurrentNav
                Case "Style"
                    ' On the Style step, the single style group is dropped and reloaded. On any
                    ' other step, every gallery is cleared and the options are re-sorted.
                    galleryStyle.Gallery.Groups.RemoveAt(0)
                    LoadMainStyles(gsCDesignerData, sGarmentType)
                Case Else
                    RemoveGroups()
                    VELSANIASortOptions(sGarmentType)

            End Select
        End If
    End Sub
    ''' <summary>
    ''' Only the style gallery is handled. Checked items get a white, bold Verdana 10 caption in the
    ''' normal, pressed and hovered states, and unchecked items get a black, regular one. A new Font
    ''' is created on each change.
    ''' </summary>
    Private Sub Gallery_ItemCheckedChanged(ByVal sender As Object, ByVal e As GalleryItemEventArgs) Handles galleryStyle.Gallery.ItemCheckedChanged
        ' allCheckedItems list contains collection of checked items
        ' checked items get a different appearance here

        Dim allCheckedItems As List(Of GalleryItem) = e.Gallery.GetCheckedItems()
        If allCheckedItems.Contains(e.Item) Then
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

#Region "Toolbar Reset, Save, Print, Help"
    ''' <summary>
    ''' Repeats the load sequence without the gbHideForm check. The button states from the previous
    ''' garment type are set back explicitly.
    ''' </summary>
    Private Sub ResetStyles()
        Try
            'resets user options to default values
            'used for mainstays and designers.
            frmMain.Cursor = Cursors.WaitCursor

            ' Runs before the galleries are reloaded, so LoadMainStyles starts from an emptied
            ' style gallery.
            RemoveGroups()


            gsPreviousNav = ""

            'reset nav buttons
            giNavFlag = 0
            ' Next is enabled for every type except 1 and 9, and the second panel is visible
            ' except for type 9. This undoes what Load or an earlier reset set for another type.
            navNext.Enabled = (giGarmentType <> 1 AndAlso giGarmentType <> 9)
            navBack.Enabled = False
            pnlCAD3.Visible = (giGarmentType <> 9)
            If giGarmentType = 1 Then
                navDraft.Enabled = True
                bResetNavButtons = True
            End If

            'reload designer style gallery and pattern controls
            LoadCDesignerControlArrays()
            VELSANIALoadDrawingSymbolFiles()

            'reset structures
            ResetStructures()

            'set status flags
            ReDim giNavigation(40)
            giNavFlag = 0
            gsCurrentNav = "Style"

            'load the gallery options
            'select tab for first group of choices (step 1)
            LoadMainStyles(gsCDesignerData, sGarmentType)
            VELSANIASetDesignerGarmentOptions()

            VELSANIAUpdateDesignerStyle("Style", udtStyle.UStyle, udtStyleText.UStyle)
            VELSANIAUpdateDesignerDrawings()

            'set style name for designer display
            Select Case giGarmentType
                Case 6, 8
                    udtStyle.StyleName = udtStyleText.LStyle
                    ResetStyleName(False)
                Case Else
                    udtStyle.StyleName = udtStyleText.UStyle
                    ResetStyleName(False)
            End Select
            navFrame.SelectedPage = navPage1

            'set previous nav
            gsPreviousNav = gsCurrentNav
            ' gsPreviousNav was cleared above and is set again here to "Style" for slot 0.
            giNavigation(giNavFlag) = gsPreviousNav


        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        Finally
            Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Resets only when CustomBox returns 2.
    ''' </summary>
    Private Sub btnReset_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReset.ItemClick
        sMsg = "Reset all style options?"
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then ResetStyles()
    End Sub
    ''' <summary>
    ''' The Tag text of the clicked button selects the action in GarmentToolbars.
    ''' </summary>
    Private Sub ToolbarButtons(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSave.ItemClick, btnPrint.ItemClick, tbHelp.ItemClick, tbHome.ItemClick
        Dim sTag As String = CStr(e.Item.Tag)
        GarmentToolbars(sTag)
    End Sub
    ''' <summary>
    ''' Selecting the garment that is already active does nothing. Any other garment updates the
    ''' type, the cached type string and the form title, and then resets the form.
    ''' </summary>
    Private Sub mnuGarments_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBlouses.ItemClick, btnDresses.ItemClick, btnJackets.ItemClick, btnJumpsuits.ItemClick, btnPants.ItemClick, btnSwimwear.ItemClick, btnSkirts.ItemClick, btnAccessories.ItemClick, btnToddlers.ItemClick, btnInfants.ItemClick
        'Selects a garment. When selected, reset everything 
        If CInt(e.Item.Tag) <> giGarmentType Then
            giGarmentType = CInt(e.Item.Tag)
            sGarmentType = GetChildrenGarmentTypeForDesigner(giGarmentType)
            Text = GetChildrenGarmentTypeForDesigner(giGarmentType)
            ResetStyles()
        End If
    End Sub
#End Region

End Class
