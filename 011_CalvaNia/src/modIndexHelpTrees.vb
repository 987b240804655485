''' <summary>
''' Fills the tvIndex tree with an alphabetical help index in one pass of SetIndexTree. Each letter
''' gets a bold heading node, and the topics under it are its child nodes. A heading carries its own
''' letter as Tag and uses image 0, while a topic carries a category code such as GRD or SysMgr as
''' Tag and uses image 1, so either Tag or image tells a heading from a topic. The module-level
''' fields RootNode and Nodx serve as cursors for the current heading and the topic just added. The
''' final V heading relies on RootNode still pointing at W when it is inserted, and nothing is
''' cleared first, so the tree is expected to be empty when the method runs.
''' </summary>
Module modIndexHelpTrees
    ''' <summary>
    ''' Cursor for the topic most recently added. Each new topic overwrites it, and the field keeps
    ''' its last reference after SetIndexTree returns.
    ''' </summary>
    Dim Nodx As TreeNode = Nothing
    Dim Nodx2 As TreeNode = Nothing
    ''' <summary>
    ''' Cursor for the letter heading currently being filled. Every topic is added through it, so a
    ''' new topic lands under whichever heading was assigned last, and the order of the blocks below
    ''' matters.
    ''' </summary>
    Dim RootNode As TreeNode = Nothing

    ''' <summary>
    ''' Builds the whole index from fixed text, in the order written. Each letter block takes the
    ''' same steps: add the heading, style it, add its topics, then expand and scroll. Nodes.Add
    ''' appends, so headings and topics appear in call order unless the control's Sorted property is
    ''' on, which this code does not set; Arrange Grading Patterns, for instance, is added and shown
    ''' before Arrange Client Patterns. A second call appends a second full set of letters rather
    ''' than replacing the first.
    ''' </summary>
    Friend Sub SetIndexTree()
        '** Index Tree
        RootNode = tvIndex.Nodes.Add("A")
        ' The bold font is built from tvIndex.Font as it is at call time, copying its family and
        ' size. Because NodeFont is set explicitly, a later change to tvIndex.Font leaves the
        ' headings at the old font, while topic nodes, which have no NodeFont, follow the new one.
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        ' A heading's Tag is its single letter, while every topic Tag below is a longer code, so
        ' code reading Tag can tell the two kinds apart by that alone.
        RootNode.Tag = "A"
        ' Image indexes point into the tree's ImageList: 0 for headings, 1 for topics.
        ' SelectedImageIndex is set to the same value so the icon does not switch when the node is
        ' selected. If no ImageList is set, no icon is drawn.
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        ' Topic text is what the user reads, and Tag holds the category the entry belongs to. Many
        ' topics share a category, so Tag alone does not identify one topic; Text is needed for
        ' that.
        Nodx = RootNode.Nodes.Add("Activating New Modules")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("Alerts")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("Align Grainlines")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Alter Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Arrange Grading Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Arrange Client Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Attach Client Tags")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Attach Grade Rules")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Attach Grading Tags")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"

        ' ExpandAll opens the heading and everything below it, so each topic is listed without the
        ' user clicking the letter. It runs only once the heading's topics exist.
        RootNode.ExpandAll()
        ' EnsureVisible expands any parent and scrolls the heading into view. Every letter calls
        ' it in turn, so each call supersedes the scroll position set by the one before.
        RootNode.EnsureVisible()

        ' The B heading repeats the A pattern exactly, and the letters that follow do the same.
        ' Letters with no topics, such as D, I, N and Q, get no heading at all.
        RootNode = tvIndex.Nodes.Add("B")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "B"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        ' Topics within a letter are written in the order they should appear, and nothing sorts
        ' them, so a new entry must be placed by hand where it belongs.
        Nodx = RootNode.Nodes.Add("Back Up Files")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("Browser")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' C holds fifteen topics spread over several categories. Mixing categories under one
        ' letter is expected here, because grouping is by the first letter of the text, not by
        ' Tag.
        RootNode = tvIndex.Nodes.Add("C")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "C"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Calculate Marker")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Cameo Print Screen")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"
        Nodx = RootNode.Nodes.Add("Change Client Tags")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Change Grade Rules")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Change Grading Tags")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Change Marker Setup")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Clients")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("Client Pattern Labels")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Color Palettes")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Company Info")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("Constraints")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Coordinate Grading Method")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Coordinate System")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Costing")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Specs"
        Nodx = RootNode.Nodes.Add("Create Markers")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' There is no D heading, so E directly follows C. Edit Marker is added before Edit Graded
        ' Patterns and keeps that order.
        RootNode = tvIndex.Nodes.Add("E")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "E"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Edit Marker")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Edit Graded Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Edit Client Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        RootNode = tvIndex.Nodes.Add("F")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "F"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        ' Flats uses the BRITELOR category, which also appears on Line for Line and Technical
        ' Drawings. Because it is added before the Federal and File entries, this group is not in
        ' strict alphabetical order.
        Nodx = RootNode.Nodes.Add("Flats")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "BRITELOR"
        Nodx = RootNode.Nodes.Add("Federal Stitch Types")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Specs"
        Nodx = RootNode.Nodes.Add("File Formats")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"
        Nodx = RootNode.Nodes.Add("File Management")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("Find Tool")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Fit Models")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' G is the densest grading group: eight of its twelve topics carry GRD. Garment
        ' Specifications uses Specs, and Garment Types and Grading Textbooks use SysMgr.
        RootNode = tvIndex.Nodes.Add("G")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "G"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Garment Specifications")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Specs"
        Nodx = RootNode.Nodes.Add("Garment Types")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        ' The three Garment Types entries differ only in their suffix and Tag, which are SysMgr,
        ' GRD and MTF in turn. The Tag is what separates them for any code that branches on
        ' category.
        Nodx = RootNode.Nodes.Add("Garment Types - Grading")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Garment Types - Made to Fit")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Grade Objects")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Grade Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Graded Pattern Labels")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Grade Rule Tables")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Grading")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Grading Methods")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Grading Tasks")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Grading Textbooks")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        RootNode = tvIndex.Nodes.Add("H")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "H"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        ' Help here and Program Help under P carry the same SysMgr Tag. The same pairing occurs
        ' for Alerts with Program Alerts and for Updates with Program Updates, so one subject can
        ' be listed under two letters.
        Nodx = RootNode.Nodes.Add("Help")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("Home Screen")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' L follows H directly, since there are no I, J or K headings. It mixes LYT marker topics
        ' with one BRITELOR entry, Line for Line, which is added last.
        RootNode = tvIndex.Nodes.Add("L")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "L"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Lay All Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Lay Marker")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Layout Information")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Layout Text")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Line for Line")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "BRITELOR"

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' M has fourteen topics across LYT, SM, Measures, GRD, MTF and SysMgr. The three Measures
        ' entries are not adjacent, because Measurement Grading, tagged GRD, sits between
        ' Measurement Charts and Measurement Movies.
        RootNode = tvIndex.Nodes.Add("M")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "M"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Made to Fit")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Marker Guides")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Marker Layout")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Marker Material Selection")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Marker Placement Tools")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Marker Setup")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Marker Text")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Materials")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Materials - Create/Edit")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Measurements")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Measures"
        Nodx = RootNode.Nodes.Add("Measurement Charts")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Measures"
        Nodx = RootNode.Nodes.Add("Measurement Grading")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Measurement Movies")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Measures"
        Nodx = RootNode.Nodes.Add("Moving to New Computer")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' O has a single topic. A heading with one child is still built with the full heading
        ' pattern, including expand and scroll.
        RootNode = tvIndex.Nodes.Add("O")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "O"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Optional Data")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Measures"

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' P is the largest group, with twenty-four topics. Program Alerts sits between Point
        ' Grading Method and Print Patterns, and Program Help and Program Updates close the group,
        ' so the order here is only partly alphabetical.
        RootNode = tvIndex.Nodes.Add("P")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "P"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Pattern Constraints")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Pattern Labels - Grading")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Pattern Labels - Made to Fit")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Pattern Sheets")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Pattern Sheet Setup")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Pattern Sheet Adding Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Pattern Information")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Pattern Specifications")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Specs"
        Nodx = RootNode.Nodes.Add("Patternmaking Textbooks")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("PDF Files")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"
        Nodx = RootNode.Nodes.Add("Photos")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Measures"
        Nodx = RootNode.Nodes.Add("Placement Tools")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Point Grading Method")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Program Alerts")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("Print Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"
        Nodx = RootNode.Nodes.Add("Print Reports")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"
        Nodx = RootNode.Nodes.Add("Print Client Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Print Graded Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Print Markers")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Print Screen")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"
        Nodx = RootNode.Nodes.Add("Print to PDF")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"
        Nodx = RootNode.Nodes.Add("Product Activation")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("Program Help")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("Program Updates")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' R's four topics use four different Tags. Rotate Tool is added before Review Marker Setup
        ' and shows in that order.
        RootNode = tvIndex.Nodes.Add("R")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "R"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Report Editor")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("Reprint Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"
        Nodx = RootNode.Nodes.Add("Rotate Tool")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Review Marker Setup")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' S has twenty-two topics. Swatches is added before Styles Overview and Style Sheets, so
        ' those entries show out of alphabetical order.
        RootNode = tvIndex.Nodes.Add("S")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "S"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Save Marker")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Seasons")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("Schedules")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Sewing Specifications")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Specs"
        Nodx = RootNode.Nodes.Add("Size Ranges")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Size Tables")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "GRD"
        Nodx = RootNode.Nodes.Add("Sketches")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Specification Sheets")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Specs"
        Nodx = RootNode.Nodes.Add("Spec Templates")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Specs"
        Nodx = RootNode.Nodes.Add("Standard Meas. Charts")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Measures"
        Nodx = RootNode.Nodes.Add("Style Manager")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Style Reports")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Style Sheet Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Stripes/Plaids - Creating")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Stripes/Plaids - Markers")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "LYT"
        Nodx = RootNode.Nodes.Add("Swatches")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Styles Overview")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Style Sheets")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"
        Nodx = RootNode.Nodes.Add("Suggested Tags")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Support Ticket")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("System Manager")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("System Settings")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' T ends with Textbooks under SysMgr, the same Tag as Grading Textbooks and Patternmaking
        ' Textbooks under G and P.
        RootNode = tvIndex.Nodes.Add("T")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "T"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Tags")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "MTF"
        Nodx = RootNode.Nodes.Add("Taking Measurements")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Measures"
        Nodx = RootNode.Nodes.Add("Technical Drawings")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "BRITELOR"
        Nodx = RootNode.Nodes.Add("Technical Support")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("Technical Support Report")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("Templates")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "Specs"
        Nodx = RootNode.Nodes.Add("Textbooks")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"

        RootNode.ExpandAll()
        RootNode.EnsureVisible()


        ' U follows T directly. U and W are added in sequence, and V is left until last.
        RootNode = tvIndex.Nodes.Add("U")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "U"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Updates")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"
        Nodx = RootNode.Nodes.Add("Upgrade Wizard")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' W must be added before V: the V block below inserts at W's position, so RootNode has to
        ' still hold W when that insert runs.
        RootNode = tvIndex.Nodes.Add("W")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "W"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("WPM")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SysMgr"

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' Insert places V at W's current index and moves W down one, so V shows before W. With the
        ' tree empty at the start, the sixteen headings from A to W sit at 0 to 15, with W at 15;
        ' V goes to 15 and W becomes 16. Because RootNode.Index is W's own index, V lands just
        ' before W even if the tree already held nodes.
        RootNode = tvIndex.Nodes.Insert(RootNode.Index, "V")
        ' From here on RootNode holds V rather than W, so any block added after this one would
        ' attach its topics to V.
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "V"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        ' Vendors is the only V topic and takes the SM Tag. As the last topic created, it is what
        ' Nodx refers to once the method returns.
        Nodx = RootNode.Nodes.Add("Vendors")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "SM"

        RootNode.ExpandAll()
        ' This is the final EnsureVisible call, so the V heading is the one last scrolled into
        ' view when the method returns.
        RootNode.EnsureVisible()

    End Sub


End Module
