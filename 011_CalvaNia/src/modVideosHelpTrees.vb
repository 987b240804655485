' Fills a tree of help-video topics and a combo of video categories, and plays a chosen video.
' SetVideosHelpTree reads the udtVideos flags and calls one builder per area. Each builder appends
' root and child nodes to tvVideos, storing an area key in every node's Tag. GetVideoName later
' takes such a key and sends it to the matching Play...Video routine, which is expected to fill in
' a file path that PlayVideo then opens. The builders share three module-level node fields, so
' they must run one at a time, and none of them clears tvVideos first.
Imports DevExpress.XtraEditors
Imports System.IO
Imports System.Windows.Forms

Module modVideosHelpTrees
    ''' <summary>
    ''' Node cursors shared by every builder below: RootNode holds the root just added, Nodx a node
    ''' under it and Nodx2 a node under Nodx. Each builder overwrites them, so when a builder
    ''' reaches its expand calls, RootNode is whichever root it added last, and only that root is
    ''' expanded and scrolled into view.
    ''' </summary>
    Private Nodx As TreeNode = Nothing
    Private Nodx2 As TreeNode = Nothing
    Private RootNode As TreeNode = Nothing
    ''' <summary>
    ''' Used only by PlayVideo when the movie file is missing; the value CustomBox returns is stored
    ''' in iResponse.
    ''' </summary>
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    
    ''' <summary>
    ''' Entry point for playback. sModule is a node Tag value from the tree; sMovieIndex and
    ''' bFullScreenMode are passed through unchanged to the area routine and to PlayVideo.
    ''' </summary>
    Friend Sub GetVideoName(ByVal sMovieIndex As String, ByVal sModule As String, ByVal bFullScreenMode As Boolean)
        Dim sMovieFile As String
        ' Starts empty so an unknown key leaves nothing to play. sMovieFile can only come back
        ' filled if the Play...Video routine takes it by reference, because a ByVal string
        ' argument cannot change the caller's variable.
        sMovieFile = ""
        ' The keys here are the strings stored in node Tag values across the trees ("StyleMgr",
        ' "PDS", "MTF", "GRD", "LYT", "PRN", "Meas", "LIB", "BRITELOR"). A new area needs a matching
        ' tag and a matching case. Any other key, including "", leaves sMovieFile empty.
        Select Case sModule
            Case "StyleMgr"
                PlayStyleMgrVideo(sMovieIndex, sMovieFile)
            Case "PDS"
                PlayPDSVideo(sMovieIndex, sMovieFile)
            Case "MTF"
                PlayMTFVideo(sMovieIndex, sMovieFile)
            Case "GRD"
                PlayGRDVideo(sMovieIndex, sMovieFile)
            Case "LYT"
                PlayLYTVideo(sMovieIndex, sMovieFile)
            Case "PRN"
                PlayPRNVideo(sMovieIndex, sMovieFile)
            Case "Spec"
                PlaySpecVideo(sMovieIndex, sMovieFile)
            Case "Meas"
                PlayMeasVideo(sMovieIndex, sMovieFile)
            Case "LIB"
                PlayLIBVideo(sMovieIndex, sMovieFile)
            Case "BRITELOR"
                PlayBRITELORVideo(sMovieIndex, sMovieFile)
        End Select
        ' An empty path means no routine matched or the routine found no file for the index, so
        ' PlayVideo and its missing-file message are skipped entirely.
        If sMovieFile <> "" Then
            PlayVideo(sMovieFile, bFullScreenMode)
        End If
    End Sub
    ''' <summary>
    ''' Items are appended without clearing the list first, so a second call lists every entry
    ''' twice. The index of each entry follows this order, starting with "View All Videos" at 0.
    ''' </summary>
    Friend Sub LoadVideosCombo()
        cmbVideos.Properties.Items.Add("View All Videos")
        cmbVideos.Properties.Items.Add("View Style Manager")
        cmbVideos.Properties.Items.Add("View Line for Line")
        cmbVideos.Properties.Items.Add("View Pattern Design")
        cmbVideos.Properties.Items.Add("View Made to Fit")
        cmbVideos.Properties.Items.Add("View Grading")
        cmbVideos.Properties.Items.Add("View Marker Layout")
        cmbVideos.Properties.Items.Add("View Measurements")
        cmbVideos.Properties.Items.Add("View Pattern Libraries")
        cmbVideos.Properties.Items.Add("View Printing")
        cmbVideos.Properties.Items.Add("View Projects")
    End Sub
    ''' <summary>
    ''' The order of these checks sets the top-level order of roots in tvVideos, since every builder
    ''' appends to the end. Nothing here clears the tree, so the caller must empty tvVideos before a
    ''' rebuild, or each root appears again. With All set, every builder runs, but each one still
    ''' checks its own flag for its project section.
    ''' </summary>
    Friend Sub SetVideosHelpTree()
        'Note:  All is set by default so the user can view all videos
        'without specifying which application in which to view a video
        If udtVideos.StyleMgr Or udtVideos.All Then
            ' With only All set, udtVideos.StyleMgr is False inside the builder, so just the
            ' introduction root is added here. The project steps then come from
            ' SetProjectsVideosTree.
            SetStyleMgrVideosTree()
        End If
        If udtVideos.PDS Or udtVideos.All Then
            SetPDSVideosTree()
        End If
        If udtVideos.GRD Or udtVideos.All Then
            SetGRDVideosTree()
        End If
        If udtVideos.MTF Or udtVideos.All Then
            SetMTFVideosTree()
        End If
        If udtVideos.LYT Or udtVideos.All Then
            SetLYTVideosTree()
        End If
        If udtVideos.BRITELOR Or udtVideos.All Then
            SetBRITELORVideosTree()
        End If
        If udtVideos.Libraries Or udtVideos.All Then
            ' Measurements is built together with Libraries, directly after the Pattern Libraries
            ' root.
            SetLibrariesVideosTree()
            SetMeasVideosTree()
        End If
        ' Adds Measurements on its own when only the Meas flag is set. Example: Meas=True,
        ' Libraries=False, All=False gives True And Not False, so it is built once here. With
        ' All=True it was already built above, and Not True stops a second copy.
        If udtVideos.Meas And Not (udtVideos.Libraries Or udtVideos.All) Then
            SetMeasVideosTree()
        End If
        If udtVideos.Print Or udtVideos.All Then
            SetPrintVideosTree()
        End If
        If udtVideos.Projects Or udtVideos.All Then
            ' Runs last, so the project roots always sit at the bottom of the tree.
            SetProjectsVideosTree()
        End If
    End Sub
    ''' <summary>
    ''' Adds the "Style Manager" root with one introduction child. When the StyleMgr flag is set, it
    ''' also adds a separate "Style Manager Project" root with three steps. Every node is tagged
    ''' "StyleMgr", so all of them route to the same playback case.
    ''' </summary>
    Private Sub SetStyleMgrVideosTree()
        ' TreeView sizes a node's label with the control's font, so a bold NodeFont can draw wider
        ' than that space. The trailing spaces on root texts widen the measured label.
        RootNode = tvVideos.Nodes.Add("Style Manager   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        ' Image index convention used throughout: 0 marks a root, 1 a second-level node and 2 a
        ' third-level node. These index into the tree's image list.
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        ' The Tag is the key GetVideoName switches on. A node whose Tag matches no case plays
        ' nothing.
        RootNode.Tag = "StyleMgr"
        Nodx = RootNode.Nodes.Add("Introduction")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "StyleMgr"

        ' Tests the area's own flag, not All, so the project root appears only when Style Manager
        ' is selected explicitly.
        If udtVideos.StyleMgr = True Then
            RootNode = tvVideos.Nodes.Add("Style Manager Project")
            RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
            RootNode.ImageIndex = 0
            RootNode.SelectedImageIndex = 0
            RootNode.Tag = "StyleMgr"
            Nodx = RootNode.Nodes.Add("Create Style Sheet")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "StyleMgr"
            Nodx = RootNode.Nodes.Add("Create Pattern Sheet")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "StyleMgr"
            Nodx = RootNode.Nodes.Add("Create Material Record")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "StyleMgr"
        End If
        ' Example: with StyleMgr True, RootNode now points to "Style Manager Project", so that
        ' root is expanded and the introduction root stays as it was. With StyleMgr False, the
        ' introduction root is the one expanded.
        If udtGlobal.HelpExpand Then RootNode.ExpandAll()
        If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
    End Sub
    ''' <summary>
    ''' Follows the same pattern as the other builders, with the Tag "Specs" on every node. It has
    ''' no HelpExpand calls, so its roots are never expanded automatically.
    ''' </summary>
    Private Sub SetSpecsVideosTree()
        RootNode = tvVideos.Nodes.Add("Specifications   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        RootNode.Tag = "Specs"
        Nodx = RootNode.Nodes.Add("Introduction")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Specs"

        If udtVideos.Specs = True Then
            RootNode = tvVideos.Nodes.Add("Specifications Project")
            RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
            RootNode.ImageIndex = 0
            RootNode.SelectedImageIndex = 0
            RootNode.Tag = "Specs"
            Nodx = RootNode.Nodes.Add("Create Spec Table")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "Specs"
        End If
    End Sub
    ''' <summary>
    ''' The only area built three levels deep. Group nodes such as "General" and "Tools" sit under
    ''' the root with image 1, and topics sit under each group with image 2. Every node carries
    ''' "PDS".
    ''' </summary>
    Private Sub SetPDSVideosTree()
        RootNode = tvVideos.Nodes.Add("Pattern Design   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        RootNode.Tag = "PDS"
        Nodx = RootNode.Nodes.Add("Introduction")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        Nodx = RootNode.Nodes.Add("General")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        ' Nodx2 children attach to the current Nodx, which is "General" at this point.
        Nodx2 = Nodx.Nodes.Add("Navigating Pattern Design")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Tracing Digital Patterns")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Point Types")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Clicking/Snapping")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Select Objects")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Move Objects")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Zooms")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Group Objects")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"

        Nodx2 = Nodx.Nodes.Add("Calculate and Scale")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"

        ' Reassigning Nodx starts a new group, so the Nodx2 nodes that follow go under "Create
        ' Objects" and not under "General".
        Nodx = RootNode.Nodes.Add("Create Objects")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Draw Lines")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Draw Arcs")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Draw Circles")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Draw Rectangles")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Draw Text")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"

        ' Same regrouping: the topics that follow belong to "Design" until Nodx changes again.
        Nodx = RootNode.Nodes.Add("Design")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Dart Transfer")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Slash/Spread")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Slash/Pivot")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("True Dart")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Move Dart Point")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"

        ' Group of thirteen tool topics, followed by the one-topic "Measure" group.
        Nodx = RootNode.Nodes.Add("Tools")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Align Objects")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Copy Objects")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Intersect")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Locate Points")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Mirror Objects")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Move Points")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Offset Objects")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Rotate by Angle")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Rotate by Units")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Scale Objects")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Scissors")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Segment Objects")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Square Line")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx = RootNode.Nodes.Add("Measure")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Measure Tools")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        ' The project group is added only when the PDS flag is set. The same thirteen steps, with
        ' the same texts and Tag, are also built by SetProjectsVideosTree under "Pattern Design
        ' Project".
        If udtVideos.PDS = True Then
            Nodx = RootNode.Nodes.Add("Project")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "PDS"
            Nodx2 = Nodx.Nodes.Add("Draft Slopers")
            Nodx2.ImageIndex = 2
            Nodx2.SelectedImageIndex = 2
            Nodx2.Tag = "PDS"
            Nodx2 = Nodx.Nodes.Add("Grade Reference Lines")
            Nodx2.ImageIndex = 2
            Nodx2.SelectedImageIndex = 2
            Nodx2.Tag = "PDS"
            Nodx2 = Nodx.Nodes.Add("Transfer Darts")
            Nodx2.ImageIndex = 2
            Nodx2.SelectedImageIndex = 2
            Nodx2.Tag = "PDS"
            Nodx2 = Nodx.Nodes.Add("Redraw Waist and Hem")
            Nodx2.ImageIndex = 2
            Nodx2.SelectedImageIndex = 2
            Nodx2.Tag = "PDS"
            Nodx2 = Nodx.Nodes.Add("True Darts")
            Nodx2.ImageIndex = 2
            Nodx2.SelectedImageIndex = 2
            Nodx2.Tag = "PDS"
            Nodx2 = Nodx.Nodes.Add("Draw Waistband")
            Nodx2.ImageIndex = 2
            Nodx2.SelectedImageIndex = 2
            Nodx2.Tag = "PDS"
            Nodx2 = Nodx.Nodes.Add("Add Seam Allowances")
            Nodx2.ImageIndex = 2
            Nodx2.SelectedImageIndex = 2
            Nodx2.Tag = "PDS"
            Nodx2 = Nodx.Nodes.Add("Waistband Extension")
            Nodx2.ImageIndex = 2
            Nodx2.SelectedImageIndex = 2
            Nodx2.Tag = "PDS"
            Nodx2 = Nodx.Nodes.Add("Add Notches")
            Nodx2.ImageIndex = 2
            Nodx2.SelectedImageIndex = 2
            Nodx2.Tag = "PDS"
            Nodx2 = Nodx.Nodes.Add("Remove Sew Lines")
            Nodx2.ImageIndex = 2
            Nodx2.SelectedImageIndex = 2
            Nodx2.Tag = "PDS"
            Nodx2 = Nodx.Nodes.Add("Add Drill Holes")
            Nodx2.ImageIndex = 2
            Nodx2.SelectedImageIndex = 2
            Nodx2.Tag = "PDS"
            Nodx2 = Nodx.Nodes.Add("Add Grainlines")
            Nodx2.ImageIndex = 2
            Nodx2.SelectedImageIndex = 2
            Nodx2.Tag = "PDS"
            Nodx2 = Nodx.Nodes.Add("Print Patterns")
            Nodx2.ImageIndex = 2
            Nodx2.SelectedImageIndex = 2
            Nodx2.Tag = "PDS"
        End If
        ' No new root is added in this builder, so RootNode is still "Pattern Design" and the
        ' whole area expands whatever the PDS flag is.
        If udtGlobal.HelpExpand Then RootNode.ExpandAll()
        If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
    End Sub
    ''' <summary>
    ''' Adds "Grading" with three topics. When the GRD flag is set, it adds a "Grading Project" root
    ''' with ten steps.
    ''' </summary>
    Private Sub SetGRDVideosTree()
        RootNode = tvVideos.Nodes.Add("Grading   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        RootNode.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Introduction")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Determining Body Side")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Closing Boundaries")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        If udtVideos.GRD = True Then
            RootNode = tvVideos.Nodes.Add("Grading Project   ")
            RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
            ' An empty Tag matches no case in GetVideoName, so choosing this project root itself
            ' plays nothing. Its children carry "GRD".
            RootNode.Tag = ""
            RootNode.ImageIndex = 0
            RootNode.SelectedImageIndex = 0
            Nodx = RootNode.Nodes.Add("Create Size Range")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "GRD"
            Nodx = RootNode.Nodes.Add("Measurement Size Table")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "GRD"
            Nodx = RootNode.Nodes.Add("Attach Tags")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "GRD"
            Nodx = RootNode.Nodes.Add("Coodinate Rule Table")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "GRD"
            Nodx = RootNode.Nodes.Add("Attach Grade Rules")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "GRD"
            Nodx = RootNode.Nodes.Add("Grade Style")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "GRD"
            Nodx = RootNode.Nodes.Add("Add Lables")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "GRD"
            Nodx = RootNode.Nodes.Add("Point Grade")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "GRD"
            Nodx = RootNode.Nodes.Add("Find Coordinates")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "GRD"
            Nodx = RootNode.Nodes.Add("Rotate Patterns")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "GRD"
        End If
        ' Expands "Grading Project" when the GRD flag was set, and otherwise the "Grading" root.
        If udtGlobal.HelpExpand Then RootNode.ExpandAll()
        If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
    End Sub
    ''' <summary>
    ''' Built the same way as Grading: three topics under "Made to Fit", plus a two-step project
    ''' root when the MTF flag is set.
    ''' </summary>
    Private Sub SetMTFVideosTree()
        RootNode = tvVideos.Nodes.Add("Made to Fit   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        RootNode.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Introduction")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Determining Body Side")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Closing Boundaries")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        If udtVideos.MTF = True Then
            RootNode = tvVideos.Nodes.Add("Made to Fit Project")
            RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
            ' Empty Tag, as on the Grading project root, so only the children route to playback.
            RootNode.Tag = ""
            RootNode.ImageIndex = 0
            RootNode.SelectedImageIndex = 0
            Nodx = RootNode.Nodes.Add("Attach Tags")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "MTF"
            Nodx = RootNode.Nodes.Add("Alter Style")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "MTF"
        End If
        If udtGlobal.HelpExpand Then RootNode.ExpandAll()
        If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
    End Sub
    ''' <summary>
    ''' One introduction topic, plus a one-step project root when the LYT flag is set. Both roots
    ''' are tagged "LYT", so either root node routes to playback too.
    ''' </summary>
    Private Sub SetLYTVideosTree()
        RootNode = tvVideos.Nodes.Add("Marker Layout   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        RootNode.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Introduction")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        If udtVideos.LYT = True Then
            RootNode = tvVideos.Nodes.Add("Marker Layout Project")
            RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
            RootNode.ImageIndex = 0
            RootNode.SelectedImageIndex = 0
            RootNode.Tag = "LYT"
            Nodx = RootNode.Nodes.Add("Create Marker Layout")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "LYT"
        End If
        If udtGlobal.HelpExpand Then RootNode.ExpandAll()
        If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
    End Sub
    ''' <summary>
    ''' Same shape as Marker Layout. The project steps carry their sequence number in the node text,
    ''' "1:" to "3:".
    ''' </summary>
    Private Sub SetBRITELORVideosTree()
        RootNode = tvVideos.Nodes.Add("Line for Line   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        RootNode.Tag = "BRITELOR"
        Nodx = RootNode.Nodes.Add("Introduction")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "BRITELOR"
        If udtVideos.BRITELOR = True Then
            RootNode = tvVideos.Nodes.Add("Line for Line Project")
            RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
            RootNode.ImageIndex = 0
            RootNode.SelectedImageIndex = 0
            RootNode.Tag = "BRITELOR"
            Nodx = RootNode.Nodes.Add("1: Create Technical Drawing")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "BRITELOR"
            Nodx = RootNode.Nodes.Add("2: Add Specifications")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "BRITELOR"
            Nodx = RootNode.Nodes.Add("3: Edit Technical Images")
            Nodx.ImageIndex = 1
            Nodx.SelectedImageIndex = 1
            Nodx.Tag = "BRITELOR"
        End If
        If udtGlobal.HelpExpand Then RootNode.ExpandAll()
        If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
    End Sub
    ''' <summary>
    ''' Only an introduction node. SetVideosHelpTree pairs this builder with SetMeasVideosTree.
    ''' </summary>
    Private Sub SetLibrariesVideosTree()
        RootNode = tvVideos.Nodes.Add("Pattern Libraries   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        RootNode.Tag = "LIB"
        Nodx = RootNode.Nodes.Add("Introduction")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LIB"
        If udtGlobal.HelpExpand Then RootNode.ExpandAll()
        If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
    End Sub
    ''' <summary>
    ''' Two topics under one root. There is no flag check inside, so both always appear when the
    ''' builder is called.
    ''' </summary>
    Private Sub SetPrintVideosTree()
        RootNode = tvVideos.Nodes.Add("Printing   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        RootNode.Tag = "PRN"
        Nodx = RootNode.Nodes.Add("Print Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"
        Nodx = RootNode.Nodes.Add("Assemble Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"
        If udtGlobal.HelpExpand Then RootNode.ExpandAll()
        If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
    End Sub
    ''' <summary>
    ''' Appends six roots in a fixed order: Projects, Style Manager, Made to Fit Project, Grading
    ''' Project, Marker Layout Project and Line for Line Project. Each root gets its own pair of
    ''' expand calls right after its children are added, so, unlike the other builders, every root
    ''' here can be expanded.
    ''' </summary>
    Private Sub SetProjectsVideosTree()
        RootNode = tvVideos.Nodes.Add("Projects   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        ' The Projects root has an empty Tag. Its single child "Pattern Design Project" and the
        ' steps under it carry "PDS", so that is where playback routes.
        RootNode.Tag = ""
        Nodx = RootNode.Nodes.Add("Pattern Design Project")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Draft Slopers")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Grade Reference Lines")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Transfer Darts")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Redraw Waist and Hem")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("True Darts")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Draw Waistband")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Add Seam Allowances")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Waistband Extension")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Add Notches")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Remove Sew Lines")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Add Drill Holes")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Add Grainlines")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        Nodx2 = Nodx.Nodes.Add("Print Patterns")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PDS"
        If udtGlobal.HelpExpand Then RootNode.ExpandAll()
        If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
        ' Same visible text as the introduction root from SetStyleMgrVideosTree. With All set, the
        ' tree shows two roots with this text; this one has an empty Tag and holds only the three
        ' project steps.
        RootNode = tvVideos.Nodes.Add("Style Manager   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = ""
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Create Style Sheet")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "StyleMgr"
        Nodx = RootNode.Nodes.Add("Create Pattern Sheet")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "StyleMgr"
        Nodx = RootNode.Nodes.Add("Create Material Record")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "StyleMgr"
        If udtGlobal.HelpExpand Then RootNode.ExpandAll()
        If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
        ' Unlike the Made to Fit project root built in SetMTFVideosTree, this one carries the
        ' "MTF" Tag itself, so choosing the root can route to playback.
        RootNode = tvVideos.Nodes.Add("Made to Fit Project   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        RootNode.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Attach Tags")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Alter Style")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        If udtGlobal.HelpExpand Then RootNode.ExpandAll()
        If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
        ' Holds eight of the ten steps that SetGRDVideosTree adds; "Create Size Range" and "Add
        ' Lables" are left out here.
        RootNode = tvVideos.Nodes.Add("Grading Project   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = ""
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Measurement Size Table")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Attach Tags")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Coodinate Rule Table")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Attach Grade Rules")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Grade Style")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Point Grade")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Find Coordinates")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Rotate Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        If udtGlobal.HelpExpand Then RootNode.ExpandAll()
        If udtGlobal.HelpExpand Then RootNode.EnsureVisible()

        ' Same single step as the LYT project section, with trailing spaces added to the root
        ' text.
        RootNode = tvVideos.Nodes.Add("Marker Layout Project   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        RootNode.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Create Marker Layout")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        If udtGlobal.HelpExpand Then RootNode.ExpandAll()
        If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
        ' Repeats the three numbered Line for Line steps under a root tagged "BRITELOR".
        RootNode = tvVideos.Nodes.Add("Line for Line Project   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        RootNode.Tag = "BRITELOR"
        Nodx = RootNode.Nodes.Add("1: Create Technical Drawing")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "BRITELOR"
        Nodx = RootNode.Nodes.Add("2: Add Specifications")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "BRITELOR"
        Nodx = RootNode.Nodes.Add("3: Edit Technical Images")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "BRITELOR"
        If udtGlobal.HelpExpand Then RootNode.ExpandAll()
        If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
    End Sub
    ''' <summary>
    ''' Builds one flat root of 22 topics: an introduction, 13 general measurements, then 8 bust
    ''' topics. Because it appends to tvVideos, calling it alone on a tree that already holds a
    ''' Measurements root adds a second copy.
    ''' </summary>
    Friend Sub SetMeasVideosTree()
        'Call this routine alone when the Body Measurements form is opened
        'otherwise, is called under a global module as this routine is for 
        'global help and consultation
        RootNode = tvVideos.Nodes.Add("Measurements   ")
        RootNode.NodeFont = New System.Drawing.Font(tvVideos.Font, System.Drawing.FontStyle.Bold)
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        RootNode.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Introduction")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        'set the default nodes
        Nodx = RootNode.Nodes.Add("Marking the Body")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Locating the Waistline")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Chest Circumference")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Center Back Length")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Back Shoulder Width")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Back Shoulder Slope")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Neck Circumference")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Waist Circumference")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Hip Circumference")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Crotch Length")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Shoulder to Wrist")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Bicep Circumference")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Height")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        'default bust priority lists
        Nodx = RootNode.Nodes.Add("Bust Depth")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Bust Point")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Bra Cup Size")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Bra Bust Circumference")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Bra Bust Point")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Bust Mound")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Bust Curve")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        Nodx = RootNode.Nodes.Add("Bust Radius")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Meas"
        If udtGlobal.HelpExpand Then RootNode.ExpandAll()
        If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
    End Sub
    ''' <summary>
    ''' Chooses how to open the movie based on the installed player's major version and the
    ''' full-screen request. It then either hands the path to WMP or lets the shell open the file.
    ''' </summary>
    Friend Sub PlayVideo(ByVal sMovieFile As String, ByVal bFullScreenMode As Boolean)
        Dim MediaPlayerVersion As FileVersionInfo
        Dim bWMPool As Boolean = False

        ' The path is built from the Program Files folder of the running process.
        ' FileVersionInfo.GetVersionInfo raises FileNotFoundException when that file is absent,
        ' and this lookup runs before the movie's own existence is checked.
        MediaPlayerVersion = FileVersionInfo.GetVersionInfo(Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles), _
            "Windows Media Player", "wmplayer.exe"))

        ' Example: a major version of 12 gives 12 > 10, so bWMPool is True. A major version of 10
        ' leaves it False, and every movie then opens through the shell.
        If MediaPlayerVersion.FileMajorPart > 10 Then
            bWMPool = True
        End If
        ' Checked before any launch, so a missing path ends with a message box instead of a failed
        ' Process.Start.
        If File.Exists(sMovieFile) Then
            If bWMPool Then
                If bFullScreenMode Then
                    ' Process.Start on a document path opens it with whatever application the
                    ' shell associates with the file type, in a separate window.
                    System.Diagnostics.Process.Start(sMovieFile)
                Else
                    ' Without full screen, the path is assigned to WMP.URL, so the movie goes to
                    ' WMP and not to an external program.
                    WMP.URL = sMovieFile
                End If
            Else
                ' For a major version of 10 or lower, the full-screen flag is ignored and the file
                ' always opens externally.
                System.Diagnostics.Process.Start(sMovieFile)
            End If
        Else
            ' Shown when the resolved path does not exist.
            sMsg = "The selected movie could not be found."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub
End Module
