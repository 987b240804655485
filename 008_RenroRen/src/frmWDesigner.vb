' Runs a women's garment designer. On load it resets the shared style structures, fills the style
' gallery and draws the front and back views in two CAD controls. Gallery clicks, Next/Back steps
' and sorting all go to one of two routine sets, chosen by the global garment type: BLB for
' Foundation, Activewear and Swimwear, and VELROVEX for every other type. Navigation state lives
' in shared globals: a step counter, a history array of step names, and the current and previous
' step names. Choosing another garment type, or confirming a reset, clears the galleries and
' rebuilds that state from the first step.
Imports DevExpress.XtraBars

Public Class frmWDesigner
    ''' <summary>
    ''' Stays True while the form initializes so that chkSort ignores events raised during setup.
    ''' The Finally block of the load handler clears it.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' Set from the global garment type when the form is constructed. It is reassigned in the load
    ''' handler and on each garment change so that it stays in step with giGarmentType.
    ''' </summary>
    Dim sGarmentType As String = modStartUp.GetWomenGarmentTypeForDesigner(giGarmentType)

    Private Sub frmDesigner_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' When gbHideForm is set, setup is skipped and only the first page is shown. Finally
            ' still runs, restoring cursors, calling the zoom and clearing gbHideForm, so the next
            ' load does the full setup.
            If gbHideForm Then
                navFrame.SelectedPage = navPage1
                Exit Try
            End If
            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            gsFormFlag = Me.Name
            gsHelpFlag = Me.Name

            gsDrawFrontCAD = CAD2
            gsDrawBackCAD = CAD3

            ' Load always starts at Blouses, whatever the global held before. sGarmentType is then
            ' recomputed because the field initializer may have used another type.
            giGarmentType = eGarmentTypes.Blouses
            sGarmentType = modStartUp.GetWomenGarmentTypeForDesigner(giGarmentType)
            LoadWDesignerControlArrays()

            ResetStructures()
            VELROVEXLoadDrawingSymbolFiles()

            ' The history holds 41 step names, at indexes 0 to 40, and giNavFlag indexes into it.
            ' It starts at 0 with the "Style" step.
            ReDim giNavigation(40)
            giNavFlag = 0
            gsCurrentNav = "Style"
            ' Load uses the W data and the VELROVEX routines directly, which suits Blouses.
            ' ResetStyles chooses the data and routines by garment type.
            LoadMainStyles(gsWDesignerData, sGarmentType)
            VELROVEXSetDesignerGarmentOptions()
            VELROVEXUpdateDesignerStyle("Style", udtStyle.UStyle, udtStyleText.UStyle)
            VELROVEXUpdateDesignerDrawings()
            ' Pants and Skirts take the style name from LStyle, and every other type takes it from
            ' UStyle. Both paths then call ResetStyleName(False).
            Select Case giGarmentType
                Case eGarmentTypes.Pants, eGarmentTypes.Skirts
                    udtStyle.StyleName = udtStyleText.LStyle
                    ResetStyleName(False)
                Case Else
                    udtStyle.StyleName = udtStyleText.UStyle
                    ResetStyleName(False)
            End Select
            ' Stores the first step in history slot 0 so that Back can return to it.
            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav

            If giGarmentType = eGarmentTypes.Accessories Then
                pnlCAD3.Visible = False
                navBack.Enabled = False
                navNext.Enabled = False
            End If

            navFrame.SelectedPage = navPage1


        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            ' Both CAD views get a delayed zoom-all call, whether the setup above succeeded or
            ' raised an error.
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            gbLoadStyle = False
            gbHideForm = False
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' A single handler serves all four galleries. It passes the group caption, the item's Tag
    ''' converted to an integer index, and the item caption to the routine set for the current
    ''' garment type.
    ''' </summary>
    Private Sub Gallery_ItemClick(sender As Object, e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles galleryStyle.Gallery.ItemClick, galleryOptions2.Gallery.ItemClick, galleryOptions1.Gallery.ItemClick, galleryOptions3.Gallery.ItemClick
        Dim sGroupCaption As String = e.Item.GalleryGroup.Caption
        Dim iTagIndex As Integer = CInt(e.Item.Tag)
        Dim sOption As String = e.Item.Caption
        Select Case giGarmentType
            ' Foundation, Activewear and Swimwear use the BLB routines; every other garment type
            ' uses the VELROVEX routines.
            Case eGarmentTypes.Foundation, eGarmentTypes.Activewear, eGarmentTypes.Swimwear
                Call BLBDesignerGalleryItemClick(sGroupCaption, iTagIndex, sOption)
            Case Else
                Call VELROVEXDesignerGalleryItemClick(sGroupCaption, iTagIndex, sOption)
        End Select
    End Sub

    ''' <summary>
    ''' Any forward move makes Back available. The counter is raised before the galleries are
    ''' cleared and before MoveNext runs, so the move routine sees the new step index.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.ItemClick
        If navBack.Enabled = False Then navBack.Enabled = True

        giNavFlag += 1
        Call RemoveGroups()
        Select Case giGarmentType
            Case eGarmentTypes.Foundation, eGarmentTypes.Activewear, eGarmentTypes.Swimwear
                Call BLBMoveNext()
            Case Else
                Call VELROVEXMoveNext()

        End Select

    End Sub

    ''' <summary>
    ''' Back lowers the counter but never below 0, then reads that slot's step name into
    ''' gsPreviousNav before the move routine runs. For example, at counter 2 Back sets the counter
    ''' to 1 and gsPreviousNav to giNavigation(1).
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.ItemClick
        If navNext.Enabled = False Then navNext.Enabled = True
        If giNavFlag = 0 Then
        Else : giNavFlag -= 1
        End If
        gsPreviousNav = giNavigation(giNavFlag)

        Call RemoveGroups()

        Select Case giGarmentType
            Case eGarmentTypes.Foundation, eGarmentTypes.Activewear, eGarmentTypes.Swimwear
                Call BLBMovePrevious()
            Case Else
                Call VELROVEXMovePrevious()
        End Select

        ' Back is disabled once the first step is reached again.
        If giNavFlag = 0 Then navBack.Enabled = False

    End Sub

    ''' <summary>
    ''' Clears the galleries before another step's groups are loaded. The style gallery loses only
    ''' its first group. In each options gallery holding 2 to 4 groups, every group but the first is
    ''' removed, highest index first so the remaining indexes stay valid. A gallery holding exactly
    ''' one group loses that group, and one holding more than four is left unchanged.
    ''' </summary>
    Private Sub RemoveGroups()
        Dim iCount As Integer = 0
        iCount = galleryStyle.Gallery.Groups.Count

        If iCount > 0 Then
            galleryStyle.Gallery.Groups.RemoveAt(0)
        End If

        iCount = galleryOptions1.Gallery.Groups.Count

        If iCount = 2 Then galleryOptions1.Gallery.Groups.RemoveAt(1)
        If iCount = 3 Then
            galleryOptions1.Gallery.Groups.RemoveAt(2)
            galleryOptions1.Gallery.Groups.RemoveAt(1)
        End If
        If iCount = 4 Then
            galleryOptions1.Gallery.Groups.RemoveAt(3)
            galleryOptions1.Gallery.Groups.RemoveAt(2)
            galleryOptions1.Gallery.Groups.RemoveAt(1)
        End If

        ' iCount is not read again after the removals above, so this line only fires when the
        ' gallery started with a single group. With 3 groups, for example, groups 2 and 1 go and
        ' group 0 stays.
        If iCount = 1 Then galleryOptions1.Gallery.Groups.RemoveAt(0)

        iCount = galleryOptions2.Gallery.Groups.Count
        If iCount = 2 Then galleryOptions2.Gallery.Groups.RemoveAt(1)
        If iCount = 3 Then
            galleryOptions2.Gallery.Groups.RemoveAt(2)
            galleryOptions2.Gallery.Groups.RemoveAt(1)
        End If
        If iCount = 4 Then
            galleryOptions2.Gallery.Groups.RemoveAt(3)
            galleryOptions2.Gallery.Groups.RemoveAt(2)
            galleryOptions2.Gallery.Groups.RemoveAt(1)
        End If

        If iCount = 1 Then galleryOptions2.Gallery.Groups.RemoveAt(0)

        iCount = galleryOptions3.Gallery.Groups.Count
        If iCount = 2 Then galleryOptions3.Gallery.Groups.RemoveAt(1)
        If iCount = 3 Then
            galleryOptions3.Gallery.Groups.RemoveAt(2)
            galleryOptions3.Gallery.Groups.RemoveAt(1)
        End If
        If iCount = 4 Then
            galleryOptions3.Gallery.Groups.RemoveAt(3)
            galleryOptions3.Gallery.Groups.RemoveAt(2)
            galleryOptions3.Gallery.Groups.RemoveAt(1)
        End If
        If iCount = 1 Then galleryOptions3.Gallery.Groups.RemoveAt(0)
    End Sub

    Private Sub chkSort_CheckedChanged(sender As Object, e As EventArgs) Handles chkSort.ItemClick
        ' Ignores the change raised while the form is loading.
        If bIsLoading Then Exit Sub

        gbSortAlphabet = chkSort.Checked

        ' On the Style step, only the first style group is removed and reloaded, from the V or the
        ' W data depending on garment type. On any other step, all galleries are cleared and the
        ' routine set re-sorts its options.
        Select Case gsCurrentNav
            Case "Style"
                galleryStyle.Gallery.Groups.RemoveAt(0)
                Select Case giGarmentType
                    Case eGarmentTypes.Foundation, eGarmentTypes.Activewear, eGarmentTypes.Swimwear
                        LoadMainStyles(gsVDesignerData, sGarmentType)
                    Case Else
                        LoadMainStyles(gsWDesignerData, sGarmentType)
                End Select
            Case Else
                Call RemoveGroups()

                Select Case giGarmentType
                    Case eGarmentTypes.Foundation, eGarmentTypes.Activewear, eGarmentTypes.Swimwear
                        Call BLBSortOptions(sGarmentType)
                    Case Else
                        Call VELROVEXSortOptions(sGarmentType)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Only the style gallery uses this. A checked item shows a white, bold 10 pt Verdana caption
    ''' in the normal, pressed and hovered states, and an unchecked item shows the same in black
    ''' regular.
    ''' </summary>
    Private Sub Gallery_ItemCheckedChanged(sender As Object, e As DevExpress.XtraBars.Ribbon.GalleryItemEventArgs) Handles galleryStyle.Gallery.ItemCheckedChanged
        Dim itemList As List(Of DevExpress.XtraBars.Ribbon.GalleryItem) = e.Gallery.GetCheckedItems()
        If itemList.Contains(e.Item) Then
            e.Item.AppearanceCaption.Normal.ForeColor = Color.White
            e.Item.AppearanceCaption.Pressed.ForeColor = Color.White
            e.Item.AppearanceCaption.Hovered.ForeColor = Color.White
            e.Item.AppearanceCaption.Normal.Font = New Font("Verdana", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            e.Item.AppearanceCaption.Pressed.Font = New Font("Verdana", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            e.Item.AppearanceCaption.Hovered.Font = New Font("Verdana", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Else
            e.Item.AppearanceCaption.Normal.ForeColor = Color.Black
            e.Item.AppearanceCaption.Pressed.ForeColor = Color.Black
            e.Item.AppearanceCaption.Hovered.ForeColor = Color.Black
            e.Item.AppearanceCaption.Normal.Font = New Font("Verdana", 10.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            e.Item.AppearanceCaption.Pressed.Font = New Font("Verdana", 10.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            e.Item.AppearanceCaption.Hovered.Font = New Font("Verdana", 10.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the designer from the first step for the current giGarmentType and sGarmentType.
    ''' Both are set by the caller before this runs, on a garment change, or unchanged on a reset.
    ''' </summary>
    Private Sub ResetStyles()

        Try
            frmMain.Cursor = Cursors.WaitCursor

            Call RemoveGroups()
            gsPreviousNav = ""
            giNavFlag = 0
            ' A reset always returns to the first step: Next enabled (except for Accessories), Back disabled.
            navNext.Enabled = giGarmentType <> eGarmentTypes.Accessories
            navBack.Enabled = False
            pnlCAD3.Visible = giGarmentType <> eGarmentTypes.Accessories

            ' The drawing symbol files are loaded through the VELROVEX routine for every garment
            ' type, including the BLB ones.
            VELROVEXLoadDrawingSymbolFiles()
            ResetStructures()

            ' Drops the whole step history, so Back cannot return to steps visited before the
            ' reset.
            ReDim giNavigation(40)
            giNavFlag = 0
            gsCurrentNav = "Style"

            Select Case giGarmentType
                Case eGarmentTypes.Foundation, eGarmentTypes.Activewear, eGarmentTypes.Swimwear
                    LoadMainStyles(gsVDesignerData, sGarmentType)
                    BLBSetDesignerGarmentOptions()
                    BLBUpdateDesignerStyle("Style", udtStyle.UStyle, udtStyleText.UStyle)
                    BLBUpdateDesignerDrawings()
                Case Else
                    LoadMainStyles(gsWDesignerData, sGarmentType)
                    VELROVEXSetDesignerGarmentOptions()
                    VELROVEXUpdateDesignerStyle("Style", udtStyle.UStyle, udtStyleText.UStyle)
                    VELROVEXUpdateDesignerDrawings()
            End Select

            ' Uses the same style-name rule as load: LStyle for Pants and Skirts, and UStyle for
            ' every other type.
            Select Case giGarmentType
                Case eGarmentTypes.Pants, eGarmentTypes.Skirts
                    udtStyle.StyleName = udtStyleText.LStyle
                    ResetStyleName(False)
                Case Else
                    udtStyle.StyleName = udtStyleText.UStyle
                    ResetStyleName(False)
            End Select

            navFrame.SelectedPage = navPage1

            ' Puts "Style" back in history slot 0, as the load handler does.
            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnReset_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnReset.ItemClick
        sMsg = "Reset all style options?"
        ' The reset happens only when CustomBox returns 2. Any other answer leaves the current
        ' style untouched.
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then Call ResetStyles()
    End Sub

    Private Sub ToolbarButtons(sender As Object, e As ItemClickEventArgs) Handles tbHome.ItemClick, btnSave.ItemClick, tbHelp.ItemClick, btnPrint.ItemClick
        ' Each toolbar button's Tag string selects the action that GarmentToolbars performs.
        Call GarmentToolbars(CStr(e.Item.Tag))
    End Sub

    Private Sub mnuGarments_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDresses.ItemClick, btnJumpsuits.ItemClick, btnBlouses.ItemClick, btnAccessories.ItemClick,
        btnFoundation.ItemClick, btnActivewear.ItemClick, btnSkirts.ItemClick, btnPants.ItemClick, btnSwimwear.ItemClick, btnSheaths.ItemClick, btnJackets.ItemClick
        ' Clicking the garment that is already active does nothing, so a reset happens only on a
        ' real change. Otherwise the global type, the type name and the form caption are updated
        ' first, because ResetStyles reads them.
        If CInt(e.Item.Tag) = giGarmentType Then Exit Sub

        giGarmentType = CInt(e.Item.Tag)
        sGarmentType = modStartUp.GetWomenGarmentTypeForDesigner(giGarmentType)

        Me.Text = modStartUp.GetWomenGarmentTypeForDesigner(giGarmentType)
        Call ResetStyles()
    End Sub


End Class
