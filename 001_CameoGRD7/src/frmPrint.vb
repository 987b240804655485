' Shows a saved pattern drawing in the CAD control so it can be arranged, saved, exported and
' printed. On load the style's file is read and the size list and piece tree are filled; in Opus
' grading mode the form also records where each piece-and-size symbol sits. The nest button uses
' those recorded points to spread the symbols apart and later put them back. Size i is drawn on
' CAD layer 50 + i, and the size list, reset, save and export handlers all follow that rule.
' bIsLoading and bSelectAllFlag stop event handlers from reacting while the form itself changes
' the list or the selection.
Imports CADEngine.NET
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports System.Reflection

Partial Public Class frmPrint
    Dim sMsg As String
    Dim iResponse As Integer
    ''' <summary>
    ''' Stays True until the Finally in frmPrint_Load. Until then lstSizes_SelectedIndexChanged
    ''' ignores the SetSelected calls the load makes while it fills the list.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim bConstPoints As Boolean = True
    Dim bSavePatternFlag As Boolean
    Dim bShowBaseSize As Boolean = False
    Dim bReset As Boolean = False
    Dim sSizeName As String
    Dim sPieceName As String
    Dim iLayerIndex As Integer
    Dim bRegroupFlag As Boolean
    ''' <summary>
    ''' Holds point 0 of each piece-and-size symbol, indexed (piece, size). It is re-dimensioned and
    ''' filled only on the Opus branch of frmPrint_Load. btnNest reads it back when it restores
    ''' positions.
    ''' </summary>
    Private dpPatternPt(100, 20) As Point2d
    ''' <summary>
    ''' While True, CAD1_OnSelectObject skips GetSelectedObjectProperties. This lets the loops that
    ''' select symbols one at a time run without a property lookup for each selection.
    ''' </summary>
    Dim bSelectAllFlag As Boolean = False
    Dim sHTMLName As String = ""
    Dim Nodx, RootNode As TreeNode
    Dim sNodeText As String = ""
    Dim sBodySide As String = ""

    Private Sub frmPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim bOI As Boolean = True

        Try
            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            gActiveCAD = CAD1
            lblCmdLine = lblCmdLine
            lblCmdLine.Text = ""

            LoadPrintControlArrays()
            GetPatternFilePath()

            Dim sFileName As String = gsFilePath & udtStyle.StyleNum & gsFileExt

            ' Sets up the control and empties it before loading, so the style file is drawn into a
            ' blank drawing.
            CAD1.SetConstructionPoint(True)
            CAD1.SetHandlePoint(True)
            CAD1.SetPreviewMode(False)
            CAD1.PurgeErased()
            CAD1.InterceptCommand(True)
            CAD1.UnloadUnusedSymbolDefinitions()
            CAD1.ClearDrawing()
            CAD1.RedrawTool()

            ' The path is the pattern folder, then the style number, then the pattern extension.
            ' btnSave_ItemClick writes back to a path built the same way.
            CAD1.LoadLAS(sFileName)
            Call CAD1.ZoomAllTool()

            If udtGlobal.GradingType = GradingTypes.gtOpus Then
                LoadSizeRangeRecord()

                udtRuleTable.SizeCount = udtSizeRange.SizeCount
                ' ReDim gives an upper bound, so SizeCount = 5 makes indices 0 to 5. The loops
                ' below only use 0 to SizeCount - 1.
                ReDim udtRuleTable.Sizes(udtRuleTable.SizeCount)

                Dim i As Integer
                For i = 0 To udtSizeRange.SizeCount - 1
                    lstSizes.Items.Add("Size " & udtSizeRange.Sizes(i), i)
                    udtRuleTable.Sizes(i) = udtSizeRange.Sizes(i)
                    ' Every size starts selected. Because bIsLoading is still True, each
                    ' SetSelected leaves layer visibility alone.
                    lstSizes.SetSelected(i, True)
                Next i

                udtRuleTable.iBaseSize = udtSizeRange.iBaseSize
                ' Resized to match the real piece and size counts before GetPatternLocations fills
                ' it.
                ReDim dpPatternPt(udtPatterns.NumPieces, udtRuleTable.SizeCount)
                GetPatternLocations()
            End If

            tvPatterns.Nodes.Clear()
            For k As Integer = 0 To udtPatterns.NumPieces - 1
                SetPatternTree(k)
            Next

            sbStyleNum.Caption = "Style Number: " & udtStyle.StyleNum
            sbPattern.Caption = ""

            ' Case bOI matches True, so the two cases cover both values of PrintMarks. The same
            ' pattern appears in the other handlers below.
            Select Case udtPrint.PrintMarks
                Case False
                    btnPrintMarks.Caption = "Print Registration Marks - OFF"
                Case bOI
                    btnPrintMarks.Caption = "Print Registration Marks - ON"
            End Select
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try

    End Sub

    ''' <summary>
    ''' Records the point-0 position of each symbol named piece name plus size into dpPatternPt. For
    ''' example, piece "FRONT" with size "10" is looked up as "FRONT10". Each pass selects by name,
    ''' takes the first selected entity and reads its point. It then deselects, so the next name
    ''' starts from an empty selection.
    ''' </summary>
    Private Sub GetPatternLocations()
        Dim bSuccess As Boolean = False
        Dim lEntity As Long = 0
        Dim iPiece As Integer = 0
        Dim iSize As Integer = 0
        Dim sSyMName As String = ""
        Dim i As Integer = 0

        bSelectAllFlag = True

        For iPiece = 0 To udtPatterns.NumPieces - 1
            For iSize = 0 To udtRuleTable.SizeCount - 1
                sSyMName = udtPatterns.PieceNames(iPiece) & udtRuleTable.Sizes(iSize)
                i = CAD1.SelectSymbolsByName(sSyMName)
                bSuccess = CAD1.FirstSelected(lEntity)
                Call GetPointBP(lEntity, 0, dpPatternPt(iPiece, iSize))
                bSuccess = CAD1.DeSelectAll()
            Next
        Next

        bSuccess = CAD1.DeSelectAll()
        CAD1.RedrawTool()
        bSelectAllFlag = False
    End Sub

    Private Sub CAD1_DeSelectAllEvent() Handles CAD1.DeSelectAllEvent
        lblCmdLine.Text = ""
    End Sub
    ''' <summary>
    ''' Zooms to fit after a resize, except when the main window is minimized.
    ''' </summary>
    Private Sub CAD1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAD1.Resize
        If frmMain.WindowState <> FormWindowState.Minimized Then
            CAD1.ZoomAllTool()
        End If
    End Sub
    Private Sub CAD1_OnDeleteKey() Handles CAD1.DeleteKey, btnDelete.ItemClick
        If CAD1.IsAnythingSelected Then
            glCurrUserTool = 2070
            ' Sets command ID 2070 and routes it through TrackUndo only when something is
            ' selected. Either way the view is redrawn and the command line cleared.
            If glCurrUserTool > 0 Then TrackUndo()
        End If

        CAD1.RedrawTool()
        lblCmdLine.Text = ""
    End Sub
    Private Sub CAD1_OnDirectDistance(ByVal dDist As Double) Handles CAD1.DirectDistance
        ' The typed distance is divided by udtGlobal.dUnits before the control uses it. For
        ' example, dUnits = 2 and a typed 10 gives 5.
        dDist /= udtGlobal.dUnits
        CAD1.SetDirectDistancePoint(dDist)
    End Sub
    Private Sub CAD1_OnEnterKey() Handles CAD1.EnterKey, btnEnter.ItemClick
        CAD1.ProcessEnterKey()
    End Sub
    Private Sub CAD1_OnEscapeKey() Handles CAD1.EscapeKey, btnEscape.ItemClick
        Dim bSuccess As Boolean

        ' Closes the docker if it is showing. It then ends the current tool according to its
        ' command ID, clears and aborts any command, and sets glCurrUserTool to 0 so no tool is
        ' current.
        If gbShowDocker Then frmDocker.Dispose()
        lblCmdLine.Text = ""

        Select Case glCurrUserTool
            Case 2135
                bSuccess = CAD1.DeSelectAll()
            Case 2150, 2241
                CAD1.AbortOperation()
        End Select

        CAD1.ClearCommand()
        CAD1.AbortTool()
        CAD1.RedrawTool()
        glCurrUserTool = 0
    End Sub
    Private Sub CAD1_OnNewCommand(ByVal CommandID As Long) Handles CAD1.NewCommand
        Select Case CommandID
            ' IDs 2270 to 2273 go to ProcessZoomCommands without touching glCurrUserTool or
            ' glPrevUserTool. A zoom therefore does not replace the tool that the space bar
            ' repeats.
            Case 2270 To 2273

                glCurrZoomTool = CommandID
                ProcessZoomCommands()
            Case Else

                glCurrUserTool = CommandID
                ' Remembers this command so CAD1_OnSpaceBar can run it again.
                glPrevUserTool = glCurrUserTool
                TrackUndo()
        End Select
    End Sub

    Private Sub CAD1_OnNewCommandLine() Handles CAD1.NewCommandLine
        gsCmdLine = gActiveCAD.GetCommandLine
        If gsCmdLine <> lblCmdLine.Text Then
            ' When the control's command line differs from the label, the next mouse message is
            ' ignored.
            gActiveCAD.SetIgnoreNextMouseMessage(1)
        End If

        ' An empty command line leaves the label unchanged. Clearing the label is done by the
        ' escape, delete and deselect handlers.
        If gsCmdLine <> "" Then
            lblCmdLine.Text = gsCmdLine.ToUpper
        End If
    End Sub
    Private Sub CAD1_OnNewMessage() Handles CAD1.NewMessage
        Call CADNewMessage()
    End Sub
    Private Sub CAD1_OnSelectObject() Handles CAD1.SelectObjectEvent
        glPrevUserTool = glCurrUserTool
        gbSelectFlag = True

        If Not bSelectAllFlag Then
            GetSelectedObjectProperties()
        End If
    End Sub
    Private Sub CAD1_OnSpaceBar() Handles CAD1.SpaceBar, btnSpace.ItemClick
        ' Re-runs the last remembered command through TrackUndo. If no command has been remembered
        ' (0), nothing happens.
        glCurrUserTool = glPrevUserTool
        If glCurrUserTool > 0 Then TrackUndo()
    End Sub
    Private Sub CAD1_OnToolComplete(ByVal CmdID As Long) Handles CAD1.ToolComplete
        Select Case CmdID
            Case 2139
                ' Purges erased entities when command 2139 completes, before the shared completion
                ' handling runs.
                gActiveCAD.PurgeErased()
        End Select

        CADToolComplete(CmdID)
    End Sub
    Private Sub CAD1_OnUserToolLButtonDown(ByVal X As Double, ByVal Y As Double) Handles CAD1.UserToolLButtonDown
        CADMouseDown(X, Y)
    End Sub
    Private Sub btnRotate_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotate.ItemClick
        glCurrUserTool = 2190
        TrackUndo()
    End Sub

    Private Sub btnReset_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReset.ItemClick
        bReset = True
        ' Shows every size layer. Setting SelectedIndex to -1 then fires
        ' lstSizes_SelectedIndexChanged, which also unlocks all layers, sets the draw colour to
        ' black and enables the nest button.
        For i As Integer = 0 To udtRuleTable.SizeCount - 1
            CAD1.SetLayerDisplay(50 + i, True)
        Next
        CAD1.RedrawTool()
        lstSizes.SelectedIndex = -1
        sbPattern.Caption = ""
        bReset = False
    End Sub
    Private Sub btnSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSave.ItemClick
        Dim bOI As Boolean = True

        ' Saving works only when gbRetailMode is True. Otherwise a message box is shown.
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                iResponse = CustomBox(sMsg, 1)
            Case bOI
                If Not bSavePatternFlag Then
                    ' All size layers are made visible before the file is written.
                    For i As Integer = 0 To udtRuleTable.SizeCount - 1
                        CAD1.SetLayerDisplay(50 + i, True)
                    Next
                    CAD1.RedrawTool()

                    ' Sets the grading type to Opus before GetPatternFilePath, so the folder is
                    ' resolved for that type. The file name is the style number plus the pattern
                    ' extension.
                    udtGlobal.GradingType = GradingTypes.gtOpus
                    GetPatternFilePath()
                    gsSaveFile = gsFilePath & udtStyle.StyleNum & gsFileExt
                    CAD1.SaveLAS(gsSaveFile)

                    sMsg = "Style " & udtStyle.StyleNum & " has been saved."
                    iResponse = CustomBox(sMsg, 1)
                End If
        End Select
    End Sub
    Private Sub btnDXF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDXF.ItemClick
        Dim bOI As Boolean = True

        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                iResponse = CustomBox(sMsg, 1)
            Case bOI
                If Not bSavePatternFlag Then
                    ' Follows the same steps as btnSave_ItemClick. The only difference is that the
                    ' control writes DXF to the style number with a .dxf extension.
                    For i As Integer = 0 To udtRuleTable.SizeCount - 1
                        CAD1.SetLayerDisplay(50 + i, True)
                    Next
                    CAD1.RedrawTool()

                    udtGlobal.GradingType = GradingTypes.gtOpus
                    GetPatternFilePath()
                    gsSaveFile = gsFilePath & udtStyle.StyleNum & ".dxf"
                    CAD1.SaveDXF(gsSaveFile)

                    sMsg = "Style " & udtStyle.StyleNum & " has been saved as a .DXF formatted file."
                    iResponse = CustomBox(sMsg, 1)
                End If
        End Select
    End Sub

    Private Sub btnHelp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub
    Private Sub btnDone_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDone.ItemClick
        ' Disposes this form, then lets ShowForm open the screen named in gsFormFlag.
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub
    Private Sub btnZoomAll_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomAll.ItemClick
        gActiveCAD.ZoomAllTool()
        gActiveCAD.RedrawTool()
    End Sub
    Private Sub btnZoomWindow_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomWindow.ItemClick
        gActiveCAD.ZoomWindowTool()
        gActiveCAD.RedrawTool()
    End Sub

    ''' <summary>
    ''' Adds a root node for piece i with two children, its pattern type and its body side. All
    ''' three nodes carry i in Tag.
    ''' </summary>
    Private Sub SetPatternTree(ByVal i As Integer)
        'just create tree
        RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        RootNode.Tag = i
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = i

        ' BodySide 0, 1 and 2 map to Right, Left and Both.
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
        ' The details checkbox is enabled once at least one piece is in the tree.
        chkShowDetails.Enabled = True
    End Sub
    Private Sub lstSizes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSizes.SelectedIndexChanged
        Dim j As Integer = 0

        ' Isolates one size for editing. For example, with 4 sizes and index 2 chosen, layers 50,
        ' 51 and 53 are hidden (when they hold data) and locked. Layer 52 is shown, unlocked and
        ' made the current layer, with that size's colour as the draw colour.
        If Not bIsLoading Then
            If lstSizes.SelectedIndex <> -1 Then
                giEditSizeLayer = lstSizes.SelectedIndex

                sSizeName = lstSizes.Text
                For j = 0 To udtRuleTable.SizeCount - 1
                    If j <> giEditSizeLayer Then
                        If CAD1.GetLayerHasData(50 + j) Then CAD1.SetLayerDisplay(50 + j, False)
                        CAD1.SetLayerLock(50 + j, True)
                    Else
                        CAD1.SetLayerDisplay(50 + giEditSizeLayer, True)

                        CAD1.SetLayer(-1, 50 + giEditSizeLayer)
                        CAD1.SetLayerLock(50 + giEditSizeLayer, False)
                        CAD1.SetColor(-1, udtSizeRange.Colors(giEditSizeLayer))
                    End If
                Next j

                ' Nesting is turned off while only one size is shown.
                btnNest.Enabled = False
            Else
                ' With nothing selected, every size layer is shown and unlocked and the draw
                ' colour returns to black. This is also how btnReset_ItemClick restores the full
                ' view.
                For j = 0 To udtRuleTable.SizeCount - 1
                    CAD1.SetLayerDisplay(50 + j, True)
                    CAD1.SetLayerLock(50 + j, False)
                    CAD1.SetColor(-1, Color.Black)
                Next

                btnNest.Enabled = True
            End If
            CAD1.RedrawTool()
        End If
    End Sub

    Private Sub btnNest_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNest.ItemClick
        Dim GAP As Double = 1.0
        Dim bSuccess As Boolean = False
        Dim bExcludeSizeLayer As Boolean = False
        Dim lEntity As Long = 0
        Dim pt1 As Point2d
        Dim sSyMName As String = ""
        Dim iSymCnt As Integer = 0
        Dim iSize As Integer = 0
        Dim iPiece As Integer = 0

        ' Uses its own caption as a two-state switch. "UnNest" spreads all symbols apart with a
        ' gap of 1.0 and changes the caption to "ReNest". "ReNest" moves them back and changes it
        ' to "UnNest". Any other caption does nothing.
        If btnNest.Caption = ("UnNest") Then
            bSuccess = CAD1.SelectAll()
            CAD1.NonOverlapSymbols(GAP)
            bSuccess = CAD1.DeSelectAll()
            CAD1.ZoomAllTool()
            btnNest.Caption = "ReNest"
        ElseIf btnNest.Caption = ("ReNest") Then
            ' Suppresses property lookups while symbols are selected one at a time below.
            bSelectAllFlag = True
            bSuccess = CAD1.DeSelectAll()
            Dim i As Integer = 0
            For iPiece = 0 To udtPatterns.NumPieces - 1
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    sSyMName = udtPatterns.PieceNames(iPiece) & udtRuleTable.Sizes(iSize)
                    i = CAD1.SelectSymbolsByName(sSyMName)
                    bSuccess = CAD1.FirstSelected(lEntity)
                    ' Reads point 0 of the symbol, the same point GetPatternLocations stored.
                    ' MoveSelected then shifts it by the stored point minus the current point. For
                    ' example, current (12, 3) and stored (2, 3) moves it 10 units left.
                    Call CAD1.GetPoint(lEntity, 0, pt1.X, pt1.Y)
                    If CAD1.IsAnythingSelected() Then
                        CAD1.MoveSelected(pt1.X, pt1.Y, dpPatternPt(iPiece, iSize).X, dpPatternPt(iPiece, iSize).Y)
                    End If
                    bSuccess = CAD1.DeSelectAll()
                Next
            Next iPiece
            CAD1.ZoomAllTool()
            bSelectAllFlag = False
            bRegroupFlag = False
            btnNest.Caption = "UnNest"
        End If
    End Sub
    Private Sub tvPatterns_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvPatterns.NodeMouseClick

    End Sub
    Private Sub btnBack_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBack.ItemClick
        Me.Dispose()
        ' Disposes this form and shows the setup form inside frmMain.
        frmEditSetup.MdiParent = frmMain
        frmEditSetup.Show()
    End Sub

    Private Sub btnFlipH_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFlipH.ItemClick
        glCurrUserTool = 2083
        ProcessCameoCommands()
    End Sub
    Private Sub btnFlipV_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFlipV.ItemClick
        glCurrUserTool = 2089
        ProcessCameoCommands()
    End Sub
    Private Sub btnZoomIn_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoomIn.ItemClick
        ' 2271 and 2272 fall in the 2270 to 2273 range that CAD1_OnNewCommand also routes to
        ' ProcessZoomCommands.
        glCurrZoomTool = 2271
        ProcessZoomCommands()
    End Sub
    Private Sub btnZoomOut_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoomOut.ItemClick
        glCurrZoomTool = 2272
        ProcessZoomCommands()
    End Sub
    Private Sub btnDelete_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick
        glCurrUserTool = 2070
        ProcessCameoCommands()
    End Sub
    Private Sub btnPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrint.ItemClick
        PrintDrawing()
    End Sub

    Private Sub btnGroup_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGroup.ItemClick
        glCurrUserTool = 2100
        ProcessCameoCommands()
    End Sub
    Private Sub btnUngroup_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUngroup.ItemClick
        glCurrUserTool = 2101
        ProcessCameoCommands()
    End Sub
    Private Sub btnConstPts_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConstPts.ItemClick
        ' The new state is taken from the control's current construction-point setting rather than
        ' from bConstPoints. Handle points follow the same state.
        bConstPoints = Not CBool(CAD1.GetConstructionPoint())
        CAD1.SetConstructionPoint(bConstPoints)
        CAD1.SetHandlePoint(bConstPoints)
        CAD1.RedrawTool()
    End Sub

    Private Sub btnPrintMarks_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPrintMarks.ItemClick
        Dim bOI As Boolean = True

        udtPrint.PrintMarks = Not udtPrint.PrintMarks

        Select Case udtPrint.PrintMarks
            Case False
                btnPrintMarks.Caption = "Print Registration Marks - OFF"
            Case bOI
                btnPrintMarks.Caption = "Print Registration Marks - ON"
        End Select
    End Sub
    ''' <summary>
    ''' Builds the help HTML page first, then offers to turn registration marks on. A response of 2
    ''' turns them on. Next it saves the drawing to a file in the Contents folder under the system
    ''' path and applies the print settings from udtPrint. After printing, it deletes that file.
    ''' </summary>
    Friend Sub PrintDrawing()
        Dim sFileName As String = ""
        Dim bSuccess As Boolean = False

        'run general help pages to make printscreen
        'Make an HTML-formatted file with everything on the screen.
        GeneratePrintScreenHelpHTML()
        Call GetPatternFilePath()

        If udtPrint.PrintMarks = False Then
            sMsg = "Registration marks and page numbering are turned off.  Turn registration marks and page numbering on before printing?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 2 Then udtPrint.PrintMarks = True
        End If

        sFileName = gsSystemPath & "\Contents\" & udtStyle.StyleNum & gsFileExt
        ' PrintFile prints from this saved file, not from the control, so the drawing must be
        ' written here first.
        bSuccess = gActiveCAD.SaveLAS(sFileName)

        ' Resets the undo level to 0 before printing.
        giUndoLevel = 0
        gActiveCAD.SetPrintScale(udtPrint.PrintScale)
        gActiveCAD.SetPrintAllToBlack(udtPrint.AllToBlack)
        gActiveCAD.SetPrintLineWidth(udtPrint.LineWidth)
        gActiveCAD.SetPrintHelpFile(gsPrintHelpHTML)
        gActiveCAD.SetRestorePrintFolder(gsReprintPath)
        gActiveCAD.SetPrintSetup(True)
        gActiveCAD.EnablePrintScale(True)
        gActiveCAD.EnableTileSelect(True)
        gActiveCAD.EnablePieceSelect(True)

        If udtPrint.PrintMarks Then
            gActiveCAD.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
        Else
            ' A mark style of -1 is passed when registration marks are off.
            gActiveCAD.SetPrintReferenceMarkStyle(-1)
        End If

        gActiveCAD.PrintFile(sFileName)
        ' The file in the Contents folder is deleted as soon as PrintFile returns.
        Kill(sFileName)
        glCurrUserTool = 0
    End Sub


    Private Sub chkShowDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowDetails.CheckedChanged
        Dim bOI As Boolean = True

        ' Expands or collapses the whole piece tree to match the checkbox.
        Select Case chkShowDetails.Checked
            Case False
                tvPatterns.CollapseAll()
            Case bOI
                tvPatterns.ExpandAll()
        End Select
    End Sub

    Private Sub btnSelect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.ItemClick
        Dim bSelect As Boolean = CBool(btnSelect.Checked)
        ' The button's checked state is passed straight to the control's add-to-selection setting.
        gActiveCAD.SetAddToSelection(bSelect)
    End Sub
    Private Sub cbPan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPan.ItemClick
        Dim bPan As Boolean = CBool(btnPan.Checked)

        If bPan Then gActiveCAD.AutoPanTool()

        ' Unchecking pan clears and aborts the current tool and the command line, as escape does,
        ' but leaves glCurrUserTool unchanged.
        If Not (bPan) Then
            CAD1.ClearCommand()
            CAD1.AbortTool()
            CAD1.RedrawTool()
            lblCmdLine.Text = ""
        End If
    End Sub
    Private Sub btnStyleText_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnStyleText.ItemClick
        frmPrintSettings.ShowDialog()
    End Sub

End Class
