''' <summary>
''' Fills the learning help panel: LoadLearningCombos puts the tool choices into cmbLearning, and
''' SetLearningTree turns the flags in udtLearning into nodes in tvLearning, one bold root per
''' chosen tool with its topics and, for a tool chosen alone, a numbered Project branch. When
''' udtLearning.Projects is set, SetLearningTree hands the whole job to SetLearningProjects, which
''' builds only per-tool project steps and reads no other flag. Neither builder clears tvLearning,
''' so a caller wanting a fresh tree must empty it before calling. udtGlobal.HelpExpand decides
''' whether each per-tool section is opened and scrolled to, and all three builders pass nodes
''' through the module-level variables below.
''' </summary>
Module modLearningHelpTrees
    ''' <summary>
    ''' Shared scratch references reused by every section. Each Add reassigns them, so they hold
    ''' only the latest root, topic and step, and carry no meaning between calls.
    ''' </summary>
    Dim Nodx As TreeNode = Nothing, Nodx2 As TreeNode = Nothing
    ''' <summary>
    ''' After a call this points at the last root added: under View All that is the Printing root,
    ''' and after SetLearningProjects it is the Line for Line root.
    ''' </summary>
    Dim RootNode As TreeNode = Nothing
    ''' <summary>
    ''' Items are appended and never cleared, so a second call lists every entry twice.
    ''' </summary>
    Friend Sub LoadLearningCombos()

        ' Apart from View All and View Projects, each entry names one section that SetLearningTree
        ' can build.
        cmbLearning.Properties.Items.Add("View All Lessons")
        ' Items keep the order they are added in, so an entry's index is its position here: View
        ' All Lessons is 0, this entry is 1 and View Projects is 11. The tree root for this entry
        ' is labelled Learning Cameo, not System Manager.
        cmbLearning.Properties.Items.Add("View System Manager")
        cmbLearning.Properties.Items.Add("View Style Manager")
        cmbLearning.Properties.Items.Add("View Pattern Design")
        cmbLearning.Properties.Items.Add("View Made to Fit")
        cmbLearning.Properties.Items.Add("View Grading")
        cmbLearning.Properties.Items.Add("View Marker Layout")
        ' The section this entry selects is labelled Specification Sheets in the tree, so the
        ' combo text and the root label for a tool do not always match.
        cmbLearning.Properties.Items.Add("View Specifications")
        cmbLearning.Properties.Items.Add("View Line for Line")
        cmbLearning.Properties.Items.Add("View Pattern Libraries")
        cmbLearning.Properties.Items.Add("View Printing")
        ' This is the one entry whose tree comes from SetLearningProjects rather than from a
        ' per-tool block in SetLearningTree.
        cmbLearning.Properties.Items.Add("View Projects")


    End Sub

    ''' <summary>
    ''' Appends one bold root per selected tool, with its topics and, for a tool picked on its own,
    ''' a numbered Project branch. Nothing here clears tvLearning, so sections land after any nodes
    ''' already in it.
    ''' </summary>
    Friend Sub SetLearningTree()
        ' Build tree according to whether "View All or specific tool (Grading, Made to Fit, etc)
        ' have been selected.
        Try
            ' The Projects view replaces the whole per-tool tree and returns before the first node
            ' is selected at the end.
            If udtLearning.Projects Then
                ' No per-tool flag is read on this path, so tool flags set alongside Projects
                ' change nothing. HelpExpand is ignored too, because SetLearningProjects never
                ' expands or scrolls its roots, which leaves every project's steps collapsed.
                SetLearningProjects()
                Exit Sub
            End If
            ' Show System Manager
            If udtLearning.SysMgr <> Nothing Or udtLearning.All <> Nothing Then
                ' The trailing spaces pad the label width, which the tree measures with its
                ' regular font, so the bold text set next is not cut off.
                RootNode = tvLearning.Nodes.Add("Learning Cameo   ")
                ' Each root gets its own new bold Font built from the tree's font at the time of
                ' the call, so the root keeps that size even if tvLearning.Font is changed later.
                RootNode.NodeFont = New Font(tvLearning.Font, FontStyle.Bold)
                ' Image indices follow one scheme across the module: 15 for a tool root, 16 for a
                ' topic or Project node, and 14 for a numbered step.
                RootNode.ImageIndex = 15
                RootNode.SelectedImageIndex = 15
                ' The root and all of its children share the "SysMgr" tag. This section has no
                ' Project branch.
                RootNode.Tag = "SysMgr"
                ' Nodes.Add appends, so topics show in the order they are added here; moving a
                ' block moves the topic in the list.
                Nodx = RootNode.Nodes.Add("System Manager")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "SysMgr"
                Nodx = RootNode.Nodes.Add("Back Up and Restore")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "SysMgr"
                Nodx = RootNode.Nodes.Add("File Management")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "SysMgr"
                Nodx = RootNode.Nodes.Add("Program Settings")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "SysMgr"
                Nodx = RootNode.Nodes.Add("Program Updates")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "SysMgr"
                Nodx = RootNode.Nodes.Add("Technical Support")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "SysMgr"
                ' With HelpExpand set, each section expands and scrolls itself into view in turn.
                ' The last one expanded is therefore the one scrolled to before the first node is
                ' selected at the end.
                If udtGlobal.HelpExpand Then RootNode.ExpandAll()
                If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
            End If
            ' The Style Manager topics carry no Tag; only the root is tagged.
            If udtLearning.StyleMgr <> Nothing Or udtLearning.All <> Nothing Then
                ' Each section test compares a flag with Nothing, which for a value-type flag
                ' means its default value, such as False or 0, so any other value turns the
                ' section on. Because Or does not short-circuit, All is read even when the tool
                ' flag already decides the test.
                RootNode = tvLearning.Nodes.Add("Style Manager   ")
                RootNode.NodeFont = New Font(tvLearning.Font, FontStyle.Bold)
                RootNode.Tag = "Style Manager"
                RootNode.ImageIndex = 15
                RootNode.SelectedImageIndex = 15
                ' Reading Tag on any of these three topics gives Nothing; only the parent root's
                ' Tag, "Style Manager", identifies the section.
                Nodx = RootNode.Nodes.Add("Style Sheets")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Pattern Sheets")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Materials and Vendors")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                ' The Project branch appears only when this tool is chosen by itself. Under View
                ' All the section lists topics only, because All alone fails this check.
                If udtLearning.StyleMgr <> Nothing Then
                    ' The tool flag alone decides this branch, so with both All and StyleMgr set
                    ' the section still gets it: three topics, then this Project node holding four
                    ' steps.
                    Nodx = RootNode.Nodes.Add("Project")
                    Nodx.ImageIndex = 16
                    Nodx.SelectedImageIndex = 16
                    ' Step numbers are part of the display text, so inserting a step means
                    ' renumbering the later labels by hand.
                    Nodx2 = Nodx.Nodes.Add("1: Create Tech Drawing")
                    ' Both image indices are set to the same value so a step keeps its icon when
                    ' selected; left unset, SelectedImageIndex would fall back to the tree's own
                    ' default.
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("2: Create Style Sheet")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("3: Create Pattern Sheet")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("4: Create Material Record")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                End If
                If udtGlobal.HelpExpand Then RootNode.ExpandAll()
                If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
            End If

            ' Show Pattern Design Steps
            If udtLearning.PDS <> Nothing Or udtLearning.All <> Nothing Then
                ' The root here is tagged "Pattern Design" while its topics are tagged "PDS", and
                ' SetLearningProjects tags its Pattern Design root "PDS", so the same tool carries
                ' a different root tag in each view.
                RootNode = tvLearning.Nodes.Add("Pattern Design   ")
                RootNode.NodeFont = New Font(tvLearning.Font, FontStyle.Bold)
                RootNode.Tag = "Pattern Design"
                RootNode.ImageIndex = 15
                RootNode.SelectedImageIndex = 15
                ' Unlike the Style Manager topics, every Pattern Design topic carries the string
                ' tag "PDS".
                Nodx = RootNode.Nodes.Add("Reference Card")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Pattern Design Steps")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Navigation")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Clicking vs Snapping")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                ' Made to Fit and Grading each also have a topic with this same text; only this
                ' one is tagged "PDS", since theirs carry the Integer 0.
                Nodx = RootNode.Nodes.Add("Creating Proper Patterns")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Direct Distance Entry")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Object Management")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Point Types")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Special Keys")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Object Settings")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Selecting Objects")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Moving Objects")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Grouping Objects")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Zooms")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Creating Objects")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Editing Objects")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Measuring Objects")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                Nodx = RootNode.Nodes.Add("Designing Patterns")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = "PDS"
                ' The same step labels are repeated in SetLearningProjects, so an edit to one list
                ' has to be made in both.
                If udtLearning.PDS <> Nothing Then
                    ' The Project node and its steps get no Tag, so "PDS" marks topics only. With
                    ' PDS set the root ends with nineteen children: the eighteen topics above and
                    ' this branch of thirteen steps.
                    Nodx = RootNode.Nodes.Add("Project")
                    Nodx.ImageIndex = 16
                    Nodx.SelectedImageIndex = 16
                    Nodx2 = Nodx.Nodes.Add("1: Draft Skirt Sloper")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("2: Grade Reference Lines")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("3: Transfer Darts")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("4: Redraw Waist and Hem")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("5: True Darts")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("6: Draft Waistband")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("7: Add Seam Allowances")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("8: Waistband Extension")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("9: Add Notches")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("10: Remove Sew Lines")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("11: Add Drill Holes")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("12: Add Grainlines")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("13: Print Patterns")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                End If
                If udtGlobal.HelpExpand Then RootNode.ExpandAll()
                If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
            End If

            ' Show Made to Fit lesson
            If udtLearning.MTF <> Nothing Or udtLearning.All <> Nothing Then
                RootNode = tvLearning.Nodes.Add("Made to Fit   ")
                RootNode.NodeFont = New Font(tvLearning.Font, FontStyle.Bold)
                RootNode.Tag = "MTF"
                RootNode.ImageIndex = 15
                RootNode.SelectedImageIndex = 15
                ' This first topic gets no Tag, while the topics below take the Integer 0. Code
                ' reading Tag in this section sees Nothing or 0, never a string.
                Nodx = RootNode.Nodes.Add("Made to Fit Steps")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Accuracy in Altering")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = 0
                Nodx = RootNode.Nodes.Add("Creating Proper Patterns")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = 0
                Nodx = RootNode.Nodes.Add("Determining Body Side")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = 0
                Nodx = RootNode.Nodes.Add("Closing Boundaries")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = 0
                Nodx = RootNode.Nodes.Add("Garment Types")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = 0
                Nodx = RootNode.Nodes.Add("Selecting Tags")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = 0
                ' With MTF unset, as under View All alone, the Made to Fit root holds only its
                ' seven topics; with MTF set it gains this eighth child holding two steps.
                If udtLearning.MTF <> Nothing Then
                    Nodx = RootNode.Nodes.Add("Project")
                    Nodx.ImageIndex = 16
                    Nodx.SelectedImageIndex = 16
                    ' Grading's project has a step 4: Attach Tags with the same words, so the step
                    ' text alone does not show which project a selected step belongs to.
                    Nodx2 = Nodx.Nodes.Add("1: Attach Tags")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("2: Alter Style")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                End If
                If udtGlobal.HelpExpand Then RootNode.ExpandAll()
                If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
            End If

            ' Show Grading
            If udtLearning.GRD <> Nothing Or udtLearning.All <> Nothing Then
                ' The Grading root is tagged "GRD", the same Tag that SetLearningProjects gives
                ' its Grading root.
                RootNode = tvLearning.Nodes.Add("Grading   ")
                RootNode.NodeFont = New Font(tvLearning.Font, FontStyle.Bold)
                RootNode.Tag = "GRD"
                RootNode.ImageIndex = 15
                RootNode.SelectedImageIndex = 15
                ' Every Grading topic, including the first, is tagged with the Integer 0.
                Nodx = RootNode.Nodes.Add("Grading Steps")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = 0
                Nodx = RootNode.Nodes.Add("Accuracy in Sizing")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = 0
                Nodx = RootNode.Nodes.Add("Creating Proper Patterns")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = 0
                ' This and the four topics after it repeat the text of the last five Made to Fit
                ' topics, and both sets carry Tag 0, so neither text nor Tag tells them apart;
                ' only the parent root's Tag, "GRD" or "MTF", does.
                Nodx = RootNode.Nodes.Add("Determining Body Side")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = 0
                Nodx = RootNode.Nodes.Add("Closing Boundaries")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = 0
                Nodx = RootNode.Nodes.Add("Garment Types")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = 0
                Nodx = RootNode.Nodes.Add("Selecting Tags")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx.Tag = 0
                ' These twelve steps are repeated in SetLearningProjects and must be kept in step
                ' with that copy.
                If udtLearning.GRD <> Nothing Then
                    ' With GRD chosen alone the tree gains this one root, holding eight children:
                    ' seven topics and this Project branch with twelve steps beneath it.
                    Nodx = RootNode.Nodes.Add("Project")
                    Nodx.ImageIndex = 16
                    Nodx.SelectedImageIndex = 16
                    Nodx2 = Nodx.Nodes.Add("1: Create Size Range")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("2: Size Table")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("3: Coordinate Rule Table")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("4: Attach Tags")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("5: Attach Grade Rules")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("6: Grade - Measurement")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("7: Grade - Coordinate")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("8: Add Pattern Labels")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("9: Grade - Point")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("10: Correct Hip Curve")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("11: Find New Coordinates")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("12: Grade Reference Line")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                End If
                If udtGlobal.HelpExpand Then RootNode.ExpandAll()
                If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
            End If

            ' Show Marker Layout
            If udtLearning.LYT <> Nothing Or udtLearning.All <> Nothing Then
                ' The root is tagged "LYT", matching the flag name rather than the displayed
                ' label, as in SetLearningProjects.
                RootNode = tvLearning.Nodes.Add("Marker Layout   ")
                RootNode.NodeFont = New Font(tvLearning.Font, FontStyle.Bold)
                RootNode.Tag = "LYT"
                RootNode.ImageIndex = 15
                RootNode.SelectedImageIndex = 15
                ' The Marker Layout topics carry no Tag.
                Nodx = RootNode.Nodes.Add("Marker Layout Steps")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Laying Markers")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                ' With LYT set the section holds two topics and a two-step Project branch; under
                ' View All alone it shows the two topics only.
                If udtLearning.LYT <> Nothing Then
                    Nodx = RootNode.Nodes.Add("Project")
                    Nodx.ImageIndex = 16
                    Nodx.SelectedImageIndex = 16
                    Nodx2 = Nodx.Nodes.Add("1: Create Marker Layout")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("2: Lay the Marker")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                End If
                If udtGlobal.HelpExpand Then RootNode.ExpandAll()
                If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
            End If

            ' Show Spec Sheets
            If udtLearning.Specs <> Nothing Or udtLearning.All <> Nothing Then
                ' Specifications has no Project branch and SetLearningProjects gives it no root,
                ' so its six untagged topics look the same whether it is chosen alone or under
                ' View All.
                RootNode = tvLearning.Nodes.Add("Specification Sheets   ")
                RootNode.NodeFont = New Font(tvLearning.Font, FontStyle.Bold)
                RootNode.Tag = "Specs"
                RootNode.ImageIndex = 15
                RootNode.SelectedImageIndex = 15
                Nodx = RootNode.Nodes.Add("Specifications Steps")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Garment Specifications")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Sewing Specifications")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Pattern Specifications")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Cost Sheet")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Templates")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                If udtGlobal.HelpExpand Then RootNode.ExpandAll()
                If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
            End If

            ' Show Line for Line
            If udtLearning.BRITELOR <> Nothing Or udtLearning.All <> Nothing Then
                ' The label reads Line for Line while the flag and the Tag are BRITELOR; the
                ' Projects view gives its root the same Tag.
                RootNode = tvLearning.Nodes.Add("Line for Line   ")
                RootNode.NodeFont = New Font(tvLearning.Font, FontStyle.Bold)
                RootNode.Tag = "BRITELOR"
                RootNode.ImageIndex = 15
                RootNode.SelectedImageIndex = 15
                Nodx = RootNode.Nodes.Add("Creating Tech Drawings")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Editing Tech Drawings")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                ' With BRITELOR set the root holds two topics and this Project branch, which stops
                ' at step 2.
                If udtLearning.BRITELOR <> Nothing Then
                    Nodx = RootNode.Nodes.Add("Project")
                    Nodx.ImageIndex = 16
                    Nodx.SelectedImageIndex = 16
                    Nodx2 = Nodx.Nodes.Add("1: Create Technical Drawing")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                    Nodx2 = Nodx.Nodes.Add("2: Add Specifications")
                    Nodx2.ImageIndex = 14
                    Nodx2.SelectedImageIndex = 14
                End If
                If udtGlobal.HelpExpand Then RootNode.ExpandAll()
                If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
            End If

            ' Show Pattern Libraries Steps
            If udtLearning.Libraries <> Nothing Or udtLearning.All <> Nothing Then
                ' The combo entry reads View Pattern Libraries, but this root reads Fit Garments
                ' and Libraries and is tagged "Libraries". Like Specifications it has no Project
                ' branch, so the six untagged topics are the same alone or under View All.
                RootNode = tvLearning.Nodes.Add("Fit Garments and Libraries    ")
                RootNode.NodeFont = New Font(tvLearning.Font, FontStyle.Bold)
                RootNode.Tag = "Libraries"
                RootNode.ImageIndex = 15
                RootNode.SelectedImageIndex = 15
                Nodx = RootNode.Nodes.Add("Intro to Fit Garments")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Intro to Pattern Libraries")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Fit Garments Getting Started")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Libraries Getting Started")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Design Styles")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Adaptive Patterns")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16

                ' Under View All with HelpExpand on, this is the last section that expands and
                ' scrolls, since Printing below does neither.
                If udtGlobal.HelpExpand Then RootNode.ExpandAll()
                If udtGlobal.HelpExpand Then RootNode.EnsureVisible()
            End If

            ' Printing neither expands nor scrolls into view, whatever HelpExpand says, and its
            ' topics carry no Tag.
            If udtLearning.Printing <> Nothing Or udtLearning.All <> Nothing Then
                ' Printing is the last section this method can add, so under View All it is the
                ' bottom root. With two topics and no Project branch its content does not change
                ' between View All and Printing alone; its Tag is "PRN".
                RootNode = tvLearning.Nodes.Add("Printing    ")
                RootNode.NodeFont = New Font(tvLearning.Font, FontStyle.Bold)
                RootNode.Tag = "PRN"
                RootNode.ImageIndex = 15
                RootNode.SelectedImageIndex = 15
                Nodx = RootNode.Nodes.Add("Printing Patterns")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16
                Nodx = RootNode.Nodes.Add("Assembling Patterns")
                Nodx.ImageIndex = 16
                Nodx.SelectedImageIndex = 16

            End If

            ' Selects the first root in the tree, which is whatever node was already first if the
            ' tree was not cleared. When no flag is set and the tree is empty, Nodes(0) throws and
            ' the Catch below reports it.
            tvLearning.SelectedNode = tvLearning.Nodes(0)


        Catch ex As Exception
            ' The reported name is always SetLearningTree. That includes exceptions raised inside
            ' SetLearningProjects, which has no handler of its own.
            Dim ErrorString As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Nothing is removed on failure, so nodes added before the exception stay in the tree
            ' after GeneralError has been given the method name and the exception.
            GeneralError(ErrorString, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Builds one plain root per tool holding only its Project branch and numbered steps, with no
    ''' bold font, no expansion and no topics. System Manager, Specifications, Pattern Libraries and
    ''' Printing get no entry. Exceptions propagate to the caller.
    ''' </summary>
    Friend Sub SetLearningProjects()
        ' Show Projects for all tools 

        RootNode = tvLearning.Nodes.Add("Style Manager")
        ' Root tags here do not always match SetLearningTree: this root is "StyleMgr", while the
        ' Style Manager root there is tagged "Style Manager".
        RootNode.Tag = "StyleMgr"
        ' Roots here keep the tree's regular font, so unlike SetLearningTree their labels carry no
        ' trailing-space padding.
        RootNode.ImageIndex = 15
        RootNode.SelectedImageIndex = 15
        ' Each project node here is named after its tool, such as Style Manager Project, instead
        ' of the plain Project used in SetLearningTree, and it is the only child of its root.
        Nodx = RootNode.Nodes.Add("Style Manager Project")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        ' These four steps match the Style Manager Project branch in SetLearningTree text for
        ' text.
        Nodx2 = Nodx.Nodes.Add("1: Create Tech Drawing")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("2: Create Style Sheet")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("3: Create Pattern Sheet")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("4: Create Material Record")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14

        ' Tagged "PDS" like the Pattern Design topics in SetLearningTree, not "Pattern Design"
        ' like that view's root.
        RootNode = tvLearning.Nodes.Add("Pattern Design")
        RootNode.Tag = "PDS"
        RootNode.ImageIndex = 15
        RootNode.SelectedImageIndex = 15
        Nodx = RootNode.Nodes.Add("PDS Project")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        ' These thirteen steps are the same as the Pattern Design Project branch in
        ' SetLearningTree, so changing either list means changing both.
        Nodx2 = Nodx.Nodes.Add("1: Draft Skirt Sloper")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("2: Grade Reference Lines")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("3: Transfer Darts")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("4: Redraw Waist and Hem")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("5: True Darts")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("6: Draft Waistband")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("7: Add Seam Allowances")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("8: Waistband Extension")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("9: Add Notches")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("10: Remove Sew Lines")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("11: Add Drill Holes")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("12: Add Grainlines")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("13: Print Patterns")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14

        ' From here on the root tags, MTF, GRD, LYT and BRITELOR, match the roots in
        ' SetLearningTree; only Style Manager and Pattern Design differ between the two views.
        RootNode = tvLearning.Nodes.Add("Made to Fit")
        RootNode.Tag = "MTF"
        RootNode.ImageIndex = 15
        RootNode.SelectedImageIndex = 15
        Nodx = RootNode.Nodes.Add("Made to Fit Project")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx2 = Nodx.Nodes.Add("1: Attach Tags")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("2: Alter Style")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14

        RootNode = tvLearning.Nodes.Add("Grading")
        RootNode.Tag = "GRD"
        RootNode.ImageIndex = 15
        RootNode.SelectedImageIndex = 15
        Nodx = RootNode.Nodes.Add("Grading Project")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        ' These twelve steps match the Grading Project branch in SetLearningTree; step 4 repeats
        ' the text of Made to Fit's step 1.
        Nodx2 = Nodx.Nodes.Add("1: Create Size Range")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("2: Size Table")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("3: Coordinate Rule Table")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("4: Attach Tags")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("5: Attach Grade Rules")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("6: Grade - Measurement")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("7: Grade - Coordinate")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("8: Add Pattern Labels")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("9: Grade - Point")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("10: Correct Hip Curve")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("11: Find New Coordinates")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("12: Grade Reference Line")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14

        RootNode = tvLearning.Nodes.Add("Marker Layout")
        RootNode.Tag = "LYT"
        RootNode.ImageIndex = 15
        RootNode.SelectedImageIndex = 15
        Nodx = RootNode.Nodes.Add("Marker Layout Project")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        ' These two steps match the Marker Layout Project branch in SetLearningTree.
        Nodx2 = Nodx.Nodes.Add("1: Create Marker Layout")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("2: Lay the Marker")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14

        ' Line for Line is the last root added, so when this method returns RootNode holds this
        ' root, Nodx its project node and Nodx2 its final step.
        RootNode = tvLearning.Nodes.Add("Line for Line")
        RootNode.Tag = "BRITELOR"
        RootNode.ImageIndex = 15
        RootNode.SelectedImageIndex = 15
        Nodx = RootNode.Nodes.Add("Line for Line Project")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx2 = Nodx.Nodes.Add("1: Create Technical Drawing")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("2: Add Specifications")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        ' Line for Line has a third step here that SetLearningTree does not show.
        Nodx2 = Nodx.Nodes.Add("3: Edit Images")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14

    End Sub

End Module
