' Builds a fixed, alphabetised help index in the tvIndex tree view: one bold heading per initial
' letter, with that letter's help topics added beneath it as leaf nodes. SetPDSIndexTree writes
' every node inline. RootNode holds the current letter heading and Nodx holds the topic just
' added, and both are reused for each group in turn. Headings carry their letter in Tag and use
' image 0. Topics use image 1 and, apart from "Print Screen" and "Continuous Curve (CC)", carry
' the Tag "PDS". The routine only appends nodes, so the caller decides whether tvIndex is empty
' before it runs.
Option Strict Off
Option Explicit On
''' <summary>
''' As a Module, its fields are shared, single copies, so whatever SetPDSIndexTree leaves in them
''' stays there after it returns.
''' </summary>
Module modPDSHelpTrees
	
    ''' <summary>
    ''' Holds the topic node most recently returned by Nodes.Add, so its properties can be set right
    ''' after it is added. Every new topic overwrites it, and when SetPDSIndexTree finishes it still
    ''' points at the last leaf, "Zooms".
    ''' </summary>
    Dim Nodx As System.Windows.Forms.TreeNode = Nothing
	
    Dim Nodx2 As System.Windows.Forms.TreeNode = Nothing
    ''' <summary>
    ''' Holds the letter heading that the current topics are added under. It is reassigned at the
    ''' start of each letter group, and after the routine ends it still points at the "Z" heading.
    ''' </summary>
    Dim RootNode As System.Windows.Forms.TreeNode = Nothing
	
	''' <summary>
	''' Appends the whole index to modControlArrays.tvIndex, which must already exist and should
	''' have an ImageList that supplies images 0 and 1. Nothing is cleared first, so a second call
	''' adds a second full set of headings. On an empty tree the first call creates seventeen
	''' top-level nodes, with "A" at index 0 and "Z" at index 16. A second call would put another
	''' "A" at index 17.
	''' </summary>
	Friend Sub SetPDSIndexTree()
		
        ' Nodes.Add(String) creates the node, appends it to the end of the top-level collection
        ' and returns it, so its text, font, tag and images can be set through RootNode. Headings
        ' appear in the order they are added unless the tree view sorts its nodes.
        RootNode = modControlArrays.tvIndex.Nodes.Add("A")
        ' Builds a new bold Font from the tree view's current font, so each heading matches the
        ' tree's family and size but stands out from its topics. Because a separate Font object is
        ' created here, a later change to tvIndex.Font does not carry over to headings built
        ' before that change.
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        ' The heading's Tag repeats its own letter, while topic nodes carry a shared tag. This
        ' lets code that reads Tag tell a letter heading from a help topic without inspecting the
        ' node's level.
        RootNode.Tag = "A"
        ' Image 0 in the tree view's image list marks letter headings, and image 1 marks topics
        ' below them.
        RootNode.ImageIndex = 0
        ' SelectedImageIndex is given the same value so the heading keeps its icon when the user
        ' selects it.
        RootNode.SelectedImageIndex = 0
		
        ' Topics are added under RootNode, not at the top level, which is what nests them under
        ' the letter "A". The text in parentheses is only part of the visible label. Every
        ' ordinary topic shares the Tag "PDS", so a specific topic can be identified only by its
        ' Text.
        Nodx = RootNode.Nodes.Add("Align (AL)")
        Nodx.ImageIndex = 1
        ' Matching the selected image to the normal image keeps the topic icon the same whether or
        ' not the node is selected.
        Nodx.SelectedImageIndex = 1
        ' The "PDS" tag is the marker that most topic nodes share. A reader of Tag can treat it as
        ' "ordinary help topic", but it cannot use it to tell one topic from another.
        Nodx.Tag = "PDS"
		
        Nodx = RootNode.Nodes.Add("Align Horizontal (AH)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Align Vertical (AV)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Arc (AR)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        ' ExpandAll opens the group so its topics are listed without a click. EnsureVisible then
        ' scrolls the tree, expanding if needed, so that this heading is shown. Each later group
        ' repeats both calls, so the final scroll position comes from the last group.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
	
        ' Reassigning RootNode starts the "C" group. On an empty tree this heading lands at
        ' top-level index 1, directly after "A", because Add always appends.
        RootNode = modControlArrays.tvIndex.Nodes.Add("C")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "C"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("Calculator (CA)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Calculate and Scale (CT)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Change Object Settings (CH)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        ' Not every label includes a parenthesised code, and topics such as "Classes" and
        ' "Clicking" are added the same way. Sibling order within a group is the order of these
        ' Add calls, so moving a block here moves the topic in the list.
        Nodx = RootNode.Nodes.Add("Classes")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Clicking")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Circle (CI)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Command Line")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Construction Pts (CP)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        ' This topic sets only its images, so its Tag keeps whatever default the tree node gets.
        Nodx = RootNode.Nodes.Add("Continuous Curve (CC)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
	
        Nodx = RootNode.Nodes.Add("Continuous Line (CL)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Color Select (CS)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Copy Objects (CO)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"

        Nodx = RootNode.Nodes.Add("Copy Radial (RC)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Curve (CV)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Cut File (FT)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        ' The "C" group is expanded and scrolled into view before RootNode moves on. Once RootNode
        ' is reassigned, this heading can still be reached through tvIndex.Nodes, but not through
        ' RootNode.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
	
        ' The "D" heading is built the same way as the others: a bold copy of the tree font, its
        ' letter as Tag, and image 0 for both states.
        RootNode = modControlArrays.tvIndex.Nodes.Add("D")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "D"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("Dart Transfer (DT)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Delete Invalid Objects (DI)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Digital Flat Pattern")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Direct Distance Entry")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
		
        ' A heading exists only for letters written out here. Letters such as B, E and H get no
        ' node at all, so the top-level index of any heading after them depends on how many groups
        ' come before it.
        RootNode = modControlArrays.tvIndex.Nodes.Add("F")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "F"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("Flip Horizontal (FH)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Flip Vertical (FV)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Fold Out (FO)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
		
        RootNode = modControlArrays.tvIndex.Nodes.Add("G")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "G"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("Grid")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        ' The label "Group (Ctrl G)" shows that the parentheses can hold a key combination as well
        ' as a two-letter code. Either way it is only display text.
        Nodx = RootNode.Nodes.Add("Group (Ctrl G)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
		
        ' A group can hold a single topic. "I" still gets the full heading treatment and its own
        ' expand and scroll calls.
        RootNode = modControlArrays.tvIndex.Nodes.Add("I")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "I"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("Intersect (IN)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
		
        ' The "K" group likewise has one child, "Keys".
        RootNode = modControlArrays.tvIndex.Nodes.Add("K")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "K"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("Keys")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
		
        ' The "L" heading starts three topics that are added in order beneath it.
        RootNode = modControlArrays.tvIndex.Nodes.Add("L")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "L"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("Line (LI)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Locate Mid Point (LM)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Locate Points (LP)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
	
        ' The "M" group lists its ten topics in the order of the Add calls below. That order, not
        ' the label text, decides where each topic appears unless the tree view sorts them.
        RootNode = modControlArrays.tvIndex.Nodes.Add("M")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "M"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("Match Object (MO)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Measure")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Measure Angle (MA)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Measure Distance (MS)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Measure XY (MX)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Mirror (MI)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Mitre (MT)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Move Dart Point (MD)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Move Objects")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Move Point (MP)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
		
        ' "New (FN)" is filed under "N" by the first letter of its label, not by the code inside
        ' the parentheses.
        RootNode = modControlArrays.tvIndex.Nodes.Add("N")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "N"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("Name and Group (NG)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("New (FN)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Notches (NT)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
		
        ' The "O" group follows the same steps. A heading is added first, so that RootNode points
        ' at it before any of its topics are added.
        RootNode = modControlArrays.tvIndex.Nodes.Add("O")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "O"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("Object Information (OI)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Object Management (OM)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Object Selection Filter (BF)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Object Settings (OP)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Offset (OF)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Open Files (Ctrl O)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Ortho Mode")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
		
        ' The "P" group mixes ordinary topics with one node that carries a different tag, "Print
        ' Screen" below.
        RootNode = modControlArrays.tvIndex.Nodes.Add("P")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "P"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("Pan (ALT)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Pan Once (PA)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Pattern Classes")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Pattern Viewer (PV)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Place Symbol (PS)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Point (PO)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Point Types")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Print (FP)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        ' Unlike the "PDS" topics around it, this node carries the Tag "PRN", so any code that
        ' branches on Tag sees it as a separate kind of entry. Its images and position follow the
        ' same rules as its siblings.
        Nodx = RootNode.Nodes.Add("Print Screen")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"
		
        Nodx = RootNode.Nodes.Add("Print Test Square")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
		
        ' The "R" heading gathers six topics, each with image 1 and the "PDS" tag.
        RootNode = modControlArrays.tvIndex.Nodes.Add("R")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "R"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("Rectangle (RE)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Reprint Files (RP)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Rounding (RN)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Rotate (RO)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Rotate by Angle (RA)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Rotate by Units (RU)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
		
        ' "S" is the largest group, with twenty topics. They still form one flat level under the
        ' heading, because every Add below is called on RootNode.Nodes.
        RootNode = modControlArrays.tvIndex.Nodes.Add("S")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "S"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("Save File As (FA)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Save File (Ctrl S)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Save Symbol (SY)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Scale (SZ)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Scissors (BR)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Seam Allowance (SL)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Segment (SG)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Select Objects")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        ' The hyphen in "Select - Shift Key" is plain label text. No part of the label is parsed
        ' here.
        Nodx = RootNode.Nodes.Add("Select - Shift Key")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        Nodx = RootNode.Nodes.Add("Selection Filter (SF)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Size Manager")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Slash/Pivot (SV)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Slash/Spread (SS)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Snapping")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        Nodx = RootNode.Nodes.Add("Snap Midpoint (SM)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Snap Object (SO)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Snap 2 Points")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Specification (SK)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Square Line (SQ)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        ' This entry follows the previous one with no blank line between them, but it is still a
        ' separate sibling under "S", built by the same four steps.
        Nodx = RootNode.Nodes.Add("Stretch (ST)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
		
        ' The "T" heading is added only after the "S" group has been expanded and scrolled. This
        ' keeps each group's calls applied to its own heading before RootNode is reused.
        RootNode = modControlArrays.tvIndex.Nodes.Add("T")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "T"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("Tape Measure (TM)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Text (TE)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Touch Screen Mode")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Tracing Digital Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Trap Angle")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("True Dart (TD)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("True Pleat (TP)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        Nodx = RootNode.Nodes.Add("Type Selection Filter (TF)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
		
        ' The "U" group adds four topics, including two key-combination labels, in the order
        ' written below.
        RootNode = modControlArrays.tvIndex.Nodes.Add("U")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "U"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("UnAlign (UA)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
	
        Nodx = RootNode.Nodes.Add("Ungroup (Ctrl U)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        Nodx = RootNode.Nodes.Add("Ungroup Override")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        Nodx = RootNode.Nodes.Add("Undo (Ctrl Z)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
	
        ' "Z" is the last heading added, so on an empty tree it becomes the final top-level node
        ' at index 16. RootNode still refers to it after the routine returns.
        RootNode = modControlArrays.tvIndex.Nodes.Add("Z")
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvIndex.Font, System.Drawing.FontStyle.Bold)
        RootNode.Tag = "Z"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
		
        Nodx = RootNode.Nodes.Add("Zooms")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
		
        ' This group's EnsureVisible is the last scroll request in the routine, so the tree is
        ' left wherever showing the "Z" heading puts it.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
	End Sub
End Module
