''' <summary>
''' Edits the graded pattern of one style in the CAD control CAD1. Loading reads the style's LAS
''' file. For grading type 4 it also copies the size range into the rule table, records a reference
''' point for each piece/size symbol, and lists the pieces in a tree. Each size lives on its own
''' layer, numbered size index + 50. Choosing a size isolates and unlocks that layer, and clicking a
''' piece in the tree explodes that piece's symbol for the size so the drawing tools become enabled.
''' bRegroupFlag marks an exploded piece, and ReGroupPattern is called before switching size or
''' piece, nesting, resetting or saving; it rebuilds the symbol from entities whose extended-data
''' code matches the piece and size. Toolbar and CAD events mostly put a command ID in
''' glCurrUserTool and hand off to TrackUndo, ProcessCameoCommands or ProcessZoomCommands.
''' </summary>
Public Class frmEdit
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' Starts True so handlers fired while the form is being filled, such as the size list change
    ''' and tree clicks, skip their work. Load clears it in Finally, so it drops even when loading
    ''' fails.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim bConstPoints As Boolean = True
    ''' <summary>
    ''' Set after a LAS save or DXF export and cleared only when a piece is ungrouped for editing. A
    ''' second save or export without a new ungroup exits early, and Save and DXF share this one
    ''' flag.
    ''' </summary>
    Dim bSavePatternFlag As Boolean = False
    ''' <summary>
    ''' Follows chkShowBase. When a non-base size is isolated, it decides whether the base-size
    ''' layer stays visible as a reference.
    ''' </summary>
    Dim bShowBaseSize As Boolean = False
    ''' <summary>
    ''' True only while btnReset clears the size selection, so the size-change handler skips its
    ''' base-size display step.
    ''' </summary>
    Dim bReset As Boolean = False
    Dim sSizeName As String = ""
    Dim sPieceName As String = ""
    Dim iLayerIndex As Integer = 0
    ''' <summary>
    ''' True while one piece's symbol is exploded for editing. It enables the drawing and transform
    ''' buttons and makes the size, tree, nest, reset and save handlers call ReGroupPattern first.
    ''' </summary>
    Dim bRegroupFlag As Boolean = False
    ''' <summary>
    ''' Reference point per piece (first index) and size (second index), recorded at load. The
    ''' ReNest branch moves symbols back to these points, and Load re-dimensions the array for
    ''' grading type 4.
    ''' </summary>
    Dim dpPatternPt(100, 20) As Point2d
    ''' <summary>
    ''' Raised around selections the code makes itself, so CAD1_OnSelectObject does not read object
    ''' properties for every symbol selected in bulk.
    ''' </summary>
    Dim bSelectAllFlag As Boolean = False
    Dim sHTMLName As String = ""
    Dim Nodx As TreeNode
    Dim RootNode As TreeNode
    Dim sNodeText As String = ""
    Dim sBodySide As String = ""
    ''' <summary>
    ''' Order matters here: the skin and the shared gActiveCAD reference are set before any CAD
    ''' work, and the drawing is cleared before LoadLAS. The size data must also exist before
    ''' GetPatternLocations looks up symbols named piece plus size.
    ''' </summary>
    Private Sub frmEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sFile As String
        Try
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            gActiveCAD = CAD1
            lblCmdLine = lblCmdLine
            lblCmdLine.Text = ""

            LoadEditControlArrays()

            GetPatternFilePath()

            ' File path is the folder from GetPatternFilePath, then the style number, then the
            ' shared extension.
            sFile = gsFilePath & udtStyle.StyleNum & gsFileExt
            CAD1.SetConstructionPoint(True)
            CAD1.SetHandlePoint(True)
            CAD1.SetPreviewMode(False)
            CAD1.PurgeErased()
            CAD1.UnloadUnusedSymbolDefinitions()
            CAD1.ClearDrawing()
            CAD1.RedrawTool()
            CAD1.SetAutoFocus(False)
            CAD1.InterceptCommand(True)
            CAD1.LoadLAS(sFile)
            CAD1.ZoomAllTool()
            ' Only grading type 4 builds the size list and records locations. Other types still
            ' get the tree, but dpPatternPt keeps its declared dimensions.
            If udtGlobal.GradingType = 4 Then
                LoadSizeRangeRecord()
                udtRuleTable.SizeCount = udtSizeRange.SizeCount
                ' ReDim takes an upper bound, so Sizes gets SizeCount + 1 slots, and this loop
                ' fills indices 0 to SizeCount - 1.
                ReDim udtRuleTable.Sizes(udtRuleTable.SizeCount)
                For i As Integer = 0 To udtSizeRange.SizeCount - 1
                    'load lstSizes: i = item, i = image index
                    lstSizes.Items.Add("Size " & udtSizeRange.Sizes(i), i)

                    udtRuleTable.Sizes(i) = udtSizeRange.Sizes(i)
                Next i
                udtRuleTable.iBaseSize = udtSizeRange.iBaseSize
                ' With no size selected, every size layer stays visible. bIsLoading is still True,
                ' so the change handler does no layer work.
                lstSizes.SelectedIndex = -1
                lstSizes.Focus()
                ' Both bounds are inclusive. For example, 5 pieces and 4 sizes give a 6 by 5
                ' array, which is one row and one column beyond what the loops use.
                ReDim dpPatternPt(udtPatterns.NumPieces, udtRuleTable.SizeCount)

                GetPatternLocations()
            End If

            tvPatterns.Nodes.Clear()
            For i As Integer = 0 To udtPatterns.NumPieces - 1
                SetPatternTree(i)
            Next i

            sbStyleNum.Caption = "Style Number: " & udtStyle.StyleNum
            sbPattern.Caption = ""

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub
    ''' <summary>
    ''' For each piece and size, selects the symbol named piece name + size text (piece "P" with
    ''' size "12" gives "P12") and takes the first selected one. GetPointBP then fills
    ''' dpPatternPt(i, j) from that symbol's point index 0, which is the home position ReNest
    ''' restores.
    ''' </summary>
    Private Sub GetPatternLocations()
        Dim bFlag As Boolean = False
        Dim lSym As Long = 0
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim sFName As String = ""
        Dim lNum As Integer = 0

        Try
            bSelectAllFlag = True
            For i = 0 To udtPatterns.NumPieces - 1
                For j = 0 To udtRuleTable.SizeCount - 1
                    sFName = udtPatterns.PieceNames(i) & udtRuleTable.Sizes(j)
                    lNum = CAD1.SelectSymbolsByName(sFName)
                    bFlag = CAD1.FirstSelected(lSym)
                    GetPointBP(lSym, 0, dpPatternPt(i, j))
                    ' Deselecting after every pair lets the next SelectSymbolsByName start from an
                    ' empty selection, so FirstSelected returns only that pair's symbol.
                    bFlag = CAD1.DeSelectAll
                Next j
            Next i
            bFlag = CAD1.DeSelectAll
            CAD1.RedrawTool()
            bSelectAllFlag = False
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub CAD1_DeSelectAllEvent() Handles CAD1.DeSelectAllEvent
        lblCmdLine.Text = ""
    End Sub
    Private Sub CAD1_Resize(sender As Object, e As EventArgs) Handles CAD1.Resize
        ' Rezooming is skipped while the main window is minimized.
        If frmMain.WindowState = FormWindowState.Minimized Then Exit Sub
        CAD1.ZoomAllTool()
    End Sub
    ''' <summary>
    ''' Command 2070 goes through TrackUndo only when something is selected. Otherwise the key just
    ''' redraws and clears the command line.
    ''' </summary>
    Private Sub CAD1_OnDeleteKey() Handles CAD1.DeleteKey, btnDelete.ItemClick
        If CAD1.IsAnythingSelected Then
            glCurrUserTool = 2070

            If glCurrUserTool > 0 Then TrackUndo()
        End If

        CAD1.RedrawTool()
        lblCmdLine.Text = ""
    End Sub
    Private Sub CAD1_OnDirectDistance(ByVal dDist As Double) Handles CAD1.DirectDistance
        ' The typed distance is divided by udtGlobal.dUnits before the CAD control uses it, e.g.
        ' 10 with dUnits 2 becomes 5.
        dDist = CDbl(dDist / udtGlobal.dUnits)
        CAD1.SetDirectDistancePoint(dDist)
    End Sub
    Private Sub CAD1_OnEnterKey() Handles CAD1.EnterKey, btnEnter.ItemClick
        CAD1.ProcessEnterKey()
    End Sub

    Private Sub CAD1_OnEscapeKey() Handles CAD1.EscapeKey, btnEscape.ItemClick
        Dim bFlag As Boolean

        If gbShowDocker Then frmDocker.Dispose()

        lblCmdLine.Text = ""
        ' The move-point command (2135, set by btnMovePt) clears the selection. Notches (2150) and
        ' text (2241) abort their running operation. Every tool is then cleared and glCurrUserTool
        ' reset to 0.
        Select Case glCurrUserTool
            Case 2135
                bFlag = CAD1.DeSelectAll
            Case 2150, 2241
                CAD1.AbortOperation()
        End Select

        CAD1.ClearCommand()
        CAD1.AbortTool()
        CAD1.RedrawTool()
        glCurrUserTool = 0
    End Sub
    ''' <summary>
    ''' Handles commands started inside the CAD control. IDs 2100 and 2101 are ignored, and 2270 to
    ''' 2273 are the zoom IDs the zoom buttons also use. Any other ID becomes both the current and
    ''' previous user tool, so Space can repeat it, and is started through TrackUndo.
    ''' </summary>
    Private Sub CAD1_OnNewCommand(ByVal CommandID As Long) Handles CAD1.NewCommand
        Select Case CommandID
            Case 2100, 2101

            Case 2270, 2271, 2272, 2273
                glCurrZoomTool = CommandID
                ProcessZoomCommands()

            Case Else
                glCurrUserTool = CommandID
                glPrevUserTool = glCurrUserTool
                TrackUndo()    'call the undo mechanism
        End Select
    End Sub
    Private Sub CAD1_OnNewCommandLine() Handles CAD1.NewCommandLine
        gsCmdLine = gActiveCAD.GetCommandLine()
        ' When the control's command line differs from the label, the next mouse message is
        ' ignored. The label changes only for non-empty text, which is shown in upper case.
        If gsCmdLine <> lblCmdLine.Text Then gActiveCAD.SetIgnoreNextMouseMessage(1)

        If gsCmdLine <> "" Then lblCmdLine.Text = gsCmdLine.ToUpper
    End Sub
    Private Sub CAD1_OnNewMessage() Handles CAD1.NewMessage
        CADNewMessage()
    End Sub
    Private Sub CAD1_OnSelectObject() Handles CAD1.SelectObjectEvent
        Try
            glPrevUserTool = glCurrUserTool
            gbSelectFlag = True
            ' Skipped while the code selects symbols in bulk.
            If Not bSelectAllFlag Then GetSelectedObjectProperties()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    Private Sub CAD1_OnSpaceBar() Handles CAD1.SpaceBar, btnSpace.ItemClick
        ' Space repeats the command held in glPrevUserTool. A value of 0 means there is nothing to
        ' repeat.
        glCurrUserTool = glPrevUserTool
        If glCurrUserTool > 0 Then TrackUndo()
    End Sub
    Private Sub CAD1_OnToolComplete(ByVal CmdID As Long) Handles CAD1.ToolComplete
        Select Case CmdID
            ' Command 2139 purges erased entities before the shared completion handling runs.
            Case 2139
                gActiveCAD.PurgeErased()
        End Select

        CADToolComplete(CmdID)
    End Sub
    Private Sub CAD1_OnUserToolLButtonDown(ByVal X As Double, ByVal Y As Double) Handles CAD1.UserToolLButtonDown
        CADMouseDown(X, Y)
    End Sub
    ''' <summary>
    ''' Each drawing button puts its command ID in glCurrUserTool and starts it through TrackUndo.
    ''' These buttons are enabled only while a piece is exploded.
    ''' </summary>
    Private Sub btnLine_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLine.ItemClick
        glCurrUserTool = 2120

        TrackUndo()
    End Sub
    Private Sub btnArc_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArc.ItemClick
        glCurrUserTool = 2004

        TrackUndo()
    End Sub
    Private Sub btnText_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnText.ItemClick
        glCurrUserTool = 2241

        TrackUndo()
    End Sub
    Private Sub btnCopy_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.ItemClick
        glCurrUserTool = 2035
        TrackUndo()
    End Sub
    Private Sub btnIntersect_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIntersect.ItemClick
        glCurrUserTool = 2110

        TrackUndo()
    End Sub
    Private Sub btnMovePt_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMovePt.ItemClick

        glCurrUserTool = 2135

        ' Move point starts the CAD tool directly, without TrackUndo. Escape checks its ID 2135 to
        ' clear the selection.
        gActiveCAD.MovePointTool()
        gActiveCAD.RedrawTool()
    End Sub
    Private Sub btnRotate_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRotate.ItemClick
        glCurrUserTool = 2190

        TrackUndo()
    End Sub
    Private Sub btnNotches_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNotches.ItemClick

        glCurrUserTool = 2150

        TrackUndo()
    End Sub
    Private Sub btnSymbols_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSymbols.ItemClick

        glCurrUserTool = 2182

        TrackUndo()
    End Sub
    ''' <summary>
    ''' Regroups any exploded piece, shows all size layers, then clears the size list. Clearing the
    ''' list fires lstSizes_SelectedIndexChanged, which unlocks every layer, and bReset stops it
    ''' from re-hiding the base layer.
    ''' </summary>
    Private Sub btnReset_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReset.ItemClick
        If bRegroupFlag Then Call ReGroupPattern()

        bReset = True

        For i As Integer = 0 To udtRuleTable.SizeCount - 1
            CAD1.SetLayerDisplay(i + 50, True)
        Next

        CAD1.RedrawTool()
        lstSizes.SelectedIndex = -1
        sbPattern.Caption = ""
        bReset = False

        ' Edit tools follow bRegroupFlag, which ReGroupPattern clears.
        btnLine.Enabled = bRegroupFlag
        btnArc.Enabled = bRegroupFlag
        btnText.Enabled = bRegroupFlag
        btnCopy.Enabled = bRegroupFlag
        btnIntersect.Enabled = bRegroupFlag
        btnMirror.Enabled = bRegroupFlag
        btnMovePt.Enabled = bRegroupFlag
        btnNotches.Enabled = bRegroupFlag
        btnSymbols.Enabled = bRegroupFlag
        btnTM.Enabled = bRegroupFlag
        btnFlipH.Enabled = bRegroupFlag
        btnFlipV.Enabled = bRegroupFlag
        btnRotate.Enabled = bRegroupFlag
        btnScale.Enabled = bRegroupFlag

        ' Labels return only while the caption reads "UnNest", meaning the symbols sit at their
        ' recorded positions.
        If btnNest.Caption = "UnNest" Then
            btnLabels.Enabled = True
        End If
    End Sub
    Private Sub btnSave_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSave.ItemClick
        ' Evaluation mode stops here. In retail mode, a save already made since the last ungroup
        ' is skipped.
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Case True
                If bSavePatternFlag Then Exit Sub
        End Select

        ' The exploded piece is rebuilt into its symbol and every size layer is displayed before
        ' the drawing is written.
        If bRegroupFlag Then Call ReGroupPattern()

        For i As Integer = 0 To udtRuleTable.SizeCount - 1
            CAD1.SetLayerDisplay(i + 50, True)
        Next

        CAD1.RedrawTool()

        ' The style is marked as grading type 4 before saving.
        udtGlobal.GradingType = 4

        GetPatternFilePath()
        gsSaveFile = gsFilePath & udtStyle.StyleNum & gsFileExt
        CAD1.SaveLAS(gsSaveFile)

        sMsg = "Style " & udtStyle.StyleNum & " has been saved."
        iResponse = CustomBox(sMsg, 1)
        bSavePatternFlag = True
    End Sub
    ''' <summary>
    ''' Uses the same gate and preparation as Save but writes style number + ".dxf" in the same
    ''' folder. Because bSavePatternFlag is shared, after either save the other also exits until a
    ''' piece is ungrouped again.
    ''' </summary>
    Private Sub btnDXF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDXF.ItemClick
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Case True
                If bSavePatternFlag Then Exit Sub
        End Select

        If bRegroupFlag Then Call ReGroupPattern()

        For i As Integer = 0 To udtRuleTable.SizeCount - 1
            CAD1.SetLayerDisplay(i + 50, True)
        Next

        CAD1.RedrawTool()

        udtGlobal.GradingType = 4

        GetPatternFilePath()

        gsSaveFile = gsFilePath & udtStyle.StyleNum & ".dxf"
        CAD1.SaveDXF(gsSaveFile)

        sMsg = "Style " & udtStyle.StyleNum & " has been saved as a .DXF formatted file."
        iResponse = CustomBox(sMsg, 1)
        bSavePatternFlag = True
    End Sub
    Private Sub btnHelp_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHelp.ItemClick
        'Show the CAD Help manager
        frmHelp.Show()
    End Sub
    Private Sub btnDone_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDone.ItemClick

        ' The form is disposed first, then gsFormFlag tells ShowForm to open the welcome form.
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub
    Private Sub btnZoomAll_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoomAll.ItemClick
        gActiveCAD.ZoomAllTool()
        gActiveCAD.RedrawTool()

        lblCmdLine.Text = ""
    End Sub
    Private Sub btnZoomWindow_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoomWindow.ItemClick
        glCurrZoomTool = 2273
        ProcessZoomCommands()
    End Sub
    Private Sub btnConstPts_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConstPts.ItemClick
        ' The new state is the inverse of the control's current construction-point setting, and
        ' handle points follow the same value.
        bConstPoints = Not CAD1.GetConstructionPoint()
        CAD1.SetConstructionPoint(bConstPoints)
        CAD1.SetHandlePoint(bConstPoints)
        CAD1.RedrawTool()
    End Sub
    Private Sub btnUndo_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUndo.ItemClick
        glCurrUserTool = 2163
        TrackUndo()    'call the undo mechanism
    End Sub
    ''' <summary>
    ''' Adds a root node for piece i with two detail children. All three nodes carry i in Tag, so
    ''' clicking any of them selects that piece in tvPatterns_NodeMouseClick.
    ''' </summary>
    Private Sub SetPatternTree(ByVal i As Integer)

        RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        RootNode.Tag = i
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = i

        ' Codes 0, 1 and 2 map to Right, Left and Both. Any other value leaves sBodySide as the
        ' previous piece set it, because it is a field.
        Select Case udtPatterns.BodySide(i)
            Case 0
                sBodySide = "Right"
            Case 1
                sBodySide = "Left"
            Case 2
                sBodySide = "Both"
        End Select
        Nodx = RootNode.Nodes.Add("Body Side: " & sBodySide)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = i

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        chkShowDetails.Enabled = True
    End Sub
    ''' <summary>
    ''' With a size selected, its layer (size 3 gives layer 53) is shown, unlocked and made current
    ''' with that size's color. Every other size layer is locked, and hidden if it holds data.
    ''' Clearing the selection shows and unlocks all size layers and sets black as the current
    ''' color.
    ''' </summary>
    Private Sub lstSizes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstSizes.SelectedIndexChanged
        Dim lIndex As Integer = 0

        If Not bIsLoading Then

            ' ReGroupPattern finds entities by giEditSizeLayer, so it must run before the new
            ' selection overwrites that index.
            If bRegroupFlag Then Call ReGroupPattern()

            If lstSizes.SelectedIndex <> -1 Then
                giEditSizeLayer = lstSizes.SelectedIndex

                sSizeName = lstSizes.Text

                For lIndex = 0 To udtRuleTable.SizeCount - 1
                    If lIndex = giEditSizeLayer Then 'display only the selected layer
                        CAD1.SetLayerDisplay(lIndex + 50, True)
                        CAD1.SetLayer(-1, giEditSizeLayer + 50)
                        CAD1.SetLayerLock(giEditSizeLayer + 50, False)
                        CAD1.SetColor(-1, udtSizeRange.Colors(giEditSizeLayer))
                    Else
                        If CAD1.GetLayerHasData(lIndex + 50) Then
                            CAD1.SetLayerDisplay(lIndex + 50, False)
                        End If
                        CAD1.SetLayerLock(lIndex + 50, True)
                    End If
                Next lIndex

                ' Labels and Nest are unavailable while one size is isolated.
                btnLabels.Enabled = False
                btnNest.Enabled = False

            Else
                For lIndex = 0 To udtRuleTable.SizeCount - 1
                    CAD1.SetLayerDisplay(lIndex + 50, True)
                    CAD1.SetLayerLock(lIndex + 50, False)
                    CAD1.SetColor(-1, Color.Black)
                Next
                btnLabels.Enabled = True
                btnNest.Enabled = True
            End If


            ' When a non-base size is isolated, the base-size layer follows chkShowBase so it can
            ' be overlaid. The step is skipped during Reset and when the base size itself is
            ' selected, so the base layer is not hidden then.
            If Not bReset And giEditSizeLayer <> udtRuleTable.iBaseSize Then
                CAD1.SetLayerDisplay(udtRuleTable.iBaseSize + 50, bShowBaseSize)

            End If
            CAD1.RedrawTool()
        End If

        ' Tool states are refreshed even during loading, from whatever bRegroupFlag holds.
        btnLine.Enabled = bRegroupFlag
        btnArc.Enabled = bRegroupFlag
        btnText.Enabled = bRegroupFlag
        btnCopy.Enabled = bRegroupFlag
        btnIntersect.Enabled = bRegroupFlag
        btnMirror.Enabled = bRegroupFlag
        btnMovePt.Enabled = bRegroupFlag
        btnNotches.Enabled = bRegroupFlag
        btnSymbols.Enabled = bRegroupFlag
        btnTM.Enabled = bRegroupFlag
        btnFlipH.Enabled = bRegroupFlag
        btnFlipV.Enabled = bRegroupFlag
        btnRotate.Enabled = bRegroupFlag
        btnScale.Enabled = bRegroupFlag
    End Sub
    ''' <summary>
    ''' The caption acts as a two-state switch. "UnNest" spreads every piece/size symbol out with
    ''' ExplodedGradedNest and becomes "ReNest". "ReNest" moves each symbol back to the location
    ''' recorded at load and becomes "UnNest".
    ''' </summary>
    Private Sub btnNest_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNest.ItemClick
        Dim bFlag As Boolean = False
        Dim lSym As Long = 0
        Dim sPt As Point2d
        Dim sFName As String = ""
        Dim lNum As Integer = 0
        Dim lStart As Integer = 0
        Dim lEnd As Integer = 0

        If btnNest.Caption = "UnNest" Then
            If bRegroupFlag Then Call ReGroupPattern()
            Call ExplodedGradedNest()

            gActiveCAD.ZoomAllTool()
            btnNest.Caption = "ReNest"
            btnLabels.Enabled = False
        ElseIf btnNest.Caption = "ReNest" Then
            'Reset pattern to the original location
            If bRegroupFlag Then ReGroupPattern()
            bSelectAllFlag = True

            bFlag = gActiveCAD.DeSelectAll()

            For lStart = 0 To udtPatterns.NumPieces - 1
                For lEnd = 0 To udtRuleTable.SizeCount - 1
                    sFName = udtPatterns.PieceNames(lStart) & udtRuleTable.Sizes(lEnd)
                    lNum = gActiveCAD.SelectSymbolsByName(sFName)
                    bFlag = gActiveCAD.FirstSelected(lSym)
                    ' The symbol's current point 0 is the move base, so MoveSelected shifts the
                    ' symbol until that point lands on dpPatternPt(lStart, lEnd).
                    gActiveCAD.GetPoint(lSym, 0, sPt.X, sPt.Y)
                    ' Nothing is moved when no symbol carries that name.
                    If gActiveCAD.IsAnythingSelected Then
                        gActiveCAD.MoveSelected(sPt.X, sPt.Y, dpPatternPt(lStart, lEnd).X, dpPatternPt(lStart, lEnd).Y)
                    End If
                    bFlag = gActiveCAD.DeSelectAll
                Next lEnd
            Next lStart

            gActiveCAD.ZoomAllTool()
            bSelectAllFlag = False
            bRegroupFlag = False
            btnNest.Caption = "UnNest"
            btnLabels.Enabled = True
        End If

        btnLine.Enabled = bRegroupFlag
        btnArc.Enabled = bRegroupFlag
        btnText.Enabled = bRegroupFlag
        btnCopy.Enabled = bRegroupFlag
        btnIntersect.Enabled = bRegroupFlag
        btnMirror.Enabled = bRegroupFlag
        btnMovePt.Enabled = bRegroupFlag
        btnNotches.Enabled = bRegroupFlag
        btnSymbols.Enabled = bRegroupFlag
        btnTM.Enabled = bRegroupFlag
        btnFlipH.Enabled = bRegroupFlag
        btnFlipV.Enabled = bRegroupFlag
        btnRotate.Enabled = bRegroupFlag
        btnScale.Enabled = bRegroupFlag
        lblCmdLine.Text = ""
    End Sub
    Private Sub chkShowBase_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowBase.CheckedChanged
        bShowBaseSize = chkShowBase.Checked

        ' The base layer is locked whether it is shown or hidden, so it serves only as a
        ' reference.
        CAD1.SetLayerDisplay(udtRuleTable.iBaseSize + 50, bShowBaseSize)
        CAD1.SetLayerLock(udtRuleTable.iBaseSize + 50, True)
        CAD1.RedrawTool()
    End Sub

    Private Sub btnLabels_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLabels.ItemClick
        frmLabels.ShowDialog()
    End Sub
    Private Sub btnBack_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBack.ItemClick
        ' The form is disposed, then frmEditSetup is shown as an MDI child of frmMain.
        Me.Dispose()
        frmEditSetup.MdiParent = frmMain
        frmEditSetup.Show()
    End Sub
    Private Sub btnFlipH_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFlipH.ItemClick
        ' Flip, mirror, scale and btnTM go through ProcessCameoCommands instead of TrackUndo.
        glCurrUserTool = 2083

        ProcessCameoCommands()
    End Sub
    Private Sub btnFlipV_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFlipV.ItemClick
        glCurrUserTool = 2089

        ProcessCameoCommands()
    End Sub
    Private Sub btnMirror_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMirror.ItemClick
        glCurrUserTool = 2133

        ProcessCameoCommands()
    End Sub
    Private Sub btnScale_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScale.ItemClick
        glCurrUserTool = 2229
        ProcessCameoCommands()
    End Sub
    Private Sub btnZoomIn_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoomIn.ItemClick
        glCurrZoomTool = 2271

        ProcessZoomCommands()
    End Sub
    Private Sub btnZoomOut_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoomOut.ItemClick
        glCurrZoomTool = 2272

        ProcessZoomCommands()
    End Sub
    Private Sub btnTM_ItemClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnTM.ItemClick
        glCurrUserTool = 2242

        ProcessCameoCommands()
    End Sub
    Private Sub btnStyleText_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnStyleText.ItemClick
        frmPrintSettings.ShowDialog()
    End Sub
    Private Sub btnGroup_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGroup.ItemClick
        GroupStyleText()
    End Sub
    Private Sub btnUngroup_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnUngroup.ItemClick
        UnGroupStyleText()
    End Sub
    Private Sub chkShowDetails_Click(sender As Object, e As EventArgs) Handles chkShowDetails.CheckedChanged
        Select Case chkShowDetails.Checked
            Case True
                tvPatterns.ExpandAll()
            Case Else
                tvPatterns.CollapseAll()
        End Select
    End Sub
    Private Sub btnSelect_CheckedChanged(sender As Object, e As System.EventArgs) Handles btnSelect.CheckedChanged
        Dim bState As Boolean = btnSelect.Checked

        ' The checked state switches the CAD control's add-to-selection mode.
        gActiveCAD.SetAddToSelection(bState)

    End Sub
    Private Sub cbPan_CheckedChanged(sender As Object, e As EventArgs) Handles btnPan.CheckedChanged
        Dim bState As Boolean = btnPan.Checked

        ' Checking starts auto pan. Unchecking clears the command, aborts the tool and empties the
        ' command line.
        If bState Then gActiveCAD.AutoPanTool()
        If Not bState Then
            CAD1.ClearCommand()
            CAD1.AbortTool()
            CAD1.RedrawTool()
            lblCmdLine.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Walks every entity from First to Next and selects those on displayed layers whose first
    ''' extended-data value starts with a four-digit code. The code joins piece number + 10 and size
    ''' index + 50: piece 2, size 3 gives "12" &amp; "53" = 1253, so a value of 125301 matches. The
    ''' selection becomes a symbol named sPieceName + size text on the size layer.
    ''' </summary>
    Private Sub ReGroupPattern()
        Dim bFlag As Boolean = False
        Dim sFName As String = ""
        Dim lColor As Long = 0
        Dim lSym As Long = 0
        Dim lCurrentLayer As Long = 0
        Dim lIndx As Integer = 0

        Try
            bSelectAllFlag = True
            gActiveCAD.PurgeErased()
            gActiveCAD.UnloadUnusedSymbolDefinitions()
            ' Deselecting first means only entities chosen by the walk go into the new symbol.
            bFlag = gActiveCAD.DeSelectAll()
            bFlag = gActiveCAD.First(lSym)
            While bFlag
                lCurrentLayer = gActiveCAD.GetLayerIndex(lSym)
                If gActiveCAD.GetLayerDisplay(lCurrentLayer) Then
                    lColor = gActiveCAD.GetXData(lSym, 0)
                    ' Values shorter than four digits cannot hold the code and are skipped.
                    If Len(CStr(lColor)) > 3 Then
                        lIndx = CInt(Mid(CStr(lColor), 1, 4))
                        If lIndx = CInt(CStr(giEditPieceNum + 10) & CStr(giEditSizeLayer + 50)) Then
                            gActiveCAD.SetSelected(lSym, True)
                        End If
                    End If
                End If
                bFlag = gActiveCAD.Next(lSym)
            End While

            If gActiveCAD.IsAnythingSelected() Then
                CAD1.SetLayer(-1, giEditSizeLayer + 50)
                sFName = sPieceName & udtRuleTable.Sizes(giEditSizeLayer)
                ' sPieceName comes from the last UngroupSelectedPattern, so the symbol gets back
                ' the name it had before exploding. ReNest and later selections by name can then
                ' find it again.
                bFlag = gActiveCAD.SymbolCreateAutoRefPoint(sFName)

                ' Clears DoNotExplode on the new definition, as UngroupSelectedPattern does before
                ' exploding.
                gActiveCAD.SetDoNotExplodeDef(sFName, False)

            End If
            ' Cleared even when nothing matched, so later handlers do not regroup again.
            bRegroupFlag = False
            gActiveCAD.RedrawTool()

            btnLine.Enabled = bRegroupFlag
            btnArc.Enabled = bRegroupFlag
            btnText.Enabled = bRegroupFlag
            btnCopy.Enabled = bRegroupFlag
            btnIntersect.Enabled = bRegroupFlag
            btnMirror.Enabled = bRegroupFlag
            btnMovePt.Enabled = bRegroupFlag
            btnNotches.Enabled = bRegroupFlag
            btnSymbols.Enabled = bRegroupFlag
            btnTM.Enabled = bRegroupFlag
            btnFlipH.Enabled = bRegroupFlag
            btnFlipV.Enabled = bRegroupFlag
            btnRotate.Enabled = bRegroupFlag
            btnScale.Enabled = bRegroupFlag

            If btnNest.Caption = "UnNest" Then
                btnLabels.Enabled = True
            End If
            bSelectAllFlag = False
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Any exploded piece is regrouped first, while giEditPieceNum still names it. The clicked
    ''' node's Tag then becomes the piece index, and that piece is exploded.
    ''' </summary>
    Private Sub tvPatterns_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvPatterns.NodeMouseClick
        Try
            If bIsLoading Then Exit Sub
            bSelectAllFlag = True
            If bRegroupFlag Then Call ReGroupPattern()
            giEditPieceNum = e.Node.Tag
            Call UngroupSelectedPattern()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Explodes the chosen piece's symbol so its entities can be edited directly. Grading type 1
    ''' uses the bare piece name. Other types need a selected size and use piece name + size text;
    ''' otherwise the name stays empty.
    ''' </summary>
    Private Sub UngroupSelectedPattern()
        Dim sFName As String = ""
        Dim lColor As Long = 0
        Dim bFlag As Boolean = False
        Dim lNum As Integer = 0

        sPieceName = udtPatterns.PieceNames(giEditPieceNum)

        Select Case udtGlobal.GradingType
            Case 1
                sFName = sPieceName
            Case Else
                If lstSizes.SelectedIndex <> -1 Then
                    sFName = sPieceName & udtRuleTable.Sizes(giEditSizeLayer)
                End If
        End Select

        lNum = gActiveCAD.SelectSymbolsByName(sFName)

        ' Only when a symbol matched is the piece marked exploded, the labels disabled and the
        ' status bar updated. With no match, bRegroupFlag keeps its value.
        If lNum > 0 Then
            If gActiveCAD.IsAnythingSelected Then
                gActiveCAD.SetDoNotExplodeDef(sFName, False)

                gActiveCAD.ExplodeTool()
                gActiveCAD.UnloadUnusedSymbolDefinitions()
                gActiveCAD.PurgeErased()
                ' New entities go to the current size's layer.
                gActiveCAD.SetLayer(-1, giEditSizeLayer + 50)
            End If

            sbPattern.Caption = "Pattern: " & sPieceName & " Size " & udtRuleTable.Sizes(giEditSizeLayer)
            bRegroupFlag = True
            btnLabels.Enabled = False
        End If
        btnLine.Enabled = bRegroupFlag
        btnArc.Enabled = bRegroupFlag
        btnText.Enabled = bRegroupFlag
        btnCopy.Enabled = bRegroupFlag
        btnIntersect.Enabled = bRegroupFlag
        btnMirror.Enabled = bRegroupFlag
        btnMovePt.Enabled = bRegroupFlag
        btnNotches.Enabled = bRegroupFlag
        btnSymbols.Enabled = bRegroupFlag
        btnTM.Enabled = bRegroupFlag
        btnFlipH.Enabled = bRegroupFlag
        btnFlipV.Enabled = bRegroupFlag
        btnRotate.Enabled = bRegroupFlag
        btnScale.Enabled = bRegroupFlag
        gActiveCAD.RedrawTool()

        lblCmdLine.Text = ""
        ' An edit is now pending, so the next Save or DXF export is allowed again.
        bSavePatternFlag = False
        bSelectAllFlag = False
    End Sub
    ''' <summary>
    ''' For each piece and size, zooms to all entities and reads the zoom box with GetCurrentZoomBP.
    ''' The target is (nPt.X + 1, 0), e.g. nPt.X of 40 gives (41, 0), and the symbol's point 0 is
    ''' moved there. The box is re-read on every pass, so each target comes from a layout that
    ''' already includes the symbols moved before it.
    ''' </summary>
    Private Sub ExplodedGradedNest()
        Dim bFlag As Boolean = False
        Dim lSym As Long = 0
        Dim sPt As Point2d
        Dim mPt As Point2d
        Dim nPt As Point2d
        Dim sFName As String = ""
        Dim lStart As Integer = 0
        Dim lEnd As Integer = 0
        Dim lColCount As Integer = 0

        For lStart = 0 To udtPatterns.NumPieces - 1
            For lEnd = 0 To udtRuleTable.SizeCount - 1
                sFName = udtPatterns.PieceNames(lStart) & udtRuleTable.Sizes(lEnd)

                'determine the current zoom area so we can work within it
                bFlag = gActiveCAD.SelectAll()
                gActiveCAD.ZoomSelectedTool()
                GetCurrentZoomBP(mPt, nPt)

                nPt.X = nPt.X + 1
                mPt.X = nPt.X
                mPt.Y = 0

                bFlag = gActiveCAD.DeSelectAll
                lColCount = gActiveCAD.SelectSymbolsByName(sFName)
                bFlag = gActiveCAD.FirstSelected(lSym) 'select the first one to set it up

                ' The first selected symbol supplies the base point, and MoveSelected shifts the
                ' whole selection by the same offset.
                gActiveCAD.GetPoint(lSym, 0, sPt.X, sPt.Y)
                If gActiveCAD.IsAnythingSelected Then
                    gActiveCAD.MoveSelected(sPt.X, sPt.Y, mPt.X, mPt.Y)
                End If
                bFlag = gActiveCAD.DeSelectAll
            Next lEnd
        Next lStart
    End Sub
End Class
