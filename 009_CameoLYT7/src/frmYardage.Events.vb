' Event handlers for the yardage layout editor. The Load handler gathers the layout's pieces into
' the main CAD control, lists them in tvPatterns, and draws the fabric for a new layout. The CAD
' control's events and the toolbar buttons mostly put a tool id into the global glCurrUserTool and
' run it through TrackUndo; zoom ids go through glCurrZoomTool and ProcessZoomCommands instead.
' The handlers share several globals: gActiveCAD and gPatternsCAD, which Load points at this
' form's controls before anything else uses them; bIsLoading, which mutes the tree while it is
' being built; and gbLayoutSaved, which decides whether leaving the form asks to save.
Imports DevExpress.XtraBars

Partial Public Class frmYardage
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the layout: the pieces of every style of the layout are loaded into the layout (new
    ''' layouts) or the saved layout is opened (edit), the pieces are listed in tvPatterns, and the
    ''' fabric is drawn.
    ''' </summary>
    Private Sub frmYardage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' i walks the style slots, j the pieces of a style, and h either the sizes (graded) or the
        ' clients (client); all three branches reuse these counters.
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim h As Integer = 0

        Try
            ' Stays True while nodes are added, so tvPatterns_AfterSelect ignores the selections
            ' the tree raises during the build; the Finally clears it even if loading throws.
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' The shared routines draw through these globals, and every later handler uses
            ' gActiveCAD, so they must be set before any drawing, loading or clearing.
            gActiveCAD = CAD1
            gPatternsCAD = CADPatterns
            modControlArrays.tvPatterns = tvPatterns
            gActiveCAD.ClearDrawing()
            gPatternsCAD.ClearDrawing()
            tvPatterns.Nodes.Clear()

            ' An existing layout is opened from its .lyt file, as frmLayoutEdit previews it.
            If udtLayout.LayoutEditFlag Then
                udtGlobal.ModuleType = ModType.glLYT
                GetPatternFilePath()
                ' ModuleType is set to glLYT before GetPatternFilePath runs; inside the loop below
                ' it is set again for each style.
                bReturnVal = gActiveCAD.LoadLAS(gsFilePath & udtLayout.Name & gsFileExt)
            End If

            ' A style marked "Deleted" keeps its slot, so index i still lines up with
            ' gbPatternList, giSizesQty, gsClientList and ModuleList, and the node tags number
            ' styles by slot as i + 1.
            For i = 0 To udtLayout.StyleCount - 1
                If udtLayout.StylesList(i) <> "Deleted" Then
                    ' StyleNum and ModuleType are set before the record loads and the path lookup
                    ' that follow in this order.
                    udtStyle.StyleNum = udtLayout.StylesList(i)
                    udtGlobal.ModuleType = udtLayout.ModuleList(i)
                    LoadStyleRecord()
                    LoadPatternRecord()
                    GetPatternFilePath()
                    RootNode = tvPatterns.Nodes.Add(udtStyle.StyleNum)
                    ' A style's node names no piece: the tree's handlers preview, select and place none for it.
                    RootNode.Tag = ""

                    ' The style's module type picks how pieces are loaded and listed: 4 graded, 5
                    ' client, anything else base. Each branch calls the Edit routine for a saved
                    ' layout or the LoadNew routine otherwise.
                    Select Case udtGlobal.ModuleType
                        Case 4 'Graded
                            LoadSizeRangeRecord()
                            If udtLayout.LayoutEditFlag Then EditGradedPatternsMarker(i) Else LoadNewGradedPatternsMarker(i)
                            ' One node per selected piece per size with a quantity above zero.
                            ' Example: pieces Front and Back selected, sizes S (qty 2) and M (qty
                            ' 0), first style slot, gives "Front S" tagged "Front_S_1" and "Back
                            ' S" tagged "Back_S_1", with no M nodes.
                            For j = 0 To udtPatterns.NumPieces - 1
                                If gbPatternList(i, j) Then
                                    For h = 0 To udtSizeRange.SizeCount - 1
                                        If giSizesQty(i, h) > 0 Then
                                            Nodx = RootNode.Nodes.Add(udtPatterns.PieceNames(j) & " " & udtSizeRange.Sizes(h))
                                            Nodx.Tag = udtPatterns.PieceNames(j) & "_" & udtSizeRange.Sizes(h) & "_" & CStr(i + 1)
                                        End If
                                    Next h
                                End If
                            Next j
                        Case 5 'Client
                            If udtLayout.LayoutEditFlag Then EditClientPatternsMarker(i) Else LoadNewClientPatternsMarker(i)
                            ' The clients are the outer loop, so nodes are grouped by client, with
                            ' one node per selected piece for each client.
                            For h = 0 To giClientCount(i, i) - 1
                                For j = 0 To udtPatterns.NumPieces - 1
                                    If gbPatternList(i, j) Then
                                        Nodx = RootNode.Nodes.Add(udtPatterns.PieceNames(j) & " " & gsClientList(i, h))
                                        Nodx.Tag = udtPatterns.PieceNames(j) & "_" & gsClientList(i, h) & CStr(i + 1)
                                    End If
                                Next j
                            Next h
                        Case Else 'Base
                            If udtLayout.LayoutEditFlag Then EditBasePatternsMarker(i) Else LoadNewBasePatternsMarker(i)
                            ' Base pieces get one node per selected piece. Example: "Collar" in
                            ' the second style slot is tagged "Collar_2".
                            For j = 0 To udtPatterns.NumPieces - 1
                                If gbPatternList(i, j) Then
                                    Nodx = RootNode.Nodes.Add(udtPatterns.PieceNames(j))
                                    Nodx.Tag = udtPatterns.PieceNames(j) & "_" & CStr(i + 1)
                                End If
                            Next j
                    End Select
                End If
            Next i
            ' Starts fully expanded; chkShowDetails expands or collapses the tree later.
            tvPatterns.ExpandAll()

            ' A new layout gets its fabric; a saved one brought its own.
            If Not udtLayout.LayoutEditFlag Then
                ' Any rotation is done before the fabric rectangle and spread text are drawn.
                If gbRotateAllPatterns Then RotatePatternsOnYardage()
                DrawRectangle()
                AddSpreadText()
            End If

            ' The width is shown in the current display units, the same caption btnUnits rewrites.
            sbStyleNum.Caption = "Layout Name: " & udtLayout.Name
            lblCurrWidth.Caption = "Width: " & udtLayout.DisplayWidth & " " & udtGlobal.sUnits
            lblSpreadType.Caption = "Spread Type: " & udtLayout.SpreadType
            lblCurrLengthIns.Visibility = BarItemVisibility.Always
            lblCurrWidth.Visibility = BarItemVisibility.Always
            lblSpreadType.Visibility = BarItemVisibility.Always
            gActiveCAD.SetConstructionPoint(False)
            btnShowStripes.Enabled = True
            btnCalculate.Enabled = True
            ' Fits the whole layout in view once everything is loaded.
            gActiveCAD.ZoomAllTool()
            EnableToolbox(True)

            ' The layout just opened has not been saved yet.
            gbLayoutSet = True
            gbLayoutSaved = False

        Catch ex As Exception
            ' Errors are reported with this method's name; the Finally below still runs.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            bIsLoading = False
        End Try

    End Sub

    Private Sub CAD1_SelectObject() Handles CAD1.SelectObjectEvent
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Description:
        ' SelectObject event is called by the CAD control when an object is selected
        'Parameters:
        ' none
        'Returns:
        ' none
        'Additional comments:
        ' When the SelectObject event is raised the current entity is
        ' the entity that was selected.
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Dim sTextToDisplay As String
        Dim lObjHandle As Long
        Dim lKind As Long
        Try
            ' The tool current when the selection happened is kept, so CAD1_SpaceBar can run it
            ' again.
            glPrevUserTool = glCurrUserTool
            gbSelectFlag = True
            ' Tools 2035 and 2161 are re-run through TrackUndo when an object is selected. Tools
            ' 1079 to 1081, 2084 and 2086 ignore the selection. Any other tool shows information
            ' on the selected piece.
            Select Case glCurrUserTool
                Case 2035, 2161
                    TrackUndo()
                Case 1079 To 1081, 2084, 2086
                    ' Do Nothing
                Case Else

                    sTextToDisplay = ""

                    lObjHandle = 0
                    ' Only the first selected entity is read. Kind 14 is the symbol kind, the one
                    ' btnMarry and btnReverseSelect treat as a placed piece; for any other kind
                    ' the status caption is left as it was.
                    bReturnVal = gActiveCAD.FirstSelected(lObjHandle)
                    lKind = gActiveCAD.GetKind(lObjHandle)

                    Select Case lKind
                        Case 14
                            Dim sSymName As String
                            Dim lCount As Long

                            sSymName = gActiveCAD.GetSymbolName(lObjHandle)
                            lCount = CInt(gActiveCAD.GetSymbolPlacementCount(sSymName))

                            ' Example caption: "Pattern: Front_S_1    Number Placed: 2", giving
                            ' the symbol name and how many times it is placed.
                            sTextToDisplay = sTextToDisplay & "Pattern: " & sSymName & _
                                                "    Number Placed: " & lCount

                            sbPattern.Caption = sTextToDisplay
                    End Select

            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    Private Sub CAD1_DeleteKey() Handles CAD1.DeleteKey
        ' Does nothing when nothing is selected; otherwise the Delete key runs the same tool id,
        ' 2070, that btnDelete uses.
        If gActiveCAD.IsAnythingSelected Then
            glCurrUserTool = 2070
            If glCurrUserTool > 0 Then
                TrackUndo()
            End If
        End If
    End Sub

    Private Sub CAD1_EscapeKey() Handles CAD1.EscapeKey

        ' This local hides the form-level bReturnVal, so the escape path leaves the shared value
        ' untouched.
        Dim bReturnVal As Boolean = False

        ' Only tool 2241 has its pending operation aborted first. Every tool then has its
        ' selection, command and tool state cleared, and glCurrUserTool goes to 0 so no tool stays
        ' active. btnEscape runs this same handler.
        Select Case glCurrUserTool
            Case 2241
                gActiveCAD.AbortOperation()

            Case Else

        End Select

        bReturnVal = gActiveCAD.DeSelectAll()

        gActiveCAD.ClearCommand()

        gActiveCAD.AbortTool()
        gActiveCAD.RedrawTool()
        glCurrUserTool = 0

    End Sub

    Private Sub CAD1_DrawingModified() Handles CAD1.DrawingModified
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Description:
        ' Indicates that the drawing has been modified due to a timeout
        '
        'Parameters:
        ' none
        '
        'Returns:
        ' none
        '
        'Additional comments:
        ' This event will be fired when the drawing has been timed out (the click that
        ' caused the timeout event to occur will not drawn until the next click).  Changes will be
        ' displayed immediately.  The Cursor should be placed back on SELECT.
        '
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        gbDrawingHasChanged = True
    End Sub

    Private Sub CAD1_SpaceBar() Handles CAD1.SpaceBar

        ' Re-runs the tool saved in glPrevUserTool by CAD1_SelectObject or SelectBy; when that is
        ' 0, nothing runs. btnSpace uses this handler too.
        glCurrUserTool = glPrevUserTool
        If glCurrUserTool > 0 Then
            TrackUndo()
        End If
    End Sub

    Private Sub CAD1_ToolComplete(ByVal id As Integer) Handles CAD1.ToolComplete
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Description:
        ' ToolComplete event is called by the CAD control when a tool is called
        ' so that the cursor can be set to select
        'Parameters:
        ' id - ID of the tool that has completed
        'Returns:
        ' none
        'Additional comments:
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        If id = 2139 Then
            glCurrUserTool = 2139
        End If

        ' Only the completion of tool 2139 reaches TrackUndo, because its id is copied into
        ' glCurrUserTool just above. Any other completed tool leaves the current tool as it was
        ' and does nothing here.
        Select Case glCurrUserTool
            Case 2139

                TrackUndo()

        End Select
    End Sub

    Private Sub CAD1_NewCommand(ByVal id As Integer) Handles CAD1.NewCommand
        ' These are the zoom ids the zoom buttons send through ZoomCommand. They set only
        ' glCurrZoomTool, so the active user tool survives a zoom; every other id becomes the
        ' current tool.
        Select Case id
            Case 2270 To 2274, 2277
                glCurrZoomTool = id
                ProcessZoomCommands()

            Case Else
                glCurrUserTool = id
                TrackUndo()
        End Select
    End Sub

    Private Sub CAD1_EnterKey() Handles CAD1.EnterKey
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Description:
        ' EnterKey event is called by the CAD control when the enter key
        ' is pressed on the keyboard.
        'Parameters:
        ' none
        'Returns:
        ' none
        'Additional comments:
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        gActiveCAD.ProcessEnterKey()
    End Sub

    Private Sub btnConstraints_ItemClick(sender As Object, e As EventArgs) Handles btnConstraints.ItemClick
        frmPieceContraints.ShowDialog()
    End Sub

    Private Sub btnSelectStripe_ItemClick(sender As Object, e As EventArgs) Handles btnSelectStripe.ItemClick
        ' Tool 1082 stays current while the dialog is open. Layer 41 holds the stripe/plaid (see
        ' btnClearStripe), so it is unlocked for the dialog and locked again after the dialog
        ' closes.
        glCurrUserTool = 1082

        gActiveCAD.SetLayerLock(41, False)
        frmSelectStripe.ShowDialog()
        gActiveCAD.RedrawTool()
        gActiveCAD.SetLayerLock(41, True)
    End Sub

    Private Sub btnClearStripe_ItemClick(sender As Object, e As EventArgs) Handles btnClearStripe.ItemClick

        ' Nothing is asked or redrawn when layer 41 is empty. When it has data, only a response of
        ' 2 from CustomBox clears it.
        If gActiveCAD.GetLayerHasData(41) Then
            sMsg = "This command CANNOT be undone.  Clear the existing stripe/plaid from the layout?"
            iResponse = modUtilities.CustomBox(sMsg, 2)

            If iResponse = 2 Then
                EraseStripePlaid()

                ' After clearing, the show and clear buttons stay disabled and StripePlaid is
                ' emptied, so a layout with no stripe/plaid keeps no name for one.
                gbShowStripePlaid = False
                btnShowStripes.Enabled = False
                btnClearStripe.Enabled = False
                udtLayout.StripePlaid = ""

            End If

            gActiveCAD.RedrawTool()
        End If

    End Sub

    Private Sub btnShowStripes_ItemClick(sender As Object, e As EventArgs) Handles btnShowStripes.ItemClick
        ' The flag drives both the glyph and layer 41's display, so the button toggles between
        ' showing and hiding the stripe/plaid.
        gbShowStripePlaid = Not gbShowStripePlaid
        Select Case gbShowStripePlaid
            Case False
                btnShowStripes.Glyph = My.Resources.HideLayers

            Case True
                btnShowStripes.Glyph = My.Resources.ShowLayers

        End Select

        gActiveCAD.SetLayerDisplay(41, gbShowStripePlaid)
        gActiveCAD.RedrawTool()
    End Sub

    Private Sub btnTiltPlus_ItemClick(sender As Object, e As EventArgs) Handles btnTiltPlus.ItemClick
        ' The tilt buttons run tools 1083 and 1084 through TrackUndo, like the other layout tools.
        glCurrUserTool = 1083
        TrackUndo()
    End Sub

    Private Sub btnTiltMinus_ItemClick(sender As Object, e As EventArgs) Handles btnTiltMinus.ItemClick
        glCurrUserTool = 1084
        TrackUndo()
    End Sub

    ''' <summary>
    ''' Switches the editor's figures between inches and centimetres (the unit globals LoadSettings
    ''' sets), as the designer's Units button does; the drawing stays in inches.
    ''' </summary>
    Private Sub btnUnits_ItemClick(sender As Object, e As EventArgs) Handles btnUnits.ItemClick
        ' The displayed width goes back to inches before the factor changes.
        udtLayout.DisplayWidth = udtLayout.DisplayWidth / udtGlobal.dUnits
        ' iUnits 0 means inches. The toggle sets the conversion factor, the rounding and every
        ' unit label together, so all of them change as one.
        If udtGlobal.iUnits = 0 Then
            udtGlobal.iUnits = 1
            udtGlobal.dUnits = 2.54
            udtGlobal.RoundUnits = 1
            udtGlobal.sUnits = "Centimeters"
            udtGlobal.sUnitsAbr = "cm"
            udtGlobal.sYdUnits = "m"
            btnUnits.Caption = "Units: CM"
        Else
            udtGlobal.iUnits = 0
            udtGlobal.dUnits = 1
            udtGlobal.RoundUnits = 3
            udtGlobal.sUnits = "Inches"
            udtGlobal.sUnitsAbr = "in"
            udtGlobal.sYdUnits = "yds"
            btnUnits.Caption = "Units: IN"
        End If
        ' Worked example: 60 in shown as 60; switching to cm gives 60 / 1 = 60, then 60 × 2.54 =
        ' 152.4. Switching back gives 152.4 / 2.54 = 60. The rounding to 2 places is applied to
        ' the displayed figure only.
        udtLayout.DisplayWidth = Math.Round(udtLayout.DisplayWidth * udtGlobal.dUnits, 2)
        lblCurrWidth.Caption = "Width: " & udtLayout.DisplayWidth & " " & udtGlobal.sUnits
        ' Recomputes the length figures in the new units.
        CurrentLength()
    End Sub

    Private Sub CalculateMenu_Click(sender As Object, e As EventArgs) Handles btnCalculate.ItemClick
        CurrentLength()
    End Sub

    Private Sub btnOverride_ItemClick(sender As Object, e As EventArgs) Handles btnOverride.ItemClick
        ' The new override state is passed to EnableToolbox, the same call Load makes with True,
        ' and the caption reports it.
        gbOverride = Not gbOverride
        EnableToolbox(gbOverride)

        Select Case gbOverride
            Case True
                Me.btnOverride.Caption = "Override Constraints On"

            Case False
                Me.btnOverride.Caption = "Override Constraints Off"
        End Select



    End Sub

    Private Sub btnShowConstraints_ItemClick(sender As Object, e As EventArgs) Handles btnShowConstraints.ItemClick
        frmShowContraints.ShowDialog()
    End Sub

    Private Sub btnReprint_ItemClick(sender As Object, e As EventArgs)
        frmReprint.ShowDialog()

    End Sub


    Private Sub chkShowDetails_Click(sender As Object, e As EventArgs) Handles chkShowDetails.CheckedChanged
        ' The checkbox only expands or collapses the tree; the nodes themselves are unchanged.
        Select Case chkShowDetails.Checked
            Case True
                tvPatterns.ExpandAll()

            Case False
                tvPatterns.CollapseAll()
        End Select
    End Sub

    Private Sub tvPatterns_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvPatterns.AfterSelect
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Description:
        '   runs when a node is selected in the pattern tree
        'Parameter:
        '   sender and e
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Dim lHandle As Long = 0

        Try
            ' Selections raised while Load builds the tree are ignored here.
            If bIsLoading = False Then
                ' The Tag is the symbol name Load built for the node. It is used both to preview
                ' the piece and to find its placed copies on the layout.
                sPieceName = tvPatterns.SelectedNode.Tag.ToString

                ' The preview is cleared first, so it shows only the chosen piece, placed at its
                ' definition base point and zoomed to fit.
                gPatternsCAD.ClearDrawing()
                gPatternsCAD.RedrawTool()

                'get base of current file
                bReturnVal = gPatternsCAD.GetSymbolDefBasePoint(sPieceName, dpP0.X, dpP0.Y)
                'load selected pattern into preview window
                PlacePreviewSymbolBP(sPieceName, dpP0)

                gPatternsCAD.ZoomAllTool()

                bReturnVal = gActiveCAD.DeSelectAll()

                ' The result is 0 when no copy of the piece is placed; the status caption set by
                ' CAD1_SelectObject is then blanked.
                lHandle = gActiveCAD.SelectSymbolsByName(sPieceName)

                If lHandle = 0 Then
                    sbPattern.Caption = ""
                End If

                gActiveCAD.RedrawTool()
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub tvPatterns_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tvPatterns.NodeMouseDoubleClick
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Description:
        '   Place Pattern when node is double clicked
        ' Called By:
        '   User Action
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Dim lHandle As Long = 0

        Try
            ' A double-click uses the same Tag as AfterSelect, so it places the piece whose name
            ' the node carries, at its definition base point.
            sPieceName = tvPatterns.SelectedNode.Tag.ToString
            bReturnVal = gActiveCAD.DeSelectAll()

            gActiveCAD.SetLayer(-1, 16)

            'place selected pattern
            bReturnVal = gActiveCAD.GetSymbolDefBasePoint(sPieceName, dpP0.X, dpP0.Y)
            SymbolPlaceBP(sPieceName, dpP0)

            ' With Rotate on Place checked (chkRotate), the last entity (the piece just placed) is
            ' made current and selected, then turned 90 degrees about the base point.
            If gbRotateOnPlace = True Then
                bReturnVal = gActiveCAD.Last(lHandle)
                gActiveCAD.SetCurrentEntity(lHandle)
                bReturnVal = gActiveCAD.SetSelected(lHandle, True)

                RotateSelectedBP(dpP0, DEG2RAD(90))
            End If

            ' Any placement marks the layout unsaved, so leaving the form will ask to save.
            gbLayoutSaved = False
            gActiveCAD.ZoomAllTool()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    Private Sub btnMirror_ItemClick(sender As Object, e As EventArgs) Handles btnMirror.ItemClick
        ' Mirror runs tool 2133 through TrackUndo.
        glCurrUserTool = 2133
        TrackUndo()
    End Sub

    Private Sub chkRotate_CheckedChanged(sender As Object, e As EventArgs) Handles chkRotate.CheckedChanged
        ' Read by the double-click placement above.
        gbRotateOnPlace = chkRotate.Checked
    End Sub

    Private Sub btnChange_ItemClick(sender As Object, e As EventArgs) Handles btnChange.ItemClick
        frmChangeSetup.ShowDialog()

    End Sub

    Private Sub lblCmd_ItemClick(sender As Object, e As EventArgs) Handles lblCmd.ItemClick

        Dim bReturnVal As Boolean = False
        Dim lHandle As Long = -1
        Dim lLayer As Long = -1

        bReturnVal = gActiveCAD.FirstSelected(lHandle)
        lLayer = gActiveCAD.GetLayer(lHandle)

    End Sub

    Private Sub btnBack_ItemClick(sender As Object, e As EventArgs) Handles btnBack.ItemClick
        ' An unsaved layout asks to save, and a response of 2 saves it. In retail mode a save that
        ' left gbLayoutSaved False stops the exit and keeps the form open; otherwise the exit goes
        ' ahead.
        If gbLayoutSaved = False Then
            sMsg = My.Resources.str1001
            iResponse = modUtilities.CustomBox(sMsg, 2)
            If iResponse = 2 Then
                SaveLayout()
                If gbRetailMode And gbLayoutSaved = False Then Exit Sub
            End If
        End If

        ' Settings are stored and temp files removed before the form is disposed and the next form
        ' is shown.
        UpdateLayoutSettings()
        KillTempFiles()
        Me.Dispose()

        ' giWelcomeFlag chooses the next form: Edit (1) and Print (2) return to the layout list.
        Select Case giWelcomeFlag
            Case 1, 2
                frmLayoutEdit.MdiParent = frmMain
                frmLayoutEdit.Show()

            ' A welcome flag of 0 returns to layout setup; any value other than 0, 1 or 2 opens no
            ' form.
            Case 0
                frmLayoutSetup.MdiParent = frmMain
                frmLayoutSetup.Show()
        End Select


    End Sub


    Private Sub btnLeft_ItemClick(sender As Object, e As EventArgs) Handles btnLeft.ItemClick
        Dim dpMoveDist As Point2d = New Point2d
        ' The move is relative, so the reference point is the origin. The increment is divided by
        ' the unit factor because the drawing is in inches: 1 cm with dUnits 2.54 moves 0.3937 in
        ' to the left. With nothing selected, nothing moves.
        dpP0.X = 0
        dpP0.Y = 0
        dpMoveDist.X = -(udtConstraint.MoveIncrement / udtGlobal.dUnits)
        dpMoveDist.Y = 0

        If gActiveCAD.IsAnythingSelected = True Then

            MoveSelectedBP(dpP0, dpMoveDist)

        End If

    End Sub

    Private Sub btnRight_ItemClick(sender As Object, e As EventArgs) Handles btnRight.ItemClick

        Dim dpMoveDist As Point2d = New Point2d
        dpP0.X = 0
        dpP0.Y = 0
        ' Same as btnLeft but in the positive X direction.
        dpMoveDist.X = udtConstraint.MoveIncrement / udtGlobal.dUnits
        dpMoveDist.Y = 0

        If gActiveCAD.IsAnythingSelected = True Then

            MoveSelectedBP(dpP0, dpMoveDist)

        End If

    End Sub

    Private Sub btnUp_ItemClick(sender As Object, e As EventArgs) Handles btnUp.ItemClick
        Dim dpMoveDist As Point2d = New Point2d
        dpP0.X = 0
        dpP0.Y = 0
        dpMoveDist.X = 0
        ' Up and Down move along Y by the same converted increment as Left and Right.
        dpMoveDist.Y = udtConstraint.MoveIncrement / udtGlobal.dUnits

        If gActiveCAD.IsAnythingSelected = True Then

            MoveSelectedBP(dpP0, dpMoveDist)

        End If

    End Sub

    Private Sub btnDown_ItemClick(sender As Object, e As EventArgs) Handles btnDown.ItemClick

        Dim dpMoveDist As Point2d = New Point2d
        dpP0.X = 0
        dpP0.Y = 0
        dpMoveDist.X = 0
        ' Down uses the negative Y direction.
        dpMoveDist.Y = -(udtConstraint.MoveIncrement / udtGlobal.dUnits)

        If gActiveCAD.IsAnythingSelected = True Then

            MoveSelectedBP(dpP0, dpMoveDist)

        End If

    End Sub

    Private Sub btnSaveAs_ItemClick(sender As Object, e As EventArgs) Handles btnSaveAs.ItemClick
        ' In evaluation mode (gbRetailMode False) Save As only shows a message. In retail mode
        ' tool 2080 runs through TrackUndo, the tool is reset to 0, and the layout is marked
        ' saved.
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                iResponse = modUtilities.CustomBox(sMsg, 1)

            Case True
                glCurrUserTool = 2080
                TrackUndo()

                glCurrUserTool = 0
                gbLayoutSaved = True

        End Select
    End Sub

    '---Print With Marks
    Private Sub btnPrint_ItemClick(sender As Object, e As EventArgs) Handles btnPrint.ItemClick
        ' Printing honours the registration-mark flag that btnPrintMarks toggles.
        PrintCurrentDrawing()
    End Sub

    Private Sub btnPrintMarks_ItemClick(sender As Object, e As EventArgs) Handles btnPrintMarks.ItemClick
        ' Toggles the flag and sets the caption to match it.
        udtPrint.PrintMarks = Not udtPrint.PrintMarks

        Select Case udtPrint.PrintMarks
            Case True
                Me.btnPrintMarks.Caption = "Print Registration Marks - ON"

            Case False
                Me.btnPrintMarks.Caption = "Print Registration Marks - OFF"
        End Select
    End Sub

    Private Sub btnLayoutText_ItemClick(sender As Object, e As EventArgs) Handles btnLayoutText.ItemClick
        frmPrintSettings.ShowDialog()

    End Sub

    Private Sub btnGroup_ItemClick(sender As Object, e As EventArgs) Handles btnGroup.ItemClick
        ' The group and ungroup buttons each call one shared routine.
        GroupStyleText()
    End Sub

    Private Sub btnUngroup_ItemClick(sender As Object, e As EventArgs) Handles btnUngroup.ItemClick
        UnGroupStyleText()
    End Sub

    Private Sub btnDelete_ItemClick(sender As Object, e As EventArgs) Handles btnDelete.ItemClick
        ' The same delete tool id the Delete key sends.
        glCurrUserTool = 2070
        TrackUndo()
    End Sub

    Private Sub btnShowGuides_ItemClick(sender As Object, e As EventArgs) Handles btnShowGuides.ItemClick
        ' Layer 22 holds the marker guides; the caption and glyph are set to the action the next
        ' click will take.
        If gActiveCAD.GetLayerDisplay(22) = True Then
            gActiveCAD.SetLayerDisplay(22, False)
            btnShowGuides.Caption = "Show Marker Guides"
            btnShowGuides.Glyph = My.Resources.ShowLayers
        Else
            gActiveCAD.SetLayerDisplay(22, True)
            btnShowGuides.Caption = "Hide Marker Guides"
            btnShowGuides.Glyph = My.Resources.HideLayers
        End If
        gActiveCAD.RedrawTool()
    End Sub

    Private Sub btnDeleteGuides_ItemClick(sender As Object, e As EventArgs) Handles btnDeleteGuides.ItemClick
        ' With nothing selected, the button only prompts in lblCmd and sets no tool, so the user
        ' selects a guide and clicks again.
        If gActiveCAD.IsAnythingSelected Then
            Dim bReturnVal As Boolean = False
            Dim lHandle As Long = -1
            Dim lLayer As Long = -1

            bReturnVal = gActiveCAD.FirstSelected(lHandle)

            ' This walks the selection until NextSelected returns False. Entities on layer 22 are
            ' collected, then selected on their own and erased.
            Dim lGuides As New System.Collections.Generic.List(Of Long)
            While bReturnVal
                lLayer = gActiveCAD.GetLayer(lHandle)
                If lLayer = 22 Then
                    lGuides.Add(lHandle)
                End If

                bReturnVal = gActiveCAD.NextSelected(lHandle)
            End While

            ' Only layer-22 entities are erased. Anything else that was selected is deselected by
            ' DeSelectAll and stays deselected afterwards.
            If lGuides.Count > 0 Then
                bReturnVal = gActiveCAD.DeSelectAll()
                For Each lGuide As Long In lGuides
                    bReturnVal = gActiveCAD.SetSelected(lGuide, True)
                Next
                gActiveCAD.EraseSelected()
            End If

            gActiveCAD.RedrawTool()
        Else
            lblCmd.Caption = "CLICK to select the guideline to delete."
        End If
    End Sub

    Private Sub btnGuides_ItemClick(sender As Object, e As EventArgs) Handles btnGuides.ItemClick
        frmMarkerGuides.ShowDialog()

    End Sub

    Private Sub btnMarry_ItemClick(sender As Object, e As EventArgs) Handles btnMarry.ItemClick
        Dim bReturnVal As Boolean
        Dim lHandle As Long = 0
        Dim sSymName As String = ""
        Dim lKind As Long = 0
        Dim lLayer As Long = 0

        Try
            ' Nothing happens unless the first selected entity is a symbol.
            If gActiveCAD.IsAnythingSelected Then
                bReturnVal = gActiveCAD.FirstSelected(lHandle)
                lKind = gActiveCAD.GetKind(lHandle)
                lLayer = gActiveCAD.GetLayer(lHandle)

                'make sure selected object is a symbol
                'note: if no selected object or if a
                'combination of symbol and vector are
                'selected, app won't do anything
                If lKind = 14 Then
                    sSymName = gActiveCAD.GetSymbolName(lHandle)
                    ' Example: "Front_S_1" becomes "Front_S_1_Married".
                    sSymName = sSymName & "_Married"

                    'create new symbol with _Married appended
                    'to original symbol name
                    bReturnVal = gActiveCAD.SymbolCreateAutoRefPoint(sSymName)
                    gActiveCAD.SetDoNotExplodeDef(sSymName, False)

                    ' Last returns the newly created symbol insert, which is put on the layer of
                    ' the first selected entity and then deselected.
                    bReturnVal = gActiveCAD.Last(lHandle)
                    bReturnVal = gActiveCAD.SetSelected(lHandle, True)
                    gActiveCAD.SetLayer(lHandle, lLayer)

                    bReturnVal = gActiveCAD.DeSelectAll()
                    gActiveCAD.RedrawTool()
                End If
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try


    End Sub

    Private Sub btnUnmarry_ItemClick(sender As Object, e As EventArgs) Handles btnUnmarry.ItemClick
        ' Explodes the selection only when CheckForSelected reports something selected.
        If CheckForSelected() = True Then
            gActiveCAD.ExplodeTool()
        End If
    End Sub

    Private Sub btnSelectMultiple_CheckedChanged(sender As Object, e As EventArgs) Handles btnSelect.CheckedChanged
        Dim bChecked As Boolean = btnSelect.Checked
        ' When checked, new picks are added to the current selection.
        gActiveCAD.SetAddToSelection(bChecked)
    End Sub

    Private Sub btnPan_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPan.ItemClick
        ' Pan runs tool 2005 through TrackUndo.
        glCurrUserTool = 2005
        TrackUndo()
    End Sub
    Private Sub ZoomCommand(ByVal id As Integer)
        ' The zoom buttons go through the same path as zoom ids arriving in CAD1_NewCommand.
        glCurrZoomTool = id
        ProcessZoomCommands()
    End Sub

    Private Sub btnZoomAll_ItemClick(sender As Object, e As EventArgs) Handles btnZoomAll.ItemClick
        ZoomCommand(2270)
    End Sub

    Private Sub btnZoomIn_ItemClick(sender As Object, e As EventArgs) Handles btnZoomIn.ItemClick
        ZoomCommand(2271)
    End Sub

    Private Sub btnZoomOut_ItemClick(sender As Object, e As EventArgs) Handles btnZoomOut.ItemClick
        ZoomCommand(2272)
    End Sub

    Private Sub btnZoomWindow_ItemClick(sender As Object, e As EventArgs) Handles btnZoomWindow.ItemClick
        ZoomCommand(2273)
    End Sub

    Private Sub btnZoomSelected_ItemClick(sender As Object, e As EventArgs) Handles btnZoomSelected.ItemClick
        ZoomCommand(2277)
    End Sub

    ''' <summary>
    ''' The layout tools run through TrackUndo, so each one can be undone.
    ''' </summary>
    Private Sub ToolCommand(ByVal id As Integer)
        glCurrUserTool = id
        TrackUndo()
    End Sub

    Private Sub btnSelectAll_ItemClick(sender As Object, e As EventArgs) Handles btnSelectAll.ItemClick
        ' Select All, Undo, Rotate, Flip, Copy and Scale all run as tool ids through ToolCommand.
        ToolCommand(2210)
    End Sub

    Private Sub btnUndo_ItemClick(sender As Object, e As EventArgs) Handles btnUndo.ItemClick
        ToolCommand(2163)
    End Sub

    Private Sub btnRotate_ItemClick(sender As Object, e As EventArgs) Handles btnRotate.ItemClick
        ToolCommand(1085)
    End Sub

    Private Sub btnFlipH_ItemClick(sender As Object, e As EventArgs) Handles btnFlipH.ItemClick
        ToolCommand(1086)
    End Sub

    Private Sub btnFlipV_ItemClick(sender As Object, e As EventArgs) Handles btnFlipV.ItemClick
        ToolCommand(1087)
    End Sub

    Private Sub btnCopy_ItemClick(sender As Object, e As EventArgs) Handles btnCopy.ItemClick
        ToolCommand(1088)
    End Sub

    Private Sub btnScaleUp_ItemClick(sender As Object, e As EventArgs) Handles btnScaleUp.ItemClick
        ' The direction must be set before ToolCommand, because Scale Up (2) and Scale Down (1)
        ' share tool 1089.
        giScaleDirection = 2
        ToolCommand(1089)
    End Sub

    Private Sub btnScaleDown_ItemClick(sender As Object, e As EventArgs) Handles btnScaleDown.ItemClick
        giScaleDirection = 1
        ToolCommand(1089)
    End Sub

    Private Sub btnReverseSelect_ItemClick(sender As Object, e As EventArgs) Handles btnReverseSelect.ItemClick
        Dim lHandle As Long = -1
        Dim colSelected As New List(Of Long)
        ' The selected handles are collected first, because toggling selection while walking it
        ' with NextSelected would change the set being walked.
        Dim bContinue As Boolean = gActiveCAD.FirstSelected(lHandle)
        Do While bContinue
            colSelected.Add(lHandle)
            bContinue = gActiveCAD.NextSelected(lHandle)
        Loop
        ' Only the pattern pieces (symbol inserts) change their selection.
        bContinue = gActiveCAD.First(lHandle)
        Do While bContinue
            ' Only symbols are flipped. Example: pieces A, B and C with A selected end with B and
            ' C selected and A not, while a selected non-symbol entity stays selected.
            If gActiveCAD.GetKind(lHandle) = 14 Then gActiveCAD.SetSelected(lHandle, Not colSelected.Contains(lHandle))
            bContinue = gActiveCAD.Next(lHandle)
        Loop
        gActiveCAD.RedrawTool()
    End Sub

    Private Sub btnSave_ItemClick(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        SaveLayout()
    End Sub

    Private Sub btnDone_ItemClick(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        ' Done runs the same save prompt and navigation as Back.
        btnBack_ItemClick(sender, e)
    End Sub

    Private Sub btnHelp_ItemClick(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnOI_ItemClick(sender As Object, e As EventArgs) Handles btnOI.ItemClick
        frmObjectInfo.ShowDialog()
    End Sub

    Private Sub SelectBy(ByVal lTool As Long)
        ' The current tool is kept for CAD1_SpaceBar. All three select buttons open the same
        ' dialog, with glCurrUserTool set to the chosen enCmOptions mode.
        glPrevUserTool = glCurrUserTool
        glCurrUserTool = lTool
        frmSizeSelect.ShowDialog()
    End Sub

    Private Sub btnSizeSelect_ItemClick(sender As Object, e As EventArgs) Handles btnSizeSelect.ItemClick
        SelectBy(enCmOptions.ctSelect)
    End Sub

    Private Sub btnStyleSelect_ItemClick(sender As Object, e As EventArgs) Handles btnStyleSelect.ItemClick
        SelectBy(enCmOptions.ctSelectByStyle)
    End Sub

    Private Sub btnClientSelect_ItemClick(sender As Object, e As EventArgs) Handles btnClientSelect.ItemClick
        SelectBy(enCmOptions.ctSelectByClient)
    End Sub

    Private Sub btnEnter_ItemClick(sender As Object, e As EventArgs) Handles btnEnter.ItemClick
        ' Matches the CAD Enter key handler.
        gActiveCAD.ProcessEnterKey()
    End Sub

    Private Sub btnEscape_ItemClick(sender As Object, e As EventArgs) Handles btnEscape.ItemClick
        ' The Escape and Space buttons reuse the CAD key handlers, so each button behaves exactly
        ' like its key.
        CAD1_EscapeKey()
    End Sub

    Private Sub btnSpace_ItemClick(sender As Object, e As EventArgs) Handles btnSpace.ItemClick
        CAD1_SpaceBar()
    End Sub

End Class
