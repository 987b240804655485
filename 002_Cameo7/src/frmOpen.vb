' A file browser dialog that lists drives and folders in a tree, shows the valid pattern files of
' the selected folder, previews a clicked file in the embedded CAD1 control, and merges the chosen
' file into the active drawing. On load the tree gets Desktop, My Documents and a Computer node
' with one child per logical drive. It is then walked down the path held in FileNodes, using the
' result of GetSubNodes as the loop bound. Selecting any folder node clears and refills that
' node's children and the file list, so deeper levels exist only after their parent has been
' selected.
Imports System.IO
Imports Microsoft.VisualBasic

Imports CADEngine.NET

Public Class frmOpen

    Dim sFileName As String = ""
    ''' <summary>
    ''' Folder last listed by getFiles, saved as LastOpenPath when Open is pressed.
    ''' </summary>
    Dim sPathName As String = ""
    Dim bIsLoading As Boolean
    ''' <summary>
    ''' Match left by SearchForNode for Load to read.
    ''' </summary>
    Dim SearchNode As TreeNode = Nothing
    ''' <summary>
    ''' Tag of the deepest node matched during the path walk in Load.
    ''' </summary>
    Dim varDirectory As String = ""

    Private Sub frmOpen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer = 0
        Dim k As Integer = 0
        Dim FirstDriveNode As TreeNode = Nothing
        Dim newNode As TreeNode = Nothing
        Dim nFileNodesEnd As Integer

        ' Any runtime error here continues at the next statement, so the form still opens with
        ' whatever part of the tree was built.
        On Error Resume Next

        bIsLoading = True

        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        Text = udtGlobal.ProgramTitle & ": " & "Select Patterns"

        If gbReleaseMode Then
            udtShow.ShowAllFiles = True
        End If


        '----set initial cad properties-----
        CAD1.SetConstructionPoint(False)
        CAD1.RedrawTool()
        CAD1.ShowScrollBars(False)
        CAD1.SetAutoFocus(False)

        Dim drives As String() = Directory.GetLogicalDrives()

        newNode = TreeView.Nodes.Add("Desktop")
        ' Each node's Tag holds the real path and its text is only the display name; all lookups
        ' and file paths use the Tag.
        newNode.Tag = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        newNode.ImageIndex = 8
        newNode.SelectedImageIndex = 8

        newNode = TreeView.Nodes.Add("My Documents")
        newNode.Tag = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        newNode.ImageIndex = 5
        newNode.SelectedImageIndex = 6

        FirstDriveNode = TreeView.Nodes.Add("Computer")
        ' This tag is a marker that AfterSelect skips, so the drive children added below are never
        ' cleared.
        FirstDriveNode.Tag = "Computer"
        FirstDriveNode.ImageIndex = 9
        FirstDriveNode.SelectedImageIndex = 9

        For i = drives.GetLowerBound(0) To drives.GetUpperBound(0)
            newNode = FirstDriveNode.Nodes.Add(drives(i))
            newNode.Tag = drives(i)
            SetTVIcon(newNode)

            If LCase(newNode.Tag) = "c:\" Then
                ' Selecting the node raises AfterSelect, which adds its subfolders; the walk below
                ' can only find nodes that already exist this way.
                TreeView.SelectedNode = newNode
                TreeView.SelectedNode.EnsureVisible()
                TreeView.SelectedNode.Expand()
            End If

        Next

        nFileNodesEnd = GetSubNodes()

        Static tmpString As String = ""

        ' Static keeps the value between calls, but it is reassigned here on every load. For
        ' example, FileNodes "C:" and "Patterns" give "C:\Patterns".
        tmpString = FileNodes(0) & "\" & FileNodes(1)

        ' Each pass selects the matched node, which loads its children, then appends the next
        ' segment. If a segment is not found, tmpString stops growing and later passes retry the
        ' same path.
        For k = 0 To nFileNodesEnd - 1
            If SearchForNode(tmpString) Then
                TreeView.SelectedNode = SearchNode

                TreeView.SelectedNode.Expand()

                TreeView.SelectedNode.EnsureVisible()

                If TreeView.SelectedNode Is Nothing Then
                    Exit Sub
                End If

                varDirectory = TreeView.SelectedNode.Tag

                If tmpString.ToUpper <> "C:\" Then

                    tmpString = tmpString & "\" & FileNodes(k + 2)

                End If

            End If
        Next k

        bIsLoading = False
    End Sub

    Private Sub folderTree_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
        Try
            Dim tmpString As String = TreeView.SelectedNode.Tag.ToString
            If tmpString Is Nothing Then
            ElseIf tmpString Is "Computer" Then
            Else

                ' Clearing first keeps a reselected node from collecting duplicate children.
                TreeView.SelectedNode.Nodes.Clear()
                subDirs(tmpString)
                getFiles(tmpString)

            End If


            TreeView.SelectedImageIndex = 6
        Catch exp As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, exp)
        End Try

    End Sub

    Private Sub SetTVIcon(ByVal Nodx As TreeNode)
        ' A short tag such as "C:\" (3 characters) is taken as a drive root; longer tags get the
        ' closed and open folder icons 5 and 6.
        If Len(Nodx.Tag) <= 4 Then
            Nodx.ImageIndex = DriveImageIndex(Nodx.Tag)
            Nodx.SelectedImageIndex = Nodx.ImageIndex
        Else
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 6
        End If

    End Sub

    Private Sub lvwFiles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwFiles.Click
        Dim tmpFileName As String = ""
        Dim tmpSuccess As Boolean = False
        Dim tmpFolder As String = TreeView.SelectedNode.Tag

        ' The preview is cleared on every click, so a click that leaves anything other than
        ' exactly one item selected shows an empty drawing.
        CAD1.ClearDrawing()

        If lvwFiles.SelectedItems.Count = 1 Then
            ' The path is rebuilt from the tree node's tag and the item text, not from the item's
            ' Tag.
            tmpFileName = tmpFolder & "\" & lvwFiles.SelectedItems(0).Text
            tmpSuccess = CAD1.LoadLAS(tmpFileName)
            CAD1.ZoomAllTool()
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dispose()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Dim tmpMin As Point2d = New Point2d
        Dim tmpMax As Point2d = New Point2d
        Dim tmpInsert As Point2d = New Point2d
        Dim tmpFileName As String = ""
        Dim tmpResult As Boolean = False
        Dim tmpFolder As String = TreeView.SelectedNode.Tag

        Try
            '----load the dxf-----
            tmpFileName = tmpFolder & "\" & lvwFiles.SelectedItems(0).Text
            Me.Hide()
            udtGlobal.LastOpenPath = sPathName
            UpdateGlobalSettings()

            '----select all-------
            tmpResult = gActiveCAD.SelectAll()
            If Not gActiveCAD.IsAnythingSelected() Then
                tmpInsert.X = 0
                GoTo NoEntities
            End If

            '----zoom selection-------
            gActiveCAD.ZoomSelectedTool()

            GetCurrentZoomBP(tmpMin, tmpMax)  'get boundary points for insert point

            ' The merge is placed one unit right of the existing geometry. For example, a maximum
            ' X of 12.5 gives an insertion X of 13.5.
            tmpMax.X = tmpMax.X + 1
            tmpInsert.X = tmpMax.X

' Reached directly when the drawing was empty, skipping the zoom and bounds steps.
NoEntities:
            '----merge drawing-------
            gActiveCAD.MergeDXFWithPoint(tmpFileName, tmpInsert.X, tmpInsert.Y)

            '----select all-------
            tmpResult = gActiveCAD.SelectAll()

            '----explode all----
            gActiveCAD.ExplodeTool()

            '----de-select all----
            gActiveCAD.UnloadUnusedSymbolDefinitions()

            ' Clears the selection left by SelectAll before the final zoom to the whole drawing.
            tmpResult = gActiveCAD.DeSelectAll()
            gActiveCAD.ZoomAllTool()
            UpdateGlobalSettings()

            Dispose()

        Catch exp As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, exp)
        End Try


    End Sub


    Private Function DriveImageIndex(ByVal driveName As String) As Integer
        ' Every drive gets image 3 whatever its name.
        Return 3
    End Function

    ''' <summary>
    ''' Returns True when a node with this exact tag exists; otherwise it falls through and returns
    ''' the default False.
    ''' </summary>
    Public Function SearchForNode(ByVal strNodeTag As String) As Boolean
        SearchNode = FindNode(strNodeTag)
        If SearchNode IsNot Nothing Then
            Return True
        End If
    End Function

    ''' <summary>
    ''' Depth-first search: each top-level node is checked, then its whole subtree, and the first
    ''' match in tree order wins. The tag must match exactly, including case and any trailing
    ''' backslash.
    ''' </summary>
    Private Function FindNode(ByVal strNodeTag As String) As TreeNode
        For Each n As TreeNode In TreeView.Nodes
            If n.Tag.ToString = strNodeTag Then
                Return n
            Else
                FindNode = FindNodeRecursive(n, strNodeTag)
                If FindNode IsNot Nothing Then
                    Exit Function
                End If
            End If
        Next
        Return Nothing
    End Function

    Private Function FindNodeRecursive(ByVal n As TreeNode, ByVal strNodeTag As String) As TreeNode

        ' Recursively search through all child nodes
        For Each child As TreeNode In n.Nodes
            If child.Tag.ToString = strNodeTag Then
                Return child
            Else
                ' Returns Nothing when no node in this subtree matches, so the caller moves on to
                ' the next sibling.
                FindNodeRecursive = FindNodeRecursive(child, strNodeTag)
                If FindNodeRecursive IsNot Nothing Then
                    Exit Function
                End If
            End If

        Next

        FindNodeRecursive = Nothing

    End Function

    Private Sub subDirs(ByVal Path As String)
        Try
            ' Only one level is added; grandchildren appear when a child is selected.
            Dim myDirs As String() = Directory.GetDirectories(Path)
            Dim item As String
            Dim newNode As TreeNode
            Dim selNodeIndex As Integer
            selNodeIndex = TreeView.SelectedNode.Index
            For Each item In myDirs
                Dim dInfo As New DirectoryInfo(item)
                Dim dName As String = dInfo.Name
                newNode = TreeView.SelectedNode.Nodes.Add(dName)
                newNode.ImageIndex = 5
                newNode.Tag = item

            Next

        Catch exp As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, exp)
        End Try
    End Sub

    Private Sub getFiles(ByVal Path As String)
        Try

            ' If listing fails, the error goes to GeneralError before the list is cleared, so the
            ' previous file list and sPathName stay in place.
            Dim Files As String() = Directory.GetFiles(Path)
            Dim item As String

            lvwFiles.Items.Clear()
            sPathName = Path

            For Each item In Files
                Dim lstItem As New ListViewItem
                Dim fileData As New FileInfo(item)
                Dim fName As String = fileData.Name
                ' Only names that pass IsFileExtensionValid are listed. Each item holds the file
                ' name, its last-write date as a subitem, and its full path as the Tag.
                If IsFileExtensionValid(fileData.Name) Then
                    Dim fDate As String = fileData.LastWriteTime.Date.ToShortDateString
                    lstItem.Text = fName
                    lstItem.SubItems.Add(fDate)
                    lvwFiles.Items.Add(lstItem).Tag = item
                    lstItem = Nothing
                End If


            Next

        Catch exp As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, exp)
        End Try
    End Sub

End Class
