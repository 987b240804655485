' Lets the user pick a backup folder from a tree holding Desktop, My Documents and the logical
' drives, and loads a folder's subfolders only when its node is selected. Load saves the current
' udtGlobal.DefaultFolder and then calls FillTree, which builds the root nodes and selects nodes
' along a stored path. Each selection runs AfterSelect, which lists the node's children through
' subDirs and writes the folder into udtGlobal.DefaultFolder. SearchForNode leaves its match in
' the shared SearchNode field for FillTree to read. OK copies the chosen folder into frmSettings,
' Cancel puts back the saved folder, and both dispose the form.
Imports System.IO

Imports DevExpress
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.Drawing
Imports DevExpress.Skins
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.Skins
Imports Microsoft
Imports DevExpress.Utils

Public Class frmBrowse
    Private bIsLoading As Boolean = True
    Private sPrevDefaultFolder As String
    ''' <summary>
    ''' Set by each SearchForNode call, holding the matching node or Nothing when no node matched.
    ''' </summary>
    Dim SearchNode As TreeNode
    Dim varDirectory As String
    Dim sMsg As String
    Dim iResponse As Integer

    Private Sub frmBrowse_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        bIsLoading = True
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        Select Case udtGlobal.SkinName
            Case "Metropolis"
                ' The Metropolis skin gets 40 more units of height and 25 more of width.
                Me.Height = Me.Height + 40
                Me.Width = Me.Width + 25
        End Select
        ' This must be saved before FillTree, because selecting nodes there already overwrites
        ' DefaultFolder through AfterSelect, and Cancel restores this earlier value.
        sPrevDefaultFolder = udtGlobal.DefaultFolder
        FillTree()
        bIsLoading = False
    End Sub

    Private Sub subDirs(ByVal Path As String)
        Dim Directories() As String
        Dim I As Integer
        Dim Dir As String
        Dim Tmp As String
        Dim Node As TreeNode
        Dim TmpDI As System.IO.DirectoryInfo
        Try
            ' Only the immediate subfolders are read. If reading fails, the Catch shows the full
            ' exception text and keeps any nodes already added.
            Directories = Directory.GetDirectories(Path)
            I = TreeView.SelectedNode.Index
            For Each Dir In Directories
                TmpDI = New System.IO.DirectoryInfo(Dir)
                Tmp = TmpDI.Name
                ' Children go under the currently selected node, so the parent must be selected
                ' first. The full path is kept in Tag for later lookups by FindNode.
                Node = TreeView.SelectedNode.Nodes.Add(Tmp)
                Node.ImageIndex = 5
                Node.Tag = Dir
            Next
        Catch Except As Exception
            MsgBox(Except.ToString)
        End Try
    End Sub

    Private Sub FillTree()
        Dim MyNode As TreeNode
        Dim Drives() As String
        Dim I As Integer = 0
        Dim J As Integer = 0
        Dim MaxCnt As Integer

        Try
            Drives = Directory.GetLogicalDrives()
            MyNode = TreeView.Nodes.Add("Desktop")
            MyNode.Tag = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            MyNode.ImageIndex = 8
            MyNode.SelectedImageIndex = 8

            MyNode = TreeView.Nodes.Add("My Documents")
            MyNode.Tag = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            MyNode.ImageIndex = 5
            MyNode.SelectedImageIndex = 6

            Dim nodeComputer As TreeNode = TreeView.Nodes.Add("My Computer")
            nodeComputer.Tag = "My Computer"
            nodeComputer.ImageIndex = 9
            nodeComputer.SelectedImageIndex = 9

            For I = Drives.GetLowerBound(0) To Drives.GetUpperBound(0)
                MyNode = nodeComputer.Nodes.Add(Drives(I))
                MyNode.Tag = Drives(I)
                SetTVIcon(MyNode)
                ' Drive tags look like "C:\", and LCase makes the match ignore case. Selecting
                ' this node fires AfterSelect, which fills in its subfolders.
                If LCase(MyNode.Tag) = "c:\" Then
                    TreeView.SelectedNode = MyNode
                    TreeView.SelectedNode.EnsureVisible()
                    TreeView.SelectedNode.Expand()
                End If
            Next
            MaxCnt = GetSubNodes()
            Static sPath As String = ""
            ' sPath starts from the first two FileNodes entries. For example, with entries "C:",
            ' "A" and "B" it begins as "C:\A".
            sPath = FileNodes(J) & "\" & FileNodes(J + 1)
            For J = 0 To MaxCnt - 1
                ' When a match is found, selecting it loads its children, so the longer path can
                ' match on the next pass: after "C:\A" is found, "C:\A\B" is searched. When no
                ' match is found, sPath is unchanged and the same path is tried again.
                If SearchForNode(sPath) = True Then
                    TreeView.SelectedNode = SearchNode
                    TreeView.SelectedNode.Expand()
                    TreeView.SelectedNode.EnsureVisible()
                    If TreeView.SelectedNode Is Nothing Then Exit Sub
                    varDirectory = TreeView.SelectedNode.Tag
                    If sPath.ToUpper <> "C:\" Then sPath = sPath & "\" & FileNodes(J + 2)
                End If
            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    Private Sub folderTree_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
        Dim strSelectedFolder As String
        Dim sProcName As String
        Try
            strSelectedFolder = TreeView.SelectedNode.Tag
            If strSelectedFolder = "My Computer" Then Exit Sub
            ' Paths over 245 characters are refused. The default folder falls back to BackUp under
            ' gsSystemPath, and the node's children are not loaded.
            If strSelectedFolder.Length > 245 Then
                sMsg = "The specified path is too long.  Windows limits the length of a fully qualified directory name to less than 248 characters." & _
                        "  Please select a different location for the back up."
                MsgBox(sMsg)
                udtGlobal.DefaultFolder = gsSystemPath & "\BackUp"
                Exit Sub
            End If
            ' The children are cleared first, so selecting the same folder again rebuilds its list
            ' instead of adding duplicates.
            TreeView.SelectedNode.Nodes.Clear()
            If Not strSelectedFolder Is Nothing Then
                Call subDirs(strSelectedFolder)
            End If
            ' Every selection updates the global default folder, and Cancel restores the previous one.
            udtGlobal.DefaultFolder = strSelectedFolder
            TreeView.SelectedImageIndex = 6
        Catch ex As Exception
            sProcName = System.Reflection.MethodBase.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub SetTVIcon(ByVal Nodx As TreeNode)
        ' Tags longer than four characters are folders and get images 5 and 6 for unselected and
        ' selected. A drive tag such as "C:\" has three characters, so its image comes from
        ' DriveImageIndex.
        If Len(Nodx.Tag) > 4 Then
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 6
        Else
            Nodx.ImageIndex = DriveImageIndex(Nodx.Tag)
            Nodx.SelectedImageIndex = Nodx.ImageIndex
        End If
    End Sub

    Private Function DriveImageIndex(ByVal driveName As String) As Integer
        ' Returns 3 for any drive name.
        Dim retVal As Integer = 3
        Return retVal
    End Function

    Public Function SearchForNode(ByVal strNodeTag As String) As Boolean
        SearchNode = FindNode(strNodeTag)

        If (Not SearchNode Is Nothing) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Searches depth-first through every root and its descendants, checking each node before its
    ''' children. The first node whose Tag string exactly equals the argument, case included, is
    ''' returned.
    ''' </summary>
    Private Function FindNode(ByVal strNodeTag As String) As TreeNode
        Dim n As TreeNode
        For Each n In TreeView.Nodes
            If n.Tag.ToString() = strNodeTag Then Return n
            Dim retNode As TreeNode = FindNodeRecursive(n, strNodeTag)
            If Not retNode Is Nothing Then Return retNode
        Next
        Return Nothing
    End Function

    Private Function FindNodeRecursive(ByVal n As TreeNode, ByVal strNodeTag As String) As TreeNode
        'recursively search the child nodes for a target node
        Dim t As TreeNode
        For Each t In n.Nodes
            If t.Tag.ToString() = strNodeTag Then Return t
            Dim retNode As TreeNode = FindNodeRecursive(t, strNodeTag)
            If Not retNode Is Nothing Then Return retNode
        Next
        Return Nothing
    End Function

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Copies the last selected folder, or the fallback set by AfterSelect, into the settings
        ' form's text box before the dialog is disposed.
        frmSettings.txtBackUpFolder.Text = udtGlobal.DefaultFolder
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        udtGlobal.DefaultFolder = sPrevDefaultFolder
        Me.Dispose()
    End Sub
End Class
