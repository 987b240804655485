' Runs the dialog that either opens a drawing or merges one into the current drawing, taking the
' mode and captions from glCurrUserTool (2086 opens, 2084 merges). Files come from three tabs: a
' folder tree filled one level per selection with its file list, a list of recent files, and a
' list of backup files. Picking a file in any tab previews it in CAD1 and stores its path in
' sDeleteFileName for the delete button. The flags bRecentFile and bBackUpFile, set by the tab and
' list handlers, tell OpenFile which list to read. OpenFile loads or merges the file into
' gActiveCAD, resets the undo history, saves a first undo snapshot and disposes the form.
Imports System.IO
Imports DevExpress.XtraEditors

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars

Public Class frmOpenCAD
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Message text and reply shared by every CustomBox prompt in the form; a reply of 2 is treated
    ''' as the confirming answer.
    ''' </summary>
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' Together with bBackUpFile, picks the source OpenFile reads: both False means the folder file
    ''' list, and at most one is set True at a time by the handlers below.
    ''' </summary>
    Dim bRecentFile As Boolean = False
    Dim bBackUpFile As Boolean = False
    Dim sFileName As String = ""
    ''' <summary>
    ''' Folder last listed by getFiles; OpenFile copies it into LastOpenPath and CurrPath.
    ''' </summary>
    Dim sPathName As String = ""
    Dim SearchFlag As Integer = 0
    Dim iFileListClickedFlag As Integer = 0
    ''' <summary>
    ''' True while the form loads so the list SelectedIndexChanged handlers return at once instead
    ''' of previewing during the initial fill.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    ''' <summary>
    ''' Result slot for SearchForNode; read by callers only after it returns True.
    ''' </summary>
    Dim SearchNode As TreeNode = Nothing
    ''' <summary>
    ''' Holds the tag of the deepest folder node reached while restoring the start path.
    ''' </summary>
    Dim varDirectory As String = ""
    ''' <summary>
    ''' Full path of the file last previewed in any tab, which is not always the tab now shown;
    ''' cleared after a delete so a second click does nothing.
    ''' </summary>
    Dim sDeleteFileName As String = ""
    ''' <summary>
    ''' Index of the visible tab (0 folders, 1 recent, 2 backup), used by the folder and delete
    ''' buttons.
    ''' </summary>
    Dim iTabSelected As Integer = 0
    ''' <summary>
    ''' Folder node path at the time of the last preview; the delete button puts it into
    ''' LastOpenPath before rebuilding the tree.
    ''' </summary>
    Dim sTempOpenPath As String = ""


    Private Sub frmOpen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The Finally block clears the flag even when a step below throws, so the list
            ' handlers still work afterwards.
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' Only the open and merge tool codes change the title and button caption; any other
            ' value keeps the designer text.
            Select Case glCurrUserTool
                Case 2086
                    Me.Text = udtGlobal.ProgramTitle & ": Open File"
                    btnOpen.Caption = "Open"
                Case 2084
                    Me.Text = udtGlobal.ProgramTitle & ": Merge File"
                    btnOpen.Caption = "Merge"
            End Select
            ' CAD1 is only a preview pane, so construction points, scroll bars and auto focus are
            ' turned off before any file is shown.
            CAD1.SetConstructionPoint(False)
            CAD1.RedrawTool()
            CAD1.ShowScrollBars(False)
            CAD1.SetAutoFocus(False)
            LoadOpenFilesTreeView()
            LoadRecentFilesTree()
            LoadBackUpFilesTree(gsBackUpPath)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub
    ''' <summary>
    ''' Switching tabs re-derives the source flags: a list counts as the source only if exactly one
    ''' item is already selected in it, so returning to a tab with an earlier selection makes it the
    ''' source again.
    ''' </summary>
    Private Sub tabAll_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabOpen.SelectedPageChanged
        Try
            If e.Page Is tabOpen.TabPages(0) Then
                iTabSelected = 0
                bRecentFile = False
                bBackUpFile = False
            ElseIf e.Page Is tabOpen.TabPages(1) Then
                iTabSelected = 1
                bRecentFile = (lstRecentFiles.SelectedItems.Count = 1)
                bBackUpFile = False
            ElseIf e.Page Is tabOpen.TabPages(2) Then
                iTabSelected = 2
                bRecentFile = False
                bBackUpFile = (lstBackUpFiles.SelectedItems.Count = 1)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    Private Sub folderTree_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvOpenFiles.AfterSelect
        Dim sPath As String
        Dim sTag As String
        Try

            ' Each node's tag holds its full folder path; the "Computer" root holds only its own
            ' name and has no folder to list.
            sTag = tvOpenFiles.SelectedNode.Tag.ToString
            If sTag IsNot Nothing Then
                If CheckIllegalChars(sTag) = True Then
                    Exit Sub
                End If
                With tvOpenFiles
                    If sTag IsNot "Computer" Then
                        ' Children are cleared first so that selecting the same node again
                        ' rebuilds one level instead of adding duplicate folders.
                        tvOpenFiles.SelectedNode.Nodes.Clear()
                        sPath = sTag
                        subDirs(sPath)
                        getFiles(sPath)
                    End If
                    ' Sets the tree-wide default selected image, used by nodes that do not set
                    ' their own.
                    .SelectedImageIndex = 6
                End With
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub
    Private Sub SetTVIcon(ByVal Nodx As TreeNode)
        ' Drive roots such as "C:\" are three characters long, so tags of four characters or fewer
        ' get the drive icon; for example "C:\" gives index 3 for both states, while a longer
        ' folder path gets a closed-folder icon of 5 and an open one of 6.
        If Len(Nodx.Tag) <= 4 Then
            Nodx.ImageIndex = DriveImageIndex(Nodx.Tag.ToString)
            Nodx.SelectedImageIndex = Nodx.ImageIndex
        Else
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 6

        End If
    End Sub
    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.ItemClick
        OpenFile()
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.ItemClick
        Me.Dispose()
    End Sub


    Private Sub btnHelp_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub LoadOpenFilesTreeView()
        Dim sDrives() As String
        Dim i As Integer = 0
        Dim ii As Integer = 0
        Dim Nodx As TreeNode = Nothing
        Dim Nodr As TreeNode = Nothing
        Dim nSubNodes As Integer
        Const iRoot As String = "Computer"


        ' On Error Resume Next lets a failing step, such as an unreadable drive or a missing
        ' Downloads folder, be skipped while the rest of the tree is still built.
        On Error Resume Next
        tvOpenFiles.Nodes.Clear()
        sDrives = System.IO.Directory.GetLogicalDrives
        ' The three shortcut nodes sit at top level beside "Computer"; the special-folder calls
        ' give their tags full paths, so selecting them lists files like any folder node.
        Nodx = tvOpenFiles.Nodes.Add("Desktop")
        Nodx.Tag = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Nodx.ImageIndex = 8
        Nodx.SelectedImageIndex = 8

        Nodx = tvOpenFiles.Nodes.Add("Documents")
        Nodx.Tag = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 6

        Nodx = tvOpenFiles.Nodes.Add("Downloads")
        Nodx.Tag = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads")
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2

        Nodr = tvOpenFiles.Nodes.Add(iRoot)
        Nodr.Tag = iRoot
        Nodr.ImageIndex = 9
        Nodr.SelectedImageIndex = 9

        ' One child per logical drive is added under "Computer", with the drive root as both text
        ' and tag.
        For i = sDrives.GetLowerBound(0) To sDrives.GetUpperBound(0)
            Nodx = Nodr.Nodes.Add(sDrives(i))
            Nodx.Tag = sDrives(i)
            SetTVIcon(Nodx)

            If LCase(Nodx.Tag) = "c:\" Then
                ' Setting SelectedNode raises AfterSelect, which fills the C: node's subfolders
                ' and file list before it is expanded.
                tvOpenFiles.SelectedNode = Nodx
                tvOpenFiles.SelectedNode.EnsureVisible()
                tvOpenFiles.SelectedNode.Expand()

            End If
        Next i
        nSubNodes = GetSubNodes()
        Static sStartPath As String = ""

        ' The start path is built from the first two FileNodes entries and made one segment longer
        ' on each pass. Each match is selected, and AfterSelect then adds its children, so the
        ' next, longer path can be found on the next pass. The walk stops extending once the path
        ' is "C:\".
        sStartPath = FileNodes(0) & "\" & FileNodes(1)
        For ii = 0 To nSubNodes - 1
            If SearchForNode(sStartPath) = True Then
                tvOpenFiles.SelectedNode = SearchNode
                tvOpenFiles.SelectedNode.Expand()
                tvOpenFiles.SelectedNode.EnsureVisible()
                ' Stops the walk when no node ended up selected.
                If tvOpenFiles.SelectedNode Is Nothing Then Exit Sub
                varDirectory = tvOpenFiles.SelectedNode.Tag
                If sStartPath.ToUpper <> "C:\" Then sStartPath = sStartPath & "\" & FileNodes(ii + 2)
            End If

        Next
    End Sub
    Private Sub LoadRecentFilesTree()
        GetRecentFiles()
        lstRecentFiles.Items.Clear()
        ' GetRecentFiles fills gsRecentFiles; the loop reads its 20 entries and shows only
        ' non-empty paths that still exist on disk, so deleted or moved files drop out.
        For i As Integer = 0 To 19
            If gsRecentFiles(i) <> "" Then
                If File.Exists(gsRecentFiles(i)) = True Then
                    lstRecentFiles.Items.Add(gsRecentFiles(i))
                End If
            End If
        Next i

        ' Leaving nothing selected means nothing is previewed and bRecentFile stays False until
        ' the user picks an item.
        lstRecentFiles.SelectedIndex = -1

    End Sub

    Private Sub LoadBackUpFilesTree(ByVal Path As String)
        Try
            ' Only file names are listed, not full paths, so the backup handlers rebuild the path
            ' as gsBackUpPath & name, which needs gsBackUpPath to end with a separator. A missing
            ' folder raises an exception that is reported with a dialog.
            Dim sDirList() As String = System.IO.Directory.GetFiles(Path)
            Dim s As String = ""
            lstBackUpFiles.Items.Clear()

            For Each s In sDirList

                Dim SubDirectory As System.IO.FileInfo = New System.IO.FileInfo(s)
                Dim sTemp As String = SubDirectory.Name
                lstBackUpFiles.Items.Add(sTemp)


            Next
            lstBackUpFiles.SelectedIndex = -1
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    Private Sub lvwFiles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwFiles.Click
        Dim sFileName As String = ""
        Dim bLoaded As Boolean = False
        Dim sPathAndName As String
        Dim sCurrentPath As String
        ' Preview path is the selected folder's tag plus "\" plus the clicked item's text; the
        ' preview is cleared first, so an empty selection leaves CAD1 blank.
        sCurrentPath = tvOpenFiles.SelectedNode.Tag
        Try
            CAD1.ClearDrawing()
            If lvwFiles.SelectedItems.Count = 1 Then
                sFileName = (sCurrentPath & "\") & lvwFiles.SelectedItems(0).Text
                sTempOpenPath = sCurrentPath
                sDeleteFileName = sFileName
                ' The extension is lowercased before the Select Case, so "x.PNG" matches ".png".
                ' Any extension not listed as an image or DXF is handed to LoadLAS.
                udtGlobal.FileExt = GetFileExtension(sFileName).ToLower
                Select Case udtGlobal.FileExt
                    Case ".bmp", ".jpg", ".jpeg", ".png", ".JPEG"
                        bLoaded = CAD1.AddBitmapEntity(sFileName)
                    Case ".dxf"
                        bLoaded = CAD1.LoadDXF(sFileName)
                    Case Else
                        bLoaded = CAD1.LoadLAS(sFileName)
                End Select

                ' Zooms to fit whatever was loaded, so the whole file shows in the preview.
                CAD1.ZoomAllTool()
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    Private Sub lstRecentFiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstRecentFiles.SelectedIndexChanged
        ' Items here are full paths, so the selection is used as is. sTempOpenPath still takes the
        ' folder tree's node, not the recent file's folder.
        If bIsLoading Then Exit Sub
        Dim sFileName As String = ""
        Dim bLoaded As Boolean = False
        Dim sPathAndName As String
        Dim sCurrentPath As String
        sCurrentPath = tvOpenFiles.SelectedNode.Tag

        CAD1.ClearDrawing()
        If lstRecentFiles.SelectedItems.Count = 1 Then
            sFileName = lstRecentFiles.SelectedItem.ToString
            sTempOpenPath = sCurrentPath
            sDeleteFileName = sFileName
            udtGlobal.FileExt = GetFileExtension(sFileName).ToLower
            Select Case udtGlobal.FileExt
                Case ".bmp", ".jpg", ".jpeg", ".png"
                    bLoaded = CAD1.AddBitmapEntity(sFileName)
                Case ".dxf"
                    bLoaded = CAD1.LoadDXF(sFileName)
                Case Else
                    bLoaded = CAD1.LoadLAS(sFileName)
            End Select
            CAD1.ZoomAllTool()
        End If

        ' Set even when the selection became empty; OpenFile then sees bRecentFile with no
        ' selected item and asks the user to pick a file.
        bRecentFile = True
        bBackUpFile = False
    End Sub
    Private Sub lstBackUpFiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstBackUpFiles.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        Dim sFileName As String = ""
        Dim bLoaded As Boolean = False

        CAD1.ClearDrawing()
        If lstBackUpFiles.SelectedItems.Count = 1 Then
            sFileName = gsBackUpPath & lstBackUpFiles.SelectedItem.ToString
            sDeleteFileName = sFileName
            ' Backup files are always previewed through LoadLAS, whatever their extension.
            bLoaded = CAD1.LoadLAS(sFileName)
            CAD1.ZoomAllTool()
        End If

        bRecentFile = False
        bBackUpFile = True

    End Sub

    ''' <summary>
    ''' The drive name is not used; every drive gets image index 3.
    ''' </summary>
    Private Function DriveImageIndex(ByVal driveName As String) As Integer

        ' Return the image index to use for the drive type.
        Dim indexToUse As Integer = 3 ' disk drive icon
        Return indexToUse
    End Function

    ''' <summary>
    ''' Stores the match in SearchNode and returns whether one was found, so callers test the result
    ''' and then read the field.
    ''' </summary>
    Public Function SearchForNode(ByVal strNodeTag As String) As Boolean
        Dim bSearchForNode As Boolean = False
        SearchNode = FindNode(strNodeTag)
        If SearchNode IsNot Nothing Then
            bSearchForNode = True
        End If
        SearchForNode = bSearchForNode


    End Function
    ''' <summary>
    ''' Depth-first search: each top-level node is compared by exact, case-sensitive tag text, then
    ''' its whole subtree is searched before the next top-level node, and the first match wins. Only
    ''' nodes already added to the tree can be found. If an exception is logged, the function falls
    ''' through and returns Nothing.
    ''' </summary>
    Private Function FindNode(ByVal strNodeTag As String) As TreeNode
        Dim n As TreeNode = Nothing
        Dim nReturn As TreeNode = Nothing
        Try
            For Each n In tvOpenFiles.Nodes
                If n.Tag.ToString = strNodeTag Then
                    nReturn = n
                    Exit For
                Else
                    nReturn = FindNodeRecursive(n, strNodeTag)
                    If nReturn IsNot Nothing Then Exit For
                End If
            Next
            If nReturn Is Nothing Then
                Return Nothing
            Else
                Return nReturn
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Function
    ''' <summary>
    ''' Same pre-order walk one level down, recursing into each child's subtree before moving to its
    ''' next sibling.
    ''' </summary>
    Private Function FindNodeRecursive(ByVal n As TreeNode, ByVal strNodeTag As String) As TreeNode

        Dim nTemp As TreeNode = Nothing
        Dim nReturn As TreeNode = Nothing
        For Each nTemp In n.Nodes
            If nTemp.Tag.ToString = strNodeTag Then
                nReturn = nTemp
                Exit For
            Else
                nReturn = FindNodeRecursive(nTemp, strNodeTag)
                If nReturn IsNot Nothing Then Exit For
            End If
        Next

        If nReturn Is Nothing Then
            Return Nothing
        Else
            Return nReturn
        End If
    End Function


    ''' <summary>
    ''' Adds exactly one level of children under the selected node, each with the folder name as
    ''' text and its full path as tag. Deeper levels are filled only when those nodes are selected
    ''' in turn. A folder that cannot be read throws from GetDirectories before any child is added,
    ''' and the error is logged without a dialog.
    ''' </summary>
    Private Sub subDirs(ByVal Path As String)


        Try
            Dim sDirList() As String = System.IO.Directory.GetDirectories(Path)
            Dim currentNodeIndex As Integer = tvOpenFiles.SelectedNode.Index
            Dim subNode As TreeNode = Nothing
            Dim s As String = ""
            For Each s In sDirList

                Dim subDirectory As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(s)

                Dim sTemp As String = subDirectory.Name

                subNode = tvOpenFiles.SelectedNode.Nodes.Add(sTemp) 'add subdirectories to the nodes
                subNode.ImageIndex = 5
                subNode.Tag = s


            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)

        End Try


    End Sub

    Private Sub getFiles(ByVal Path As String)

        Try
            ' GetFiles runs before the list is cleared and sPathName updated, so an unreadable
            ' folder leaves the previous folder's list and path in place.
            Dim fileLst() As String = System.IO.Directory.GetFiles(Path)
            Dim s As String
            lvwFiles.Items.Clear()
            sPathName = Path 'Adding path from selected node 

            For Each s In fileLst
                Dim fileListingItem As New ListViewItem
                Dim fileInfo As System.IO.FileInfo = New System.IO.FileInfo(s)
                Dim sTemp As String = fileInfo.Name

                ' Only files that IsFileExtensionValid accepts are listed. Each row carries the
                ' last-write date in its second column and the full path in its tag.
                If IsFileExtensionValid(fileInfo.Name) = True Then
                    Dim sDate As String
                    sDate = fileInfo.LastWriteTime.Date.ToShortDateString()
                    fileListingItem.Text = sTemp
                    fileListingItem.SubItems.Add(sDate)
                    lvwFiles.Items.Add(fileListingItem).Tag = s
                    fileListingItem = Nothing
                End If
            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)

        End Try
    End Sub
    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwFiles.ColumnClick
        ' modify the ListViewItemSorter object to do the actual sorting
        Static sorter As New ListViewItemSorterClass
        sorter.CultureInfoName = "iv"
        sorter.Column = e.Column

        ' determine the type of column to sort
        sorter.ColumnType = sorter.DetectColumnType(lvwFiles, e.Column)

        ' set the comparison method
        sorter.CompareMethod = Microsoft.VisualBasic.CompareMethod.Binary
        sorter.CompareFromLeftToDiff = False

        sorter.InvertSortOrder()
        ' On the first click, assigning ListViewItemSorter sorts the list by itself; later clicks
        ' reuse the assigned sorter and call Sort directly.
        If lvwFiles.ListViewItemSorter Is Nothing Then
            lvwFiles.ListViewItemSorter = sorter
        Else

            lvwFiles.Sort()

        End If

    End Sub
    Private Sub btnFolder_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFolder.ItemClick
        Dim sCurrentPath As String = tvOpenFiles.SelectedNode.Tag
        Try
            ' The backup tab opens the backup folder under gsSystemPath; every other tab,
            ' including Recent, opens the folder selected in the tree.
            Select Case iTabSelected
                Case 2 'Back up
                    System.Diagnostics.Process.Start("explorer.exe", gsSystemPath & "\Patterns\BackUp\")
                Case Else
                    System.Diagnostics.Process.Start("explorer.exe", sCurrentPath)
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)

        End Try

    End Sub
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick
        Try
            ' Deletes the file last previewed in any tab after the user confirms with reply 2,
            ' then refreshes the list of the tab now shown.
            If sDeleteFileName <> "" Then
                sMsg = "This command cannot be undone.  Delete print layout " & sDeleteFileName & " ?"
                iResponse = CustomBox(sMsg, 2)
                If iResponse = 2 Then
                    Kill(sDeleteFileName)
                    sDeleteFileName = ""
                    Select Case iTabSelected
                        Case 2
                            LoadBackUpFilesTree(gsBackUpPath)
                        Case 1
                            ' Reloading the recent list after the delete drops the file, because
                            ' entries that no longer exist on disk are skipped.
                            GetRecentFiles()
                            lstRecentFiles.Items.Clear()
                            For i = 0 To 19
                                If gsRecentFiles(i) <> "" Then
                                    If File.Exists(gsRecentFiles(i)) = True Then
                                        lstRecentFiles.Items.Add(gsRecentFiles(i))
                                    End If
                                End If
                            Next
                            lstRecentFiles.SelectedIndex = -1
                        Case Else
                            ' LastOpenPath is set to the folder the file was previewed from before
                            ' the tree is rebuilt from scratch.
                            udtGlobal.LastOpenPath = sTempOpenPath
                            LoadOpenFilesTreeView()
                    End Select


                    ' The preview still shows the deleted file, so it is cleared and redrawn.
                    CAD1.ClearDrawing()
                    CAD1.RedrawTool()
                End If
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)

        End Try

    End Sub

    Private Sub lblScreen_ItemClick(sender As Object, e As ItemClickEventArgs) Handles lblScreen.ItemClick
        ' Only sets the global gbShowAllFiles flag; this form reads it nowhere.
        gbShowAllFiles = True
    End Sub

    Private Sub OpenFile()
        Dim pt As New Point2d
        Dim pt1 As New Point2d
        Dim pt2 As New Point2d
        Dim sPath As String = ""
        Dim bLoaded As Boolean = False
        Dim sCurrentPath As String
        ' Read before the Try, so it always comes from the tree even when the file comes from the
        ' recent or backup list.
        sCurrentPath = tvOpenFiles.SelectedNode.Tag.ToString
        Try
            ' The open goes ahead only when the source in use has a selection.
            If (lvwFiles.SelectedItems.Count = 0 And bRecentFile = False And bBackUpFile = False) Or (bRecentFile = True And lstRecentFiles.SelectedItems.Count = 0) Or (bBackUpFile = True And lstBackUpFiles.SelectedItems.Count = 0) Then
                sMsg = "Please select a file to open."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            ' The dialog is hidden before loading; an exception after this point is logged without
            ' a dialog and leaves the form hidden but not disposed.
            Hide()

            If gsDrawingName = "" Then gsDrawingName = "Drawing 1"
            ' A tool code of 0 is treated as a plain open.
            If glCurrUserTool = 0 Then glCurrUserTool = 2086
            If bRecentFile = True Then
                ' A recent entry moves LastOpenPath and CurrPath to that file's own folder and
                ' names the drawing after it. For example, "D:\Work\a.las" gives CurrPath
                ' "D:\Work\" and the name "a.las".
                sPath = Trim(lstRecentFiles.Text)
                udtGlobal.LastOpenPath = GetDirectoryName(sPath)
                udtGlobal.CurrPath = udtGlobal.LastOpenPath & "\"
                udtGlobal.FileExt = GetFileExtension(sPath).ToLower
                gsDrawingName = GetFileNameWithoutExtension(sPath) & udtGlobal.FileExt
            Else
                If bBackUpFile = True Then
                    sPath = gsBackUpPath & lstBackUpFiles.Text
                    udtGlobal.FileExt = GetFileExtension(sPath).ToLower
                    ' A backup opened as a drawing gets the generic name "Drawing 1", and
                    ' LastOpenPath and CurrPath are left unchanged.
                    If glCurrUserTool = 2086 Then gsDrawingName = "Drawing 1"
                Else
                    ' Folder files keep their own name only in open mode. CurrPath moves to the
                    ' listed folder only in open mode, and a CurrPath under gsSystemPath's
                    ' Examples folder resets the name to "Drawing 1".
                    If glCurrUserTool = 2086 Then gsDrawingName = lvwFiles.SelectedItems(0).Text
                    sPath = (sCurrentPath & "\") & lvwFiles.SelectedItems(0).Text
                    udtGlobal.FileExt = GetFileExtension(sPath).ToLower
                    udtGlobal.LastOpenPath = sPathName
                    If glCurrUserTool = 2086 Then udtGlobal.CurrPath = sPathName & "\"
                    If udtGlobal.CurrPath = gsSystemPath & "Examples\" Then
                        gsDrawingName = "Drawing 1"
                    End If
                End If
            End If

            Select Case glCurrUserTool
                Case 2086
                    ' In open mode a non-empty drawing is cleared and redrawn first; both branches
                    ' then load the file in the same way. Images are placed at 10 pixels per inch,
                    ' DXF goes through LoadDXF, and everything else through LoadLAS.
                    If gActiveCAD.IsDrawingEmpty = False Then

                        gActiveCAD.ClearDrawing()
                        gActiveCAD.RedrawTool()
                        Select Case udtGlobal.FileExt
                            Case ".bmp", ".jpg", ".jpeg", ".png"
                                gActiveCAD.SetBitmapPixelsPerInch(10)
                                bLoaded = gActiveCAD.AddBitmapEntity(sPath)
                            Case ".dxf"
                                bLoaded = gActiveCAD.LoadDXF(sPath)
                            Case ".grd"
                                ' A ".grd" file loads the same way whatever the answer; a reply of
                                ' 2 also calls NonOverlapSymbols(1) after loading.
                                sMsg = "Explode graded nest?"
                                iResponse = CustomBox(sMsg, 2)
                                If iResponse = 2 Then
                                    bLoaded = gActiveCAD.LoadLAS(sPath)
                                    gActiveCAD.NonOverlapSymbols(1)
                                Else
                                    bLoaded = gActiveCAD.LoadLAS(sPath)
                                End If
                            Case Else
                                bLoaded = gActiveCAD.LoadLAS(sPath)
                        End Select
                        gbDrawingHasChanged = False
                    Else
                        Select Case udtGlobal.FileExt
                            Case ".bmp", ".jpg", ".jpeg", ".png"
                                gActiveCAD.SetBitmapPixelsPerInch(10)
                                bLoaded = gActiveCAD.AddBitmapEntity(sPath)
                            Case ".dxf"
                                bLoaded = gActiveCAD.LoadDXF(sPath)
                            Case ".grd"
                                sMsg = "Explode graded nest?"
                                iResponse = CustomBox(sMsg, 2)
                                If iResponse = 2 Then
                                    bLoaded = gActiveCAD.LoadLAS(sPath)
                                    gActiveCAD.NonOverlapSymbols(1)
                                Else
                                    bLoaded = gActiveCAD.LoadLAS(sPath)
                                End If
                            Case Else
                                bLoaded = gActiveCAD.LoadLAS(sPath)
                        End Select

                        gbDrawingHasChanged = False
                    End If

                    frmEditor.sbDrawingName.Caption = "Drawing Name: " & gsDrawingName
                    ' Only non-image, non-DXF files are added to the recent list. The stored list
                    ' is reloaded into gsRecentFiles before sPath is written.
                    Select Case udtGlobal.FileExt
                        Case ".bmp", ".jpg", ".jpeg", ".png", ".dxf"
                        Case Else
                            GetRecentFiles()
                            WriteRecentFiles(sPath)
                    End Select

                Case 2084
                    ' In merge mode the new file goes to the right of the existing drawing. All
                    ' entities are selected and zoomed to, and the zoom corners are read back; the
                    ' insertion point takes X one unit past pt2.X and Y from pt1.Y. For example,
                    ' corners (0,0) and (20,10) give the point (21,0). With an empty drawing, pt
                    ' stays as constructed.
                    If gActiveCAD.IsDrawingEmpty = False Then
                        bLoaded = gActiveCAD.SelectAll()
                        gActiveCAD.ZoomSelectedTool()
                        GetCurrentZoomBP(pt1, pt2)
                        pt2.X = pt2.X + 1
                        pt.X = pt2.X
                        pt.Y = pt1.Y
                    End If

                    Select Case udtGlobal.FileExt
                        Case ".bmp", ".jpg", ".jpeg", ".png"
                            gActiveCAD.SetBitmapPixelsPerInch(10)
                            bLoaded = gActiveCAD.AddBitmapEntity(sPath, pt.X, pt.Y)
                        Case Else
                            ' Every non-image extension is merged through MergeDXFWithPoint at the
                            ' computed point.
                            gActiveCAD.MergeDXFWithPoint(sPath, pt.X, pt.Y)

                    End Select
                    ' A merge leaves the drawing marked as changed, while an open marks it
                    ' unchanged.
                    gbDrawingHasChanged = True
            End Select


            ' The undo history restarts: the temporary files are removed and the loaded drawing is
            ' saved as level 0, for example gsUndoPath & "0.pat".
            giUndoLevel = 0
            KillTempFiles()
            sPath = gsUndoPath & CStr(giUndoLevel) & ".pat"
            bLoaded = gActiveCAD.SaveLAS(sPath)
            ' Resetting the tool code to 0, together with clearing both source flags, returns the
            ' editor to no active tool before the form is disposed.
            glCurrUserTool = 0
            bLoaded = gActiveCAD.DeSelectAll()
            gActiveCAD.ZoomAllTool()
            UpdateTDRSettings()
            AutoSaveTDR()
            bRecentFile = False
            bBackUpFile = False

            Me.Dispose()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

End Class
