' Shows a folder picker tree and lets the user confirm the folder for the Cameo v6 files. FillTree
' builds the roots (Desktop, My Documents and My Computer with its drives), then walks down a path
' built from FileNodes and selects each level. Every selection, from the user or from code, fires
' folderTree_AfterSelect, which loads that node's subfolders through subDirs and records the
' node's tag in gsCameoPrevPath. btnOk accepts the choice only when gsCameoPrevPath equals
' gsCameo6Path, and then copies it into frmUpgrade.txtFolder.
Imports System.IO
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports CyroTo.modUtilities
Imports CyroTo.modGlobals
Imports CyroTo.modStructures

Public Class frmBrowse

    Dim bIsLoading As Boolean = True
    ''' <summary>
    ''' Set by SearchForNode and read by FillTree right after a successful search.
    ''' </summary>
    Dim SearchNode As TreeNode
    Dim varDirectory As String
    Dim sMsg As String
    Dim iResponse As Integer

    Private Sub frmBrowse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        bIsLoading = True

        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        ' The size grows by 40 by 25 pixels after the skin is applied.
        Me.Height += 40
        Me.Width += 25

        FillTree()

        bIsLoading = False

    End Sub

    ''' <summary>
    ''' Adds one child per subfolder of Path to the currently selected node, so it must only run
    ''' while the node for Path is selected, as folderTree_AfterSelect ensures.
    ''' </summary>
    Private Sub subDirs(ByVal Path As String)
        Dim Subs As String
        Dim Nodx As TreeNode
        Dim RootDir As String
        Dim Dirs() As String
        Dim iDirCount As Integer

        Try
            Dirs = Directory.GetDirectories(Path)
            iDirCount = TreeView.SelectedNode.Index

            For Each Subs In Dirs
                Dim NewDir As New DirectoryInfo(Subs)
                RootDir = NewDir.Name
                Nodx = TreeView.SelectedNode.Nodes.Add(RootDir)
                Nodx.ImageIndex = 5
                Nodx.Tag = Subs
            Next Subs
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub FillTree()

        Dim DriveList() As String
        Dim Node As TreeNode
        Dim NodeD As TreeNode
        Dim SubNodes As Integer
        Dim i As Integer = 0
        Dim j As Integer = 0
        Try
            DriveList = Directory.GetLogicalDrives
            Node = (TreeView.Nodes.Add("Desktop"))
            Node.Tag = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            Node.ImageIndex = 8
            Node.SelectedImageIndex = 8
            Node = (TreeView.Nodes.Add("My Documents"))
            Node.Tag = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            Node.ImageIndex = 5
            Node.SelectedImageIndex = 6
            NodeD = (TreeView.Nodes.Add("My Computer"))
            NodeD.Tag = "My Computer"
            NodeD.ImageIndex = 9
            NodeD.SelectedImageIndex = 9
            For i = DriveList.GetLowerBound(0) To DriveList.GetUpperBound(0)
                Node = NodeD.Nodes.Add(DriveList(i))
                Node.Tag = DriveList(i)
                SetTVIcon(Node)
                ' Selecting C:\ fires AfterSelect, which fills its subfolders before it is
                ' expanded.
                If LCase(Node.Tag) = "c:\" Then
                    TreeView.SelectedNode = Node
                    TreeView.SelectedNode.EnsureVisible()
                    TreeView.SelectedNode.Expand()
                End If
            Next i
            ' When the v6 folder exists, it becomes the preset choice before the path walk below
            ' changes the selection.
            If Directory.Exists(gsCameo6Path) Then
                gsCameoPrevPath = gsCameo6Path
                gbCameo6 = True
            End If
            SubNodes = GetSubNodes()
            Static preSearch As String = ""
            ' The walk starts from the first two FileNodes joined, e.g. "C:" and "Data" give
            ' "C:\Data"; each match appends the next element, e.g. "C:\Data\App". If a search
            ' fails, preSearch stays the same and the next pass tries it again.
            preSearch = FileNodes(j) + "\" + FileNodes(j + 1)
            For j = 0 To SubNodes - 1
                If SearchForNode(preSearch) Then
                    ' Selecting the match loads its subfolders through AfterSelect, so the next
                    ' deeper path can be found.
                    TreeView.SelectedNode = SearchNode
                    TreeView.SelectedNode.Expand()
                    TreeView.SelectedNode.EnsureVisible()
                    If TreeView.SelectedNode Is Nothing Then
                        Exit Sub
                    Else
                        varDirectory = TreeView.SelectedNode.Tag
                        If preSearch.ToUpper <> "C:\" Then
                            preSearch = preSearch & "\" & FileNodes(j + 2)
                        End If
                    End If
                End If
            Next j
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Children are cleared and reloaded on every selection except My Computer, including selections
    ''' made in code. The selected tag always becomes gsCameoPrevPath.
    ''' </summary>
    Private Sub folderTree_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeView.AfterSelect

        Dim sPath As String = TreeView.SelectedNode.Tag
        ' The My Computer tag is not a path, so its drive children are kept.
        If sPath <> "My Computer" Then
            TreeView.SelectedNode.Nodes.Clear()

            If Not (sPath) Is Nothing Then subDirs(sPath)
        End If
        gsCameoPrevPath = sPath
        TreeView.SelectedImageIndex = 6
    End Sub

    Private Sub SetTVIcon(Nodx As Windows.Forms.TreeNode)

        ' Tags of four characters or fewer, such as "C:\", are treated as drive roots; longer
        ' paths get folder images.
        If Len(Nodx.Tag) <= 4 Then
            Nodx.ImageIndex = DriveImageIndex(Nodx.Tag)
            Nodx.SelectedImageIndex = Nodx.ImageIndex
        Else
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 6
        End If
    End Sub

    ''' <summary>
    ''' Returns 3 whatever drive name is passed.
    ''' </summary>
    Private Function DriveImageIndex(ByVal driveName As String) As Integer

        Dim s As Integer
        s = 3
        Return s
    End Function
    Function SearchForNode(ByVal strNodeTag As String) As Boolean
        SearchNode = FindNode(strNodeTag)
        If (Not SearchNode Is Nothing) Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Depth-first, pre-order search over all roots that returns the first node whose tag text
    ''' matches exactly; the comparison is case-sensitive, so "c:\data" won't match "C:\Data".
    ''' </summary>
    Private Function FindNode(ByVal strNodeTag As String) As TreeNode

        Dim n As TreeNode
        For Each n In TreeView.Nodes
            If n.Tag.ToString = strNodeTag Then
                Return n
            End If
            Dim nRet As TreeNode = FindNodeRecursive(n, strNodeTag)
            If Not nRet Is Nothing Then
                Return nRet
            End If
        Next
        Return Nothing
    End Function
    Private Function FindNodeRecursive(ByVal n As TreeNode, ByVal strNodeTag As String) As TreeNode

        Dim child As TreeNode

        For Each child In n.Nodes
            If child.Tag.ToString = strNodeTag Then
                Return child
            End If
            Dim nRet As TreeNode = FindNodeRecursive(child, strNodeTag)
            If Not nRet Is Nothing Then
                Return nRet
            End If
        Next
        Return Nothing
    End Function
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        'Cameo 7 is a self contained version so the program should use the standard
        'Cameo 6.0 directory in C:
        'if C:\cameo 6.0 exists then don't allow the user to browse for it just use it

        If gsCameoPrevPath = gsCameo6Path Then
        Else
            sMsg = "The Cameo v6 files are not located in this folder.  Please browse to the location of the Cameo v6 files."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        frmUpgrade.txtFolder.Text = gsCameoPrevPath
        Me.Dispose()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

End Class
