''' <summary>
''' Fills the help contents combo with a fixed list of topics and builds the help contents tree from
''' the udtContents flags, with one top-level branch per product area. SetContentsHelpTree is the
''' entry point: it chooses which branch builders run and in what order, and each builder appends
''' its root to tvContents.Nodes, so the order of roots in the tree follows the order of calls. All
''' builders share the module fields RootNode, Nodx and Nodx2 as scratch cursors for the current
''' root, second-level node and third-level node, and overwrite them as they go. Each node's
''' ImageIndex and SelectedImageIndex are set by depth, and each node gets a Tag naming its branch,
''' assigned node by node. After a root is filled, udtGlobal.HelpExpand decides whether that branch
''' is expanded and scrolled into view.
''' </summary>
Module modContentsHelpTrees
    ''' <summary>
    ''' Current second-level node; builders reassign it before each group of third-level children,
    ''' so after a call it holds whichever node was last added at that depth.
    ''' </summary>
    Private Nodx As TreeNode
    ''' <summary>
    ''' Current third-level node; it holds the newest grandchild only long enough to set its image
    ''' indexes and tag.
    ''' </summary>
    Private Nodx2 As TreeNode
    ''' <summary>
    ''' Root of the branch being built; each builder overwrites it, and SetPrintHelpTree overwrites
    ''' it three times, so it refers to "RePrint Patterns" when that method returns.
    ''' </summary>
    Private RootNode As TreeNode

    ''' <summary>
    ''' Appends twelve fixed entries in display order, "View All Topics" first; Items is not cleared
    ''' beforehand, so a second call lists every entry twice.
    ''' </summary>
    Friend Sub LoadContentsCombo()
        ' Index 0 is the all-topics entry; the other eleven name the areas in an order that
        ' differs from the tree, e.g. Made to Fit before Grading and Measurements before Pattern
        ' Libraries.
        cmbContents.Properties.Items.Add("View All Topics")
        cmbContents.Properties.Items.Add("View System Manager")
        cmbContents.Properties.Items.Add("View Style Manager")
        cmbContents.Properties.Items.Add("View Pattern Design")
        cmbContents.Properties.Items.Add("View Made to Fit")
        cmbContents.Properties.Items.Add("View Grading")
        cmbContents.Properties.Items.Add("View Marker Layout")
        cmbContents.Properties.Items.Add("View Specifications")
        cmbContents.Properties.Items.Add("View Line for Line")
        cmbContents.Properties.Items.Add("View Measurements")
        cmbContents.Properties.Items.Add("View Pattern Libraries")
        cmbContents.Properties.Items.Add("View Printing")
    End Sub

    ''' <summary>
    ''' Builds the branches chosen in udtContents by calling the builders in a fixed order: System
    ''' Manager, Style Manager, Specification Sheets, Pattern Design, Grading, Made to Fit, Marker
    ''' Layout, Line for Line, then Pattern Libraries, Measurements and the three print roots. Nodes
    ''' are only appended, because tvContents is not cleared here. With only All set, every builder
    ''' runs once and the tree gets 13 roots: eight single-root builders, plus Libraries,
    ''' Measurements and the three roots that SetPrintHelpTree adds.
    ''' </summary>
    Friend Sub SetContentsHelpTree()

        ' An exception from any builder lands in the Catch; branches already appended stay in the
        ' tree, and the builders after the failing one are skipped.
        Try
            'Set Tree based off user selection
            If (udtContents.SysMgr = True) Or (udtContents.All = True) Then SetSysMgrHelpTree()
            ' Each test is its own flag OR All, so a flag set together with All still builds its
            ' branch only once.
            If (udtContents.StyleMgr = True) Or (udtContents.All = True) Then SetStyleMgrHelpTree()
            If (udtContents.Specs = True) Or (udtContents.All = True) Then SetSpecsHelpTree()
            ' Pattern Design is the one branch with a third trigger: CameoModule = 1 builds it
            ' even when neither All nor PDS is set.
            If (udtContents.All = True) Or (udtContents.PDS = True) Or (udtGlobal.CameoModule = 1) Then SetPDSHelpTree()
            If (udtContents.GRD = True) Or (udtContents.All = True) Then SetGRDHelpTree()
            If (udtContents.MTF = True) Or (udtContents.All = True) Then SetMTFHelpTree()
            If (udtContents.LYT = True) Or (udtContents.All = True) Then SetLYTHelpTree()
            If (udtContents.BRITELOR = True) Or (udtContents.All = True) Then SetBRITELORHelpTree()
            ' Libraries (or All) also builds Measurements and the print roots, placed right after
            ' Pattern Libraries; e.g. Libraries=True alone yields Pattern Libraries, Measurements,
            ' Print Reports, Print Patterns, RePrint Patterns.
            If (udtContents.Libraries = True) Or (udtContents.All = True) Then
                SetLibrariesHelpTree()
                SetMeasurementsHelpTree()
                SetPrintHelpTree()
            End If
            ' These two checks build the Measurements and Print branches only when chosen without
            ' Libraries or All, since the Libraries check above already builds them in that case.
            If (udtContents.Meas = True) And Not ((udtContents.Libraries = True) Or (udtContents.All = True)) Then SetMeasurementsHelpTree()
            If (udtContents.Print = True) And Not ((udtContents.Libraries = True) Or (udtContents.All = True)) Then SetPrintHelpTree()
        Catch ex As Exception
            ' Reads the current method's name by reflection and passes it, with the exception, to
            ' GeneralError.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the System Manager branch, tagged "SysMgr": two grouped subtopics (Program Help with
    ''' three children, System Settings with five), followed by five single topics that have no
    ''' children.
    ''' </summary>
    Private Sub SetSysMgrHelpTree()

        RootNode = tvContents.Nodes.Add("System Manager")
        'Image Properties
        RootNode.ImageIndex = 0
        ' SelectedImageIndex matches ImageIndex so the icon does not change when the node is
        ' selected; every node in the module pairs the two values this way.
        RootNode.SelectedImageIndex = 0
        'Add Tag Lines
        RootNode.Tag = "SysMgr"
        'Add Leaf nodes
        Nodx = RootNode.Nodes.Add("Program Help")
        ' Depth sets the icon: 0 for roots, 1 for their children, 2 for grandchildren. All
        ' branches follow this except Specification Sheets.
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        ' Nodx2 children hang off the current Nodx, so this group must be added before Nodx is
        ' reassigned to the next subtopic.
        Nodx2 = Nodx.Nodes.Add("Customer Care")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SysMgr"
        Nodx2 = Nodx.Nodes.Add("Support Ticket")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SysMgr"
        Nodx2 = Nodx.Nodes.Add("Product Activation")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SysMgr"

        ' Assigning the next subtopic to Nodx closes the Program Help group; the five children
        ' below attach to System Settings.
        Nodx = RootNode.Nodes.Add("System Settings")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx2 = Nodx.Nodes.Add("Program Alerts")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SysMgr"
        Nodx2 = Nodx.Nodes.Add("Back Up Files")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SysMgr"
        Nodx2 = Nodx.Nodes.Add("Company Info")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SysMgr"
        Nodx2 = Nodx.Nodes.Add("Garment Types")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SysMgr"
        Nodx2 = Nodx.Nodes.Add("Seasons")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SysMgr"

        ' Program Updates through Upgrade Wizard are single topics; the Nodx2 left from System
        ' Settings is not touched again.
        Nodx = RootNode.Nodes.Add("Program Updates")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"

        Nodx = RootNode.Nodes.Add("Report Editor")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"

        Nodx = RootNode.Nodes.Add("File Formats")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        ' Tagged "PRN", the tag of the print branches, rather than "SysMgr" like its siblings; the
        ' same text and tag appear again as the first child of Print Reports.
        Nodx.Tag = "PRN"

        Nodx = RootNode.Nodes.Add("Clients")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"

        Nodx = RootNode.Nodes.Add("Upgrade Wizard")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"

        'Expand Root Node
        If udtGlobal.HelpExpand = True Then RootNode.ExpandAll()
        'Select Root Node
        If udtGlobal.HelpExpand = True Then RootNode.EnsureVisible()

    End Sub

    ''' <summary>
    ''' Builds the Measurements branch, tagged "Measures", with eight single topics and no third
    ''' level. Unlike the other builders it is Friend, so code outside the module can call it; like
    ''' them, it appends a new root without checking whether a Measurements root already exists.
    ''' </summary>
    Friend Sub SetMeasurementsHelpTree()

        ' This root shares its text with a Made to Fit child and a Grading grandchild; only depth
        ' and Tag ("Measures" versus "MTF" or "GRD") tell them apart.
        RootNode = tvContents.Nodes.Add("Measurements")
        'Image Properties
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        'Add Tag Lines
        RootNode.Tag = "Measures"
        'Add Leaf nodes
        Nodx = RootNode.Nodes.Add("Taking Measurements")
        ' Every topic here is a direct child of the root, so this builder does not use Nodx2.
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Measures"

        Nodx = RootNode.Nodes.Add("Chart Functions")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Measures"

        Nodx = RootNode.Nodes.Add("Optional Bra Measures")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Measures"

        Nodx = RootNode.Nodes.Add("Measurement Movies")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Measures"

        Nodx = RootNode.Nodes.Add("Optional Data")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Measures"

        Nodx = RootNode.Nodes.Add("Chart Photos")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Measures"

        Nodx = RootNode.Nodes.Add("Chart Summary")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Measures"

        Nodx = RootNode.Nodes.Add("Standard Meas. Charts")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Measures"

        'Expand Root Node
        If udtGlobal.HelpExpand = True Then RootNode.ExpandAll()
        'Select Root Node
        If udtGlobal.HelpExpand = True Then RootNode.EnsureVisible()

    End Sub

    ''' <summary>
    ''' Builds the Style Manager branch, tagged "SM", as three grouped subtopics: Style Sheets with
    ''' seven children, Pattern Sheets with three and Materials Sheets with four.
    ''' </summary>
    Private Sub SetStyleMgrHelpTree()

        RootNode = tvContents.Nodes.Add("Style Manager")
        'Image Properties
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        'Add Tag Lines
        RootNode.Tag = "SM"
        'Add Leaf nodes
        Nodx = RootNode.Nodes.Add("Style Sheets")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        ' Sketches is the first of the seven Style Sheets children; every one of them except Tech
        ' Drawings is tagged "SM".
        Nodx2 = Nodx.Nodes.Add("Sketches")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SM"
        Nodx2 = Nodx.Nodes.Add("Tech Drawings")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        ' Tagged "BRITELOR", the tag of the Line for Line branch, while its siblings carry "SM". Tag is
        ' set node by node and never taken from the parent.
        Nodx2.Tag = "BRITELOR"
        Nodx2 = Nodx.Nodes.Add("Color Palettes")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SM"
        Nodx2 = Nodx.Nodes.Add("Schedules")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SM"
        Nodx2 = Nodx.Nodes.Add("Patterns")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SM"
        Nodx2 = Nodx.Nodes.Add("Reports")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SM"
        Nodx2 = Nodx.Nodes.Add("Overview")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SM"

        'Expand Root Node
        If udtGlobal.HelpExpand = True Then RootNode.ExpandAll()
        'Select Root Node
        If udtGlobal.HelpExpand = True Then RootNode.EnsureVisible()

        ' The HelpExpand check runs after each group here, not only at the end. ExpandAll reaches
        ' only the nodes that exist when it runs, so only the final check, after Materials Sheets,
        ' covers all three groups.
        Nodx = RootNode.Nodes.Add("Pattern Sheets")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx2 = Nodx.Nodes.Add("Setup")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SM"
        Nodx2 = Nodx.Nodes.Add("Adding Patterns")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SM"
        Nodx2 = Nodx.Nodes.Add("Pattern Information")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SM"

        'Expand Root Node
        If udtGlobal.HelpExpand = True Then RootNode.ExpandAll()
        'Select Root Node
        If udtGlobal.HelpExpand = True Then RootNode.EnsureVisible()

        ' Its child Stripes/Plaids also appears under Marker Layout's Lay Marker tagged "LYT";
        ' this one is tagged "SM".
        Nodx = RootNode.Nodes.Add("Materials Sheets")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx2 = Nodx.Nodes.Add("Create/Edit Materials")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SM"
        Nodx2 = Nodx.Nodes.Add("Swatches")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SM"
        Nodx2 = Nodx.Nodes.Add("Stripes/Plaids")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SM"
        Nodx2 = Nodx.Nodes.Add("Vendors")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "SM"

        'Expand Root Node
        If udtGlobal.HelpExpand = True Then RootNode.ExpandAll()
        'Select Root Node
        If udtGlobal.HelpExpand = True Then RootNode.EnsureVisible()

    End Sub

    ''' <summary>
    ''' Builds the Specification Sheets branch, tagged "Specs", with five topics directly under the
    ''' root and no third level.
    ''' </summary>
    Private Sub SetSpecsHelpTree()

        RootNode = tvContents.Nodes.Add("Specification Sheets")
        'Image Properties
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        'Add Tag Lines
        RootNode.Tag = "Specs"
        'Add Leaf nodes
        Nodx = RootNode.Nodes.Add("Garment Specifications")
        ' These second-level nodes use image 2, which the other branches use for the third level,
        ' so each topic here shows the same icon as a grandchild elsewhere.
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = "Specs"

        Nodx = RootNode.Nodes.Add("Sewing Specifications")
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = "Specs"

        Nodx = RootNode.Nodes.Add("Pattern Specifications")
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = "Specs"

        Nodx = RootNode.Nodes.Add("Cost Sheets")
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = "Specs"

        Nodx = RootNode.Nodes.Add("Templates")
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = "Specs"

        'Expand Root Node
        If udtGlobal.HelpExpand = True Then RootNode.ExpandAll()
        'Select Root Node
        If udtGlobal.HelpExpand = True Then RootNode.EnsureVisible()

    End Sub

    ''' <summary>
    ''' Builds the Pattern Design branch, tagged "PDS", with four single topics; SetContentsHelpTree
    ''' also runs it when CameoModule is 1.
    ''' </summary>
    Private Sub SetPDSHelpTree()

        RootNode = tvContents.Nodes.Add("Pattern Design")
        'Image Properties
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        'Add Tag Lines
        RootNode.Tag = "PDS"
        'Add Leaf nodes
        Nodx = RootNode.Nodes.Add("Digital Flat Pattern")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"

        Nodx = RootNode.Nodes.Add("Pattern Classes")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"

        Nodx = RootNode.Nodes.Add("Pattern Viewer")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"

        Nodx = RootNode.Nodes.Add("Tracing Digital Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"

        'Expand Root Node
        If udtGlobal.HelpExpand = True Then RootNode.ExpandAll()
        'Select Root Node
        If udtGlobal.HelpExpand = True Then RootNode.EnsureVisible()

    End Sub

    ''' <summary>
    ''' Builds the Made to Fit branch, tagged "MTF", with fourteen single topics and no third level.
    ''' </summary>
    Private Sub SetMTFHelpTree()

        RootNode = tvContents.Nodes.Add("Made to Fit")
        'Image Properties
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        'Add Tag Lines
        RootNode.Tag = "MTF"
        'Add Leaf nodes
        Nodx = RootNode.Nodes.Add("Garment Types")
        ' Several texts here (Garment Types, Arrange Patterns, Attach Tags, Change Tags,
        ' Measurements, Suggested Tags) appear again under Grading's Measurement Method, one level
        ' deeper.
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        Nodx = RootNode.Nodes.Add("Made to Fit Tasks")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        Nodx = RootNode.Nodes.Add("Arrange Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        Nodx = RootNode.Nodes.Add("Attach Tags")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        Nodx = RootNode.Nodes.Add("Change Tags")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        Nodx = RootNode.Nodes.Add("Measurements")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        Nodx = RootNode.Nodes.Add("Alter Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        Nodx = RootNode.Nodes.Add("Pattern Labels")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        Nodx = RootNode.Nodes.Add("Saved Client Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        Nodx = RootNode.Nodes.Add("Edit Client Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        Nodx = RootNode.Nodes.Add("Print Client Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        Nodx = RootNode.Nodes.Add("RePrint Client Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        Nodx = RootNode.Nodes.Add("Pattern Design Pattern Viewer")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        Nodx = RootNode.Nodes.Add("Suggested Tags")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        'Expand Root Node
        If udtGlobal.HelpExpand = True Then RootNode.ExpandAll()
        'Select Root Node
        If udtGlobal.HelpExpand = True Then RootNode.EnsureVisible()

    End Sub

    ''' <summary>
    ''' Builds the Grading branch, tagged "GRD": three single topics, then three method groups
    ''' (Measurement Method with seven children, Coordinate Method with four, Point Method with
    ''' three), then seven more single topics.
    ''' </summary>
    Private Sub SetGRDHelpTree()

        RootNode = tvContents.Nodes.Add("Grading")
        'Image Properties
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        'Add Tag Lines
        RootNode.Tag = "GRD"
        'Add Leaf nodes
        Nodx = RootNode.Nodes.Add("Grading Methods")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"

        Nodx = RootNode.Nodes.Add("Grading Tasks")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"

        Nodx = RootNode.Nodes.Add("Size Ranges")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"

        Nodx = RootNode.Nodes.Add("Measurement Method")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx2 = Nodx.Nodes.Add("Garment Types")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "GRD"
        Nodx2 = Nodx.Nodes.Add("Measurements")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "GRD"
        Nodx2 = Nodx.Nodes.Add("Size Tables")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "GRD"
        Nodx2 = Nodx.Nodes.Add("Arrange Patterns")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "GRD"
        Nodx2 = Nodx.Nodes.Add("Attach Tags")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "GRD"
        Nodx2 = Nodx.Nodes.Add("Change Tags")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "GRD"
        ' This grandchild is tagged "MTF", not "GRD", so it has the same text and tag as the last
        ' topic of the Made to Fit branch and differs from it only by its place in the tree.
        Nodx2 = Nodx.Nodes.Add("Suggested Tags")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "MTF"

        ' Reassigning Nodx closes the Measurement Method group; the Nodx2 nodes that follow attach
        ' to Coordinate Method.
        Nodx = RootNode.Nodes.Add("Coordinate Method")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx2 = Nodx.Nodes.Add("Coordinate System")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "GRD"
        Nodx2 = Nodx.Nodes.Add("Grade Rule Tables")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "GRD"
        Nodx2 = Nodx.Nodes.Add("Attach Grade Rules")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "GRD"
        Nodx2 = Nodx.Nodes.Add("Change Grade Rules")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "GRD"

        Nodx = RootNode.Nodes.Add("Point Method")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx2 = Nodx.Nodes.Add("Grade Objects")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "GRD"
        Nodx2 = Nodx.Nodes.Add("Find Tool")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "GRD"
        Nodx2 = Nodx.Nodes.Add("Rotate Tool")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "GRD"

        Nodx = RootNode.Nodes.Add("Grade Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"

        Nodx = RootNode.Nodes.Add("Saved Graded Nests")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"

        Nodx = RootNode.Nodes.Add("Edit Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"

        Nodx = RootNode.Nodes.Add("Pattern Labels")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"

        Nodx = RootNode.Nodes.Add("Print Graded Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"

        Nodx = RootNode.Nodes.Add("RePrint Graded Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"

        ' Same text as the Made to Fit topic, but tagged "GRD" here.
        Nodx = RootNode.Nodes.Add("Pattern Design Pattern Viewer")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"

        'Expand Root Node
        If udtGlobal.HelpExpand = True Then RootNode.ExpandAll()
        'Select Root Node
        If udtGlobal.HelpExpand = True Then RootNode.EnsureVisible()

    End Sub

    ''' <summary>
    ''' Builds the Marker Layout branch, tagged "LYT": Create Markers with four children and Lay
    ''' Marker with eight, then four single topics for saving, editing, printing and reprinting.
    ''' </summary>
    Private Sub SetLYTHelpTree()

        RootNode = tvContents.Nodes.Add("Marker Layout")
        'Image Properties
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        'Add Tag Lines
        RootNode.Tag = "LYT"
        'Add Leaf Nodes
        Nodx = RootNode.Nodes.Add("Create Markers")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx2 = Nodx.Nodes.Add("Material Selection")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "LYT"
        Nodx2 = Nodx.Nodes.Add("Review Marker Setup")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "LYT"
        Nodx2 = Nodx.Nodes.Add("Align Grainlines")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "LYT"
        Nodx2 = Nodx.Nodes.Add("Lay All Patterns")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "LYT"

        ' Reassigning Nodx to Lay Marker ends the Create Markers group; its eight children follow.
        Nodx = RootNode.Nodes.Add("Lay Marker")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx2 = Nodx.Nodes.Add("Change Marker Setup")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "LYT"
        Nodx2 = Nodx.Nodes.Add("Placement Tools")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "LYT"
        Nodx2 = Nodx.Nodes.Add("Pattern Constraints")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "LYT"
        Nodx2 = Nodx.Nodes.Add("Stripes/Plaids")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "LYT"
        Nodx2 = Nodx.Nodes.Add("Marker Guides")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "LYT"
        Nodx2 = Nodx.Nodes.Add("Layout Information")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "LYT"
        Nodx2 = Nodx.Nodes.Add("Layout Text")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "LYT"
        Nodx2 = Nodx.Nodes.Add("Calculate")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "LYT"

        ' From here on the Marker Layout topics are single nodes with no children.
        Nodx = RootNode.Nodes.Add("Save Marker")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"

        Nodx = RootNode.Nodes.Add("Edit Marker")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"

        Nodx = RootNode.Nodes.Add("Print Marker")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"

        Nodx = RootNode.Nodes.Add("RePrint Marker")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"

        'Expand Root Node
        If udtGlobal.HelpExpand = True Then RootNode.ExpandAll()
        'Select Root Node
        If udtGlobal.HelpExpand = True Then RootNode.EnsureVisible()

    End Sub

    ''' <summary>
    ''' Line for Line branch, tagged "BRITELOR". Its "File Formats" node is tagged "BRITELOR", unlike the two
    ''' "PRN" nodes with the same text.
    ''' </summary>
    Private Sub SetBRITELORHelpTree()

        ' Four single topics with no third level, each tagged like the root.
        RootNode = tvContents.Nodes.Add("Line for Line")
        'Image Properties
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        'Add Tag Lines
        RootNode.Tag = "BRITELOR"
        'Add Leaf Nodes
        Nodx = RootNode.Nodes.Add("Create Tech Drawings")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "BRITELOR"

        Nodx = RootNode.Nodes.Add("Edit Tech Drawings")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "BRITELOR"

        Nodx = RootNode.Nodes.Add("File Formats")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "BRITELOR"

        Nodx = RootNode.Nodes.Add("Croquis")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "BRITELOR"

        'Expand Root Node
        If udtGlobal.HelpExpand = True Then RootNode.ExpandAll()
        'Select Root Node
        If udtGlobal.HelpExpand = True Then RootNode.EnsureVisible()

    End Sub

    ''' <summary>
    ''' Builds the Pattern Libraries branch, tagged "LIB", with six single topics. It runs only on
    ''' the Libraries or All path, which also builds Measurements and the print roots right after
    ''' it.
    ''' </summary>
    Private Sub SetLibrariesHelpTree()

        RootNode = tvContents.Nodes.Add("Pattern Libraries")
        'Image Properties
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        'Add Tag Lines
        RootNode.Tag = "LIB"
        'Add Leaf Nodes
        Nodx = RootNode.Nodes.Add("Fit Garments")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LIB"

        Nodx = RootNode.Nodes.Add("Women's Day Wear")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LIB"

        Nodx = RootNode.Nodes.Add("Women's Knit Wear")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LIB"

        Nodx = RootNode.Nodes.Add("Women's Body Wear")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LIB"

        Nodx = RootNode.Nodes.Add("Men's Wear")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LIB"

        Nodx = RootNode.Nodes.Add("Children's Wear")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LIB"

        'Expand Root Node
        If udtGlobal.HelpExpand = True Then RootNode.ExpandAll()
        'Select Root Node
        If udtGlobal.HelpExpand = True Then RootNode.EnsureVisible()

    End Sub

    ''' <summary>
    ''' Builds three separate roots, not one: Print Reports with two topics, Print Patterns (PDF
    ''' Patterns plus Print Screen with fifteen children) and RePrint Patterns with five topics, all
    ''' tagged "PRN". Each root gets its own HelpExpand check because RootNode is reused for the
    ''' next one.
    ''' </summary>
    Private Sub SetPrintHelpTree()

        RootNode = tvContents.Nodes.Add("Print Reports")
        'Image Properties
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        'Add Tag Lines
        RootNode.Tag = "PRN"
        'Add Leaf Nodes
        Nodx = RootNode.Nodes.Add("File Formats")
        ' Same text and "PRN" tag as the File Formats child of System Manager; only the parent
        ' differs.
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"

        Nodx = RootNode.Nodes.Add("Print Preview")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"

        'Expand Root Node
        If udtGlobal.HelpExpand = True Then RootNode.ExpandAll()
        'Select Root Node
        If udtGlobal.HelpExpand = True Then RootNode.EnsureVisible()

        ' RootNode is overwritten here, so the Print Reports root has to be expanded and made
        ' visible before this line; it cannot be reached through RootNode afterwards.
        RootNode = tvContents.Nodes.Add("Print Patterns")
        'Image Properties
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        'Add Tag Lines
        RootNode.Tag = "PRN"
        'Add Leaf Nodes
        Nodx = RootNode.Nodes.Add("PDF Patterns")
        ' PDF Patterns gets no children; the grandchildren below go to Print Screen because Nodx
        ' is reassigned first.
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"
        ' Nodx now points to Print Screen, and all fifteen Nodx2 nodes that follow attach to it in
        ' the listed order.
        Nodx = RootNode.Nodes.Add("Print Screen")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"
        ' Because Nodx2 is reused, only the newest of these fifteen nodes is held after the method
        ' returns; the earlier ones can be reached only through Print Screen's Nodes.
        Nodx2 = Nodx.Nodes.Add("All to Black")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PRN"
        Nodx2 = Nodx.Nodes.Add("Assembling the Patterns")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PRN"
        Nodx2 = Nodx.Nodes.Add("Default Print Settings")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PRN"
        Nodx2 = Nodx.Nodes.Add("Flip Patterns")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PRN"
        Nodx2 = Nodx.Nodes.Add("Line Width")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PRN"
        Nodx2 = Nodx.Nodes.Add("Middle Mouse Button")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PRN"
        Nodx2 = Nodx.Nodes.Add("Page Numbering")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PRN"
        Nodx2 = Nodx.Nodes.Add("Pop Up Menu")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PRN"
        Nodx2 = Nodx.Nodes.Add("Printer Setup")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PRN"
        Nodx2 = Nodx.Nodes.Add("Registration Marks")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PRN"
        Nodx2 = Nodx.Nodes.Add("Rotate Patterns")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PRN"
        Nodx2 = Nodx.Nodes.Add("Scale Patterns")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PRN"
        Nodx2 = Nodx.Nodes.Add("Select Patterns")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PRN"
        Nodx2 = Nodx.Nodes.Add("Select Pages")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PRN"
        Nodx2 = Nodx.Nodes.Add("Update Preview")
        Nodx2.ImageIndex = 2
        Nodx2.SelectedImageIndex = 2
        Nodx2.Tag = "PRN"

        'Expand Root Node
        If udtGlobal.HelpExpand = True Then RootNode.ExpandAll()
        'Select Root Node
        If udtGlobal.HelpExpand = True Then RootNode.EnsureVisible()

        ' Third root built by this method. SetContentsHelpTree calls the method from two places
        ' guarded so only one of them runs, so these topics appear once per build.
        RootNode = tvContents.Nodes.Add("RePrint Patterns")
        'Image Properties
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        'Add Tag Lines
        RootNode.Tag = "PRN"
        'Add Leaf Nodes
        Nodx = RootNode.Nodes.Add("Reprint Pattern Design Patterns")
        ' These reprint topics sit directly under the root with image 1, unlike the Print Screen
        ' grandchildren above.
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"

        Nodx = RootNode.Nodes.Add("Reprint Client Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"

        Nodx = RootNode.Nodes.Add("Reprint Graded Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"

        Nodx = RootNode.Nodes.Add("Reprint Marker Layouts")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"

        ' In a build with All set, this is the last node the module adds, so it ends the tree, and
        ' RePrint Patterns is the last root scrolled into view when HelpExpand is on.
        Nodx = RootNode.Nodes.Add("Reprint Library Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"

        'Expand Root Node
        If udtGlobal.HelpExpand = True Then RootNode.ExpandAll()
        'Select Root Node
        If udtGlobal.HelpExpand = True Then RootNode.EnsureVisible()

    End Sub

End Module
