' Loads a saved pattern drawing into the CAD control, lists its pieces in a tree, lets the user
' flip, rotate, group, delete, zoom and pan pieces, and then prints or saves the drawing. Load
' points gActiveCAD at CAD1, and nearly every handler works through gActiveCAD, so Load has to run
' first. CAD key and command events set the shared tool IDs glCurrUserTool and glPrevUserTool
' before calling TrackUndo or ProcessCameoCommands. Printing writes a temporary copy of the
' drawing, applies the udtPrint options to the control, prints that copy and then deletes it.
Imports System.Windows
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Drawing.Printing.PrintDocument
Imports System.Windows.Forms.PrintPreviewDialog

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Commands


Public Class frmPrint
    ''' <summary>
    ''' sMsg and iResponse hold the text and the reply of the most recent CustomBox prompt, and
    ''' several handlers reuse them.
    ''' </summary>
    Private sMsg As String = ""
    Private iResponse As Integer = 0

    ''' <summary>
    ''' Set True while Load runs and set back to False in its Finally block, so it ends False even
    ''' when loading fails.
    ''' </summary>
    Private bIsLoading As Boolean = True
    Private bConstPoints As Boolean = True
    ''' <summary>
    ''' While True, the Save and DXF handlers skip writing any file.
    ''' </summary>
    Private bSavePatternFlag As Boolean = False
    Private bShowBaseSize As Boolean = False
    Private bReset As Boolean = False

    Private sPieceName As String = ""
    Private lELayer As Long = -1
    Private bRegroupFlag As Boolean = False
    Private dpPatternPt(100, 20) As Point2d
    ''' <summary>
    ''' While True, selecting an object skips GetSelectedObjectProperties.
    ''' </summary>
    Private bSelectAllFlag As Boolean = False

    Private sHTMLName As String = ""

    ''' <summary>
    ''' SetPatternTree reuses these two fields for the piece node and the detail node it is filling
    ''' in.
    ''' </summary>
    Private Nodx As TreeNode
    Private RootNode As TreeNode
    Private sNodeText As String = ""
    ''' <summary>
    ''' Holds the body side text for the piece being added. If BodySide is not 0, 1 or 2, the text
    ''' from the previous piece carries over.
    ''' </summary>
    Private sBodySide As String = ""

    Private Sub frmPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim sPatternName As String = ""
        Try
            bIsLoading = True
            ' ======================================
            ' set skins
            ' ======================================
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gActiveCAD = CAD1

            ' ======================================
            ' load printing control arrays
            ' ======================================
            Call LoadPrintControlArrays()

            ' Module type 5 names the file after gsClientNames(0), and every other type names it
            ' after the style number. GetPatternFilePath runs first in both branches because it
            ' sets gsFilePath, which starts the name.
            Select Case udtGlobal.ModuleType
                Case 5
                    Call GetPatternFilePath()
                    sPatternName = gsFilePath & gsClientNames(0) & gsFileExt
                Case Else
                    Call GetPatternFilePath()
                    sPatternName = gsFilePath & udtStyle.StyleNum & gsFileExt
            End Select

            ' Before loading, the control turns on construction and handle points, leaves preview
            ' mode, intercepts commands, and clears erased items, unused symbols and the current
            ' drawing, so the file opens on an empty canvas. The final zoom then fits the loaded
            ' drawing.
            gActiveCAD.SetConstructionPoint(True)
            gActiveCAD.SetHandlePoint(True)
            gActiveCAD.SetPreviewMode(False)
            gActiveCAD.InterceptCommand(True)
            gActiveCAD.PurgeErased()
            gActiveCAD.UnloadUnusedSymbolDefinitions()
            gActiveCAD.ClearDrawing()
            gActiveCAD.RedrawTool()
            gActiveCAD.LoadLAS(sPatternName)
            gActiveCAD.ZoomAllTool()

            ' Adds one root node for each piece index from 0 to NumPieces - 1. With zero pieces
            ' the loop never runs and the tree stays empty.
            Me.tvPatterns.Nodes.Clear()
            For i As Integer = 0 To udtPatterns.NumPieces - 1
                Call SetPatternTree(i)
            Next i
            sbStyleNum.Caption = "Style Number: " & udtStyle.StyleNum

        Catch ex As Exception
            ' Errors are passed to GeneralError along with this method's name.
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        Finally
            bIsLoading = False
        End Try

    End Sub
    Private Sub CAD1_DeSelectAllEvent() Handles CAD1.DeSelectAllEvent
        lblCmdLine.Text = ""
    End Sub

    Private Sub CAD1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAD1.Resize
        ' Zooming is skipped while the main form is minimized. Otherwise every resize refits the
        ' whole drawing.
        If frmMain.WindowState = FormWindowState.Minimized Then
        Else
            CAD1.ZoomAllTool()
        End If
    End Sub


    Private Sub CAD1_OnDeleteKey() Handles CAD1.DeleteKey
        ' The Delete key counts as the delete tool 2070, the same ID the Delete button uses, but
        ' only when something is selected.
        If CAD1.IsAnythingSelected Then
            glCurrUserTool = 2070
            If glCurrUserTool > 0 Then Call TrackUndo()
        End If
        lblCmdLine.Text = ""
    End Sub
    Private Sub CAD1_OnDirectDistance(ByVal dDist As Double) Handles CAD1.DirectDistance
        ' The typed distance is divided by udtGlobal.dUnits before it reaches the control. For
        ' example, with dUnits = 2.54 a typed 25.4 becomes 10.
        dDist = dDist / udtGlobal.dUnits
        gActiveCAD.SetDirectDistancePoint(dDist)
    End Sub
    Private Sub CAD1_OnEnterKey() Handles CAD1.EnterKey, btnEnter.ItemClick
        gActiveCAD.ProcessEnterKey()
    End Sub
    Private Sub CAD1_OnEscapeKey() Handles CAD1.EscapeKey, btnEscape.ItemClick
        lblCmdLine.Text = ""
        ' Clears and aborts the running CAD command and redraws. It then resets the current tool
        ' to 0, which leaves glPrevUserTool in place for the space bar.
        gActiveCAD.ClearCommand()
        gActiveCAD.AbortTool()
        gActiveCAD.RedrawTool()
        glCurrUserTool = 0
    End Sub
    Private Sub CAD1_OnNewCommand(ByVal CommandID As Long) Handles CAD1.NewCommand
        ' Commands 2270 to 2273 go to zoom handling and leave the user tool unchanged. Any other
        ' command becomes both the current and the previous tool, so the space bar can repeat it.
        Select Case CommandID
            Case 2270 To 2273
                glCurrZoomTool = CommandID
                Call ProcessZoomCommands()
            Case Else
                glCurrUserTool = CommandID
                glPrevUserTool = glCurrUserTool
                Call TrackUndo()
        End Select
    End Sub
    Private Sub CAD1_OnNewCommandLine() Handles CAD1.NewCommandLine

        gsCmdLine = gActiveCAD.GetCommandLine
        ' When the control's command line differs from the label, the next mouse message is
        ' ignored. The label is only overwritten with non-empty text, in upper case, so an empty
        ' command line leaves the old label showing.
        If gsCmdLine <> lblCmdLine.Text Then
            gActiveCAD.SetIgnoreNextMouseMessage(1)
        End If
        If gsCmdLine <> "" Then lblCmdLine.Text = gsCmdLine.ToUpper
    End Sub
    Private Sub CAD1_OnNewMessage() Handles CAD1.NewMessage
        Call CADNewMessage()
    End Sub
    Private Sub CAD1_OnSelectObject() Handles CAD1.SelectObjectEvent
        ' Records the current tool as the previous one, so the space bar can repeat it after a
        ' selection. It also raises gbSelectFlag.
        glPrevUserTool = glCurrUserTool
        gbSelectFlag = True
        If Not bSelectAllFlag Then
            Call GetSelectedObjectProperties()
        End If
    End Sub
    Private Sub CAD1_OnSpaceBar() Handles CAD1.SpaceBar, btnSpace.ItemClick
        ' Restores the previous tool. When that is 0, meaning no tool, TrackUndo is not called.
        glCurrUserTool = glPrevUserTool
        If glCurrUserTool > 0 Then Call TrackUndo()
    End Sub
    Private Sub CAD1_OnToolComplete(ByVal CmdID As Long) Handles CAD1.ToolComplete
        Call CADToolComplete(CmdID)
    End Sub
    Private Sub CAD1_OnUserToolLButtonDown(ByVal X As Double, ByVal Y As Double) Handles CAD1.UserToolLButtonDown
        Call CADMouseDown(X, Y)
    End Sub

    Private Sub btnFlipH_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlipH.ItemClick
        Call FlipVerticalForPrint()
    End Sub
    Private Sub btnFlipV_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlipV.ItemClick
        Call FlipHorizontalForPrint()
    End Sub
    Private Sub btnRotate_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotate.ItemClick
        Call RotateSymbolsForPrint()
    End Sub
    Private Sub btnDelete_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick

        ' Buttons pass their tool ID through glCurrUserTool to ProcessCameoCommands: 2070 deletes,
        ' 2100 groups and 2101 ungroups.
        glCurrUserTool = 2070
        Call ProcessCameoCommands()
    End Sub

    Private Sub btnPrint_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles btnPrint.ItemClick
        Call PrintDrawing()
    End Sub
    Private Sub btnPrintMarks_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles btnPrintMarks.ItemClick
        ' Inverts PrintMarks, and the caption reports the new state. PrintDrawing reads the flag
        ' later.
        Select Case udtPrint.PrintMarks
            Case True
                udtPrint.PrintMarks = False
                btnPrintMarks.Caption = "Print Registration Marks - OFF"
            Case False
                udtPrint.PrintMarks = True
                btnPrintMarks.Caption = "Print Registration Marks - ON"
        End Select
    End Sub
    Private Sub btnGroup_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroup.ItemClick
        glCurrUserTool = 2100
        Call ProcessCameoCommands()
    End Sub
    Private Sub btnUngroup_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUngroup.ItemClick
        glCurrUserTool = 2101
        Call ProcessCameoCommands()
    End Sub

    Private Sub btnHelp_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub
    Private Sub btnDone_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick
        ' The form is disposed before ShowForm opens the form named in gsFormFlag.
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        Call ShowForm()
    End Sub

    Private Sub btnZoomAll_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomAll.ItemClick
        gActiveCAD.ZoomAllTool()
        gActiveCAD.RedrawTool()
    End Sub
    Private Sub btnZoomWindow_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomWindow.ItemClick
        gActiveCAD.ZoomWindowTool()
        gActiveCAD.RedrawTool()
    End Sub

    Private Sub btnConstPts_ItemClick(sender As Object, e As EventArgs) Handles btnConstPts.ItemClick
        ' Reads the current state from CAD1 and inverts it. Construction points and handle points
        ' always switch together.
        bConstPoints = Not CAD1.GetConstructionPoint
        gActiveCAD.SetConstructionPoint(bConstPoints)
        gActiveCAD.SetHandlePoint(bConstPoints)
        gActiveCAD.RedrawTool()
    End Sub
    Private Sub SetPatternTree(ByVal i As Integer)

        ' Every node of a piece carries the piece index in its Tag, so any clicked node maps back
        ' to udtPatterns. Image 0 marks a piece, 1 its type and 2 its body side.
        Me.RootNode = Me.tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        Me.RootNode.Tag = i
        Me.RootNode.ImageIndex = 0
        Me.RootNode.SelectedImageIndex = 0

        'SET PATTERN TYPE
        Me.Nodx = Me.RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Me.Nodx.ImageIndex = 1
        Me.Nodx.SelectedImageIndex = 1
        Me.Nodx.Tag = i

        'SET BODY SIDE
        Select Case udtPatterns.BodySide(i)
            Case 0
                sBodySide = "Right"
            Case 1
                sBodySide = "Left"
            Case 2
                sBodySide = "Both"
        End Select
        Me.Nodx = Me.RootNode.Nodes.Add("Body Side: " & sBodySide)
        Me.Nodx.ImageIndex = 2
        Me.Nodx.SelectedImageIndex = 2
        Me.Nodx.Tag = i

        Me.RootNode.ExpandAll()
        Me.RootNode.EnsureVisible()
        Me.chkShowDetails.Enabled = True
    End Sub
    Friend Sub PrintDrawing()
        Dim sFileName As String = ""
        Dim bReturn As Boolean = False
        Try

            GeneratePrintScreenHelpHTML()
            Call GetPatternFilePath()
            ' When marks are off, the user is asked whether to turn them on. A reply of 2 turns
            ' them on, and any other reply prints without marks.
            If udtPrint.PrintMarks = False Then
                sMsg = "Registration marks and page numbering are turned off.  Turn registration marks and page numbering on before printing?"
                iResponse = CustomBox(sMsg, 2)
                If iResponse = 2 Then udtPrint.PrintMarks = True

            End If

            ' The current drawing is saved to a temporary file, Contents under gsSystemPath, named
            ' after the style number. PrintFile prints from that file, and Kill deletes it
            ' afterwards.
            sFileName = gsSystemPath & "\Contents\" & udtStyle.StyleNum & gsFileExt
            bReturn = gActiveCAD.SaveLAS(sFileName)

            ' Resets the undo level, then pushes scale, colour, line width, help file, reprint
            ' folder and selection options from udtPrint into the control before printing.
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
                ' A mark style of -1 prints without registration marks.
                gActiveCAD.SetPrintReferenceMarkStyle(-1)
            End If

            gActiveCAD.PrintFile(sFileName)
            Call Kill(sFileName)
            glCurrUserTool = 0
        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    Private Sub btnBack_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.ItemClick
        ' Closes this form and reopens the edit setup form inside frmMain.
        Me.Dispose()

        ' ======================================
        ' show edit set up form
        ' ======================================
        frmEditSetup.MdiParent = frmMain
        frmEditSetup.Show()
    End Sub

    ''' <summary>
    ''' Opens the print settings dialog when the style text button is clicked.
    ''' </summary>
    Private Sub btnPrintData_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStyleText.ItemClick
        frmPrintSettings.ShowDialog()
    End Sub
    Private Sub btnSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.CheckedChanged
        Dim bChecked As Boolean = btnSelect.Checked
        ' While checked, each new pick adds to the current selection instead of replacing it.
        gActiveCAD.SetAddToSelection(bChecked)
    End Sub
    Private Sub cbPan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPan.CheckedChanged
        Dim bChecked As Boolean = btnPan.Checked
        ' Checking starts auto pan. Unchecking aborts the command the way Escape does, but it
        ' leaves glCurrUserTool unchanged.
        If bChecked = True Then
            gActiveCAD.AutoPanTool()
        End If
        If bChecked = False Then
            gActiveCAD.ClearCommand()
            gActiveCAD.AbortTool()
            gActiveCAD.RedrawTool()
            lblCmdLine.Text = ""
        End If
    End Sub
    Private Sub btnSave_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles btnSave.ItemClick
        ' In evaluation mode the user is told that saving is disabled, and nothing is written.
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Case True
                If bSavePatternFlag = True Then
                Else
                    gActiveCAD.RedrawTool()
                    ' Switches ModuleType to 5, the case Load uses to name the file from
                    ' gsClientNames(0), so the saved file matches what Load will look for.
                    udtGlobal.ModuleType = 5
                    Call GetPatternFilePath()
                    ' gsClientNames(0) holds the file name StyleNum_Client that Load read.
                    gsSaveFile = gsFilePath & gsClientNames(0) & gsFileExt
                    gActiveCAD.SaveLAS(gsSaveFile)
                    sMsg = "Style " & udtStyle.StyleNum & " has been saved."
                    iResponse = CustomBox(sMsg, 1)
                End If
        End Select


    End Sub

    Private Sub btnDXF_ItemClick(sender As System.Object, e As ItemClickEventArgs) Handles btnDXF.ItemClick
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Case True
                If bSavePatternFlag = True Then
                Else
                    gActiveCAD.RedrawTool()
                    udtGlobal.ModuleType = 5
                    Call GetPatternFilePath()
                    ' Uses the same base name as Save but with a .dxf extension, so a client name
                    ' N is written as gsFilePath & N & ".dxf".
                    gsSaveFile = gsFilePath & gsClientNames(0) & ".dxf"
                    gActiveCAD.SaveDXF(gsSaveFile)
                    sMsg = "Style " & udtStyle.StyleNum & " has been saved as a .DXF formatted file."
                    iResponse = CustomBox(sMsg, 1)
                End If
        End Select
    End Sub

 
End Class
