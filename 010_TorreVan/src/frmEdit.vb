' Shows one style's pattern pieces in a CAD control so the user can edit and save them, one piece
' at a time. Load opens the style's LAS file, points the shared gActiveCAD at this form's control
' and lists each piece in the tree. A tree click explodes the chosen piece's symbol and turns on
' the drawing buttons through bRegroupFlag. ReGroupPattern rebuilds that symbol from the piece's
' entities before another piece, a reset or a save. The CAD events and tool buttons store a tool
' ID in glCurrUserTool and pass it to shared routines such as TrackUndo, ProcessCameoCommands and
' ProcessZoomCommands.
Imports CADEngine.NET
Imports DevExpress.XtraBars


Public Class frmEdit
    Dim sMsg As String = ""
    Dim iResponse As Integer
    ''' <summary>
    ''' Stays True until Load finishes, so tree clicks raised while the tree is filled are ignored.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim bConstPoints As Boolean = True
    ''' <summary>
    ''' Set after a LAS or DXF save and cleared by a tree click, so a second save does nothing until
    ''' another piece has been opened.
    ''' </summary>
    Dim bSavePatternFlag As Boolean = False
    Dim bShowBaseSize As Boolean = False
    Dim bReset As Boolean = False
    Dim sSizeName As String = ""
    Dim sPieceName As String = ""
    Dim lELayer As Long = -1
    ''' <summary>
    ''' True while one piece is exploded into loose entities; it also drives the Enabled state of
    ''' the drawing buttons.
    ''' </summary>
    Dim bRegroupFlag As Boolean = False
    Dim dpPatternPt(100) As Point2d
    ''' <summary>
    ''' Set around bulk selection in the tree click and ReGroupPattern so CAD1_OnSelectObject skips
    ''' the property lookup for each selected entity.
    ''' </summary>
    Dim bSelectAllFlag As Boolean = False
    Dim sHTMLName As String = ""
    Dim Nodx As TreeNode
    Dim RootNode As TreeNode
    Dim sNodeText As String = ""
    Dim sBodySide As String = ""

    Private Sub frmEdit_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim sFile As String
        Dim i As Integer

        Try
            ' The Finally block resets this even when loading throws, so the tree does not stay
            ' locked.
            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' Shared module routines act on gActiveCAD, so they must point at this form's control
            ' before any of them runs.
            gActiveCAD = Me.CAD1

            Call LoadEditControlArrays()

            'Set the file to extract the style
            Call GetPatternFilePath()

            sFile = gsFilePath & gsClientNames(0) & gsFileExt

            gActiveCAD.SetConstructionPoint(True)
            gActiveCAD.SetHandlePoint(True)
            gActiveCAD.SetPreviewMode(False)
            gActiveCAD.PurgeErased()
            gActiveCAD.UnloadUnusedSymbolDefinitions()
            ' The drawing is purged and cleared before LoadLAS so nothing from an earlier session
            ' stays in the control.
            gActiveCAD.ClearDrawing()
            gActiveCAD.InterceptCommand(True)
            gActiveCAD.RedrawTool()
            gActiveCAD.LoadLAS(sFile)

            gActiveCAD.ZoomAllTool()

            tvPatterns.Nodes.Clear()

            ' Adds one root node per piece, using indexes 0 through NumPieces - 1.
            For i = 0 To udtPatterns.NumPieces - 1
                SetPatternTree(i)
            Next i

            sbStyleNum.Caption = "Style Number: " & udtStyle.StyleNum
            sbClient.Caption = "Client: " & gsClientNames(0)
            sbPattern.Caption = ""

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        Finally
            bIsLoading = False

        End Try

    End Sub

    Private Sub CAD1_DeSelectAllEvent() Handles CAD1.DeSelectAllEvent

        lblCmdLine.Text = ""

    End Sub

    Private Sub CAD1_Resize(sender As Object, e As EventArgs) Handles CAD1.Resize

        ' Zooming is skipped while the main window is minimized.
        If frmMain.WindowState = FormWindowState.Minimized Then
        Else
            Call CAD1.ZoomAllTool()
        End If

    End Sub

    Private Sub CAD1_OnDeleteKey() Handles CAD1.DeleteKey, btnDelete.ItemClick

        ' Deletion only goes through TrackUndo when something is selected. btnDelete.ItemClick is
        ' also handled by btnDelete_ItemClick, so a button click also runs ProcessCameoCommands.
        If CAD1.IsAnythingSelected Then
            glCurrUserTool = 2070
            If glCurrUserTool > 0 Then Call TrackUndo()
        End If
        lblCmdLine.Text = ""

    End Sub

    Private Sub CAD1_OnDirectDistance(ByVal dDist As Double) Handles CAD1.DirectDistance

        ' Turns the typed distance into drawing units. For example, with dUnits = 2 an entry of 10
        ' is passed on as 5.
        dDist = dDist / udtGlobal.dUnits
        Call gActiveCAD.SetDirectDistancePoint(dDist)

    End Sub

    Private Sub CAD1_OnEnterKey() Handles CAD1.EnterKey, btnEnter.ItemClick

        Call gActiveCAD.ProcessEnterKey()

    End Sub

    Private Sub CAD1_OnEscapeKey() Handles CAD1.EscapeKey, btnEscape.ItemClick

        Dim bTest As Boolean

        ' Closes the docker form if it is showing before the running tool is cancelled.
        If gbShowDocker = True Then
            frmDocker.Dispose()
        End If

        lblCmdLine.Text = ""

        ' Tool 2135, set by btnMovePt, needs the selection cleared. Tools 2150 and 2241 (notches
        ' and text) need their operation aborted before the shared teardown.
        Select Case glCurrUserTool

            Case 2135
                bTest = CAD1.DeSelectAll

            Case 2150, 2241
                Call gActiveCAD.AbortOperation()

        End Select

        Call gActiveCAD.ClearCommand()
        Call gActiveCAD.AbortTool()
        Call gActiveCAD.RedrawTool()
        ' Resetting to 0 means a following space bar repeats glPrevUserTool instead.
        glCurrUserTool = 0

    End Sub

    Private Sub CAD1_OnNewCommand(ByVal CommandID As Long) Handles CAD1.NewCommand


        Select Case CommandID

            ' These IDs go to ProcessZoomCommands as glCurrZoomTool, the same path btnZoomIn and
            ' btnZoomOut use. They leave glCurrUserTool untouched.
            Case 2270, 2271, 2272, 2273
                glCurrZoomTool = CommandID
                Call ProcessZoomCommands()

            Case Else
                glCurrUserTool = CommandID
                ' Saving the ID as the previous tool too lets the space bar repeat it later.
                glPrevUserTool = glCurrUserTool
                Call TrackUndo()

        End Select

    End Sub

    Private Sub CAD1_OnNewCommandLine() Handles CAD1.NewCommandLine

        gsCmdLine = gActiveCAD.GetCommandLine

        ' When the prompt text has changed, the control is asked to ignore the next mouse message.
        If gsCmdLine <> lblCmdLine.Text Then
            Call gActiveCAD.SetIgnoreNextMouseMessage(1%)
        End If

        ' An empty command line leaves the old label text in place. Escape, pan-off and deselect
        ' clear it instead.
        If gsCmdLine <> "" Then
            lblCmdLine.Text = gsCmdLine.ToUpper()
        End If

    End Sub

    Private Sub CAD1_OnNewMessage() Handles CAD1.NewMessage

        Call CADNewMessage()

    End Sub

    Private Sub CAD1_OnSelectObject() Handles CAD1.SelectObjectEvent

        glPrevUserTool = glCurrUserTool
        gbSelectFlag = True

        If bSelectAllFlag = False Then
            Call GetSelectedObjectProperties()
        End If

    End Sub

    Private Sub CAD1_OnSpaceBar() Handles CAD1.SpaceBar, btnSpace.ItemClick

        ' Repeats the last tool. If glPrevUserTool is 0, nothing is started.
        glCurrUserTool = glPrevUserTool
        If glCurrUserTool > 0 Then Call TrackUndo()

    End Sub

    Private Sub CAD1_OnToolComplete(ByVal CmdID As Long) Handles CAD1.ToolComplete

        Select Case CmdID

            ' After tool 2139 the erased entities are purged before the shared completion handling
            ' runs.
            Case 2139
                gActiveCAD.PurgeErased()

        End Select

        Call CADToolComplete(CmdID)

    End Sub

    Private Sub CAD1_OnUserToolLButtonDown(ByVal X As Double, ByVal Y As Double) Handles CAD1.UserToolLButtonDown


        Call CADMouseDown(X, Y)

    End Sub

    Private Sub btnSave_ItemClick(sender As Object, e As EventArgs) Handles btnSave.ItemClick

        Dim bFlag As Boolean = True

        Try
            ' A gbRetailMode of 0 blocks the export with a message. The save branch runs only when
            ' gbRetailMode equals bFlag (True).
            Select Case gbRetailMode

                Case 0
                    sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub

                Case bFlag

                    If bSavePatternFlag = True Then Exit Sub

                    ' Regroups the open piece first so the file stores it as a symbol again rather
                    ' than as loose entities.
                    If bRegroupFlag = True Then
                        Call ReGroupPattern()
                    End If

                    gActiveCAD.RedrawTool()

                    udtGlobal.ModuleType = 5

                    Call GetPatternFilePath()

                    ' gsClientNames(0) already holds the file name StyleNum_Client, so the pattern is
                    ' saved back to the file Load read.
                    gsSaveFile = gsFilePath & gsClientNames(0) & gsFileExt

                    ' The file is saved to the same path Load read it from.
                    Call gActiveCAD.SaveLAS(gsSaveFile)

                    sMsg = "Style " & udtStyle.StyleNum & " has been saved."
                    iResponse = CustomBox(sMsg, 1)

                    bSavePatternFlag = True

            End Select

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    Private Sub btnDXF_ItemClick(sender As Object, e As EventArgs) Handles btnDXF.ItemClick

        Dim bFlag As Boolean = True

        Try
            Select Case gbRetailMode

                Case 0
                    sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub

                Case bFlag

                    ' This shares bSavePatternFlag with the LAS save, so after either export the
                    ' other also exits until a tree click.
                    If bSavePatternFlag = True Then Exit Sub

                    If bRegroupFlag = True Then
                        Call ReGroupPattern()
                    End If

                    gActiveCAD.RedrawTool()

                    udtGlobal.ModuleType = 5

                    Call GetPatternFilePath()

                    ' Uses the same base name as the LAS file, with the .dxf extension.
                    gsSaveFile = gsFilePath & gsClientNames(0) & ".dxf"

                    Call gActiveCAD.SaveDXF(gsSaveFile)

                    sMsg = "Style " & udtStyle.StyleNum & " has been saved as a .DXF formatted file."
                    iResponse = CustomBox(sMsg, 1)

                    bSavePatternFlag = True

            End Select

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    Private Sub btnHelp_ItemClick(sender As Object, e As EventArgs) Handles btnHelp.ItemClick

        frmHelp.Show()

    End Sub

    Private Sub btnDone_ItemClick(sender As Object, e As EventArgs) Handles btnDone.ItemClick

        ' The form is disposed before ShowForm opens the welcome form named in gsFormFlag.
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        Call ShowForm()

    End Sub

    Private Sub SetPatternTree(i As Integer)

        RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper())
        ' Every node of a piece carries the piece index as its Tag, so clicking a child node opens
        ' the same piece.
        RootNode.Tag = i
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = i

        ' For a BodySide other than 0, 1 or 2, sBodySide keeps the value from the previous piece,
        ' because it is a form field.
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

    Private Sub tvPatterns_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tvPatterns.NodeMouseClick

        Dim sHit As String = ""
        Dim lSelId As Long = 0
        Dim bFlag As Boolean = False
        Dim iSelect As Integer = 0

        Try
            ' Clicks raised while Load fills the tree are ignored.
            If bIsLoading = True Then
                Exit Sub
            End If

            bSelectAllFlag = True

            ' Regrouping the previously opened piece first keeps at most one piece exploded at a
            ' time.
            If bRegroupFlag = True Then
                Call ReGroupPattern()
            End If

            giEditPieceNum = e.Node.Tag
            sPieceName = udtPatterns.PieceNames(giEditPieceNum)

            'Select the pattern piece on the body
            sHit = sPieceName

            ' Piece symbols are found by the piece name.
            iSelect = CAD1.SelectSymbolsByName(sHit)

            If iSelect > 0 Then

                ' The definition is made explodable so ExplodeTool can break the selected symbol
                ' into its entities.
                gActiveCAD.SetDoNotExplodeDef(sHit, False)

                gActiveCAD.ExplodeTool()
                gActiveCAD.UnloadUnusedSymbolDefinitions()
                gActiveCAD.PurgeErased()
                gActiveCAD.SetLayer(-1, 43)

                sbPattern.Caption = "Pattern: " & sPieceName

                ' This is set only when the symbol was found. Otherwise the flag stays False after
                ' the regroup above, and the buttons below end up disabled.
                bRegroupFlag = True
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

            gActiveCAD.RedrawTool()

            ' Clearing this lets a save run again after editing a piece.
            bSavePatternFlag = False
            bSelectAllFlag = False

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    Private Sub btnBack_ItemClick(sender As Object, e As EventArgs) Handles btnBack.ItemClick

        Me.Dispose()
        frmEditSetup.MdiParent = frmMain
        frmEditSetup.Show()

    End Sub

    Private Sub btnReset_ItemClick(sender As Object, e As EventArgs) Handles btnReset.ItemClick

        ' After this call bRegroupFlag is always False, so the reset always leaves the drawing
        ' buttons disabled.
        If bRegroupFlag = True Then
            Call ReGroupPattern()
        End If

        bReset = True

        gActiveCAD.RedrawTool()
        sbPattern.Caption = ""
        bReset = False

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

    End Sub

    Private Sub ReGroupPattern()

        Dim bStatus As Boolean = False
        Dim sSymName As String = ""
        Dim lXid As Long = 0
        Dim lId As Long = 0
        Dim lKind As Long = 0
        Dim lSelId As Long = 0
        Dim iLayer As Integer = 0

        Try
            bSelectAllFlag = True

            gActiveCAD.PurgeErased()
            gActiveCAD.UnloadUnusedSymbolDefinitions()

            ' Clears the selection so that only entities of the edited piece go into the new
            ' symbol.
            bStatus = gActiveCAD.DeSelectAll()

            'Select all of the pattern objects before regrouping
            bStatus = gActiveCAD.First(lId)

            ' Walks every entity with First/Next until Next returns False.
            While bStatus = True

                lKind = gActiveCAD.GetKind(lId)

                ' Entities of kind 14 are never gathered.
                If lKind <> 14 Then

                    lXid = gActiveCAD.GetXData(lId, 0)

                    ' Reads the first four digits of XData 0 as a layer code. Values with three
                    ' digits or fewer are skipped.
                    If Len(CStr(lXid)) > 3 Then
                        iLayer = Mid(lXid, 1, 4)

                        ' Builds the code from the piece index plus 10 followed by the digits 43.
                        ' Here + binds tighter than &, so piece 2 gives "12" & "43" = 1243, and it
                        ' matches an XData value whose first four digits are 1243.
                        If iLayer = CInt(giEditPieceNum + 10 & 43) Then
                            gActiveCAD.SetSelected(lId, True)
                        End If
                    End If
                End If

                bStatus = gActiveCAD.Next(lId)

            End While

            If gActiveCAD.IsAnythingSelected Then

                gActiveCAD.SetLayer(-1, 43)

                sSymName = sPieceName
                ' Groups the selected entities into a symbol named after the piece, with its
                ' reference point set automatically, so the tree click can find it by name again.
                bStatus = gActiveCAD.SymbolCreateAutoRefPoint(sSymName)
                gActiveCAD.SetDoNotExplodeDef(sSymName, False)

            End If

            ' Cleared even when nothing matched, so the buttons are disabled and no later regroup
            ' runs until another piece is opened.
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

            bSelectAllFlag = False

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    Private Sub btnText_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnText.ItemClick


        glCurrUserTool = 2241

        Call TrackUndo()


    End Sub

    Private Sub btnLine_ItemClick(sender As Object, e As EventArgs) Handles btnLine.ItemClick
        glCurrUserTool = 2120
        Call TrackUndo()
    End Sub

    Private Sub btnArc_ItemClick(sender As Object, e As EventArgs) Handles btnArc.ItemClick
        glCurrUserTool = 2004
        Call TrackUndo()
    End Sub

    Private Sub btnCopy_ItemClick(sender As Object, e As EventArgs) Handles btnCopy.ItemClick
        glCurrUserTool = 2035
        Call TrackUndo()
    End Sub

    Private Sub btnIntersect_ItemClick(sender As Object, e As EventArgs) Handles btnIntersect.ItemClick
        glCurrUserTool = 2110
        Call TrackUndo()
    End Sub

    Private Sub btnMovePt_ItemClick(sender As Object, e As EventArgs) Handles btnMovePt.ItemClick
        ' Move point starts its tool directly and redraws instead of going through TrackUndo.
        ' Escape deselects for this ID.
        glCurrUserTool = 2135
        gActiveCAD.MovePointTool()
        gActiveCAD.RedrawTool()
    End Sub

    Private Sub btnRotate_ItemClick(sender As Object, e As EventArgs) Handles btnRotate.ItemClick
        glCurrUserTool = 2190
        Call TrackUndo()
    End Sub

    Private Sub btnNotches_ItemClick(sender As Object, e As EventArgs) Handles btnNotches.ItemClick
        glCurrUserTool = 2150
        Call TrackUndo()
    End Sub

    Private Sub btnSymbols_ItemClick(sender As Object, e As EventArgs) Handles btnSymbols.ItemClick
        glCurrUserTool = 2182
        Call TrackUndo()
    End Sub

    ''' <summary>
    ''' Opens the object information form modally.
    ''' </summary>
    Private Sub btnOI_ItemClick(sender As Object, e As EventArgs) Handles btnOI.ItemClick
        frmObjectInfo.ShowDialog()
    End Sub

    Private Sub btnStyleText_ItemClick(sender As Object, e As EventArgs) Handles btnStyleText.ItemClick

        frmPrintSettings.ShowDialog()

    End Sub

    Private Sub btnGroup_ItemClick(sender As Object, e As EventArgs) Handles btnGroup.ItemClick

        Call GroupStyleText()

    End Sub

    Private Sub btnUngroup_ItemClick(sender As Object, e As EventArgs) Handles btnUngroup.ItemClick

        Call UnGroupStyleText()

    End Sub

    ''' <summary>
    ''' Expands or collapses every piece's nodes to match the check box.
    ''' </summary>
    Private Sub chkShowDetails_Click(sender As Object, e As EventArgs) Handles chkShowDetails.CheckedChanged

        Const bFalse = False
        Dim bTrue As Boolean = True

        Select Case chkShowDetails.Checked

            Case bFalse
                tvPatterns.CollapseAll()

            Case bTrue
                tvPatterns.ExpandAll()

        End Select

    End Sub

    Private Sub btnSelect_CheckedChanged(sender As Object, e As EventArgs) Handles btnSelect.CheckedChanged

        Dim Flag As Boolean = btnSelect.Checked
        ' When checked, new picks are added to the current selection.
        gActiveCAD.SetAddToSelection(Flag)

    End Sub

    Private Sub cbPan_CheckedChanged(sender As Object, e As EventArgs) Handles btnPan.CheckedChanged

        Dim Flag As Boolean = btnPan.Checked

        Select Case Flag

            Case True
                Call gActiveCAD.AutoPanTool()

            ' Turning pan off runs the same teardown as Escape but leaves glCurrUserTool as it is.
            Case False
                Call gActiveCAD.ClearCommand()
                Call gActiveCAD.AbortTool()
                Call gActiveCAD.RedrawTool()

                lblCmdLine.Text = ""

        End Select

    End Sub

    Private Sub btnFlipH_ItemClick(sender As Object, e As EventArgs) Handles btnFlipH.ItemClick
        ' The flip, mirror, scale and TM buttons send their IDs to ProcessCameoCommands rather
        ' than TrackUndo.
        glCurrUserTool = 2083
        Call ProcessCameoCommands()
    End Sub

    Private Sub btnFlipV_ItemClick(sender As Object, e As EventArgs) Handles btnFlipV.ItemClick
        glCurrUserTool = 2089
        Call ProcessCameoCommands()
    End Sub

    Private Sub btnMirror_ItemClick(sender As Object, e As EventArgs) Handles btnMirror.ItemClick
        glCurrUserTool = 2133
        Call ProcessCameoCommands()
    End Sub

    Private Sub btnScale_ItemClick(sender As Object, e As EventArgs) Handles btnScale.ItemClick
        glCurrUserTool = 2229
        Call ProcessCameoCommands()
    End Sub

    Private Sub btnTM_ItemClick(sender As Object, e As EventArgs) Handles btnTM.ItemClick
        glCurrUserTool = 2242
        Call ProcessCameoCommands()
    End Sub

    Private Sub btnZoomIn_ItemClick(sender As Object, e As EventArgs) Handles btnZoomIn.ItemClick
        glCurrZoomTool = 2271
        Call ProcessZoomCommands()
    End Sub

    Private Sub btnZoomOut_ItemClick(sender As Object, e As EventArgs) Handles btnZoomOut.ItemClick
        glCurrZoomTool = 2272
        Call ProcessZoomCommands()
    End Sub

    Private Sub btnDelete_ItemClick(sender As Object, e As EventArgs) Handles btnDelete.ItemClick
        glCurrUserTool = 2070
        Call ProcessCameoCommands()
    End Sub

    Private Sub btnZoomAll_ItemClick(sender As Object, e As EventArgs) Handles btnZoomAll.ItemClick

        gActiveCAD.ZoomAllTool()
        gActiveCAD.RedrawTool()

    End Sub

    Private Sub btnZoomWindow_ItemClick(sender As Object, e As EventArgs) Handles btnZoomWindow.ItemClick

        gActiveCAD.ZoomWindowTool()
        gActiveCAD.RedrawTool()

    End Sub

    Private Sub btnConstPts_ItemClick(sender As Object, e As EventArgs) Handles btnConstPts.ItemClick

        ' Toggles from the control's current setting, not from the field. Handle points always
        ' follow the construction point setting.
        bConstPoints = Not CAD1.GetConstructionPoint()
        CAD1.SetConstructionPoint(bConstPoints)
        CAD1.SetHandlePoint(bConstPoints)
        CAD1.RedrawTool()

    End Sub

    Private Sub btnUndo_ItemClick(sender As Object, e As EventArgs) Handles btnUndo.ItemClick
        ' Undo runs as tool 2163 through the same TrackUndo path as the drawing tools.
        glCurrUserTool = 2163
        Call TrackUndo()
    End Sub


End Class
