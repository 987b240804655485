' Builds the alphabetical help index in the tvIndex tree view: SetPDSIndexTree appends one bold
' heading node per initial letter and, under each, one leaf per help topic. The module-level node
' fields act as reusable cursors. RootNode holds the current letter heading, and Nodx holds the
' leaf just added, so each leaf lands under the most recently created heading. Headings carry
' image 0 and their letter as Tag, while leaves carry image 1 and a Tag of "PDS", apart from the
' print-screen topic, which is tagged "PRN". The tree is only ever appended to, so it must be
' empty before the routine runs if duplicate entries are unwanted.
Option Strict Off
Option Explicit On


Module modPDSHelpTrees
    
    ''' <summary>
    ''' Cursor for the leaf most recently added. Each Nodes.Add overwrites it, so after
    ''' SetPDSIndexTree returns it still refers to the last leaf, "Zooms".
    ''' </summary>
    Private Nodx As System.Windows.Forms.TreeNode
    Private Nodx2 As System.Windows.Forms.TreeNode
    ''' <summary>
    ''' Current letter heading. Every leaf is added through RootNode.Nodes, so reassigning this
    ''' field before a group's leaves is the only thing that moves them under the new letter. After
    ''' the routine it holds the "Z" heading.
    ''' </summary>
    Private RootNode As System.Windows.Forms.TreeNode

    ''' <summary>
    ''' Appends 17 headings and 96 leaves, 113 nodes in all, to tvIndex on each call. Nothing is
    ''' removed first, so a second call without clearing tvIndex.Nodes gives two copies of every
    ''' letter. Nodes appear in the order they are added unless the tree view's Sorted property is
    ''' set, which is why, for example, "Calculator (CA)" is shown before "Calculate and Scale".
    ''' </summary>
    Friend Sub SetPDSIndexTree()
        ' Nodes.Add(text) creates the node, appends it at the root level and returns it, so the
        ' returned node can be configured in place through RootNode. The text is the single letter
        ' the user sees.
        RootNode = tvIndex.Nodes.Add("A")
        ' A new bold Font is built from the tree view's own font for each heading, so headings
        ' keep the tree's family and size and differ only in weight. Leaves keep the tree's normal
        ' font because their NodeFont is never set.
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        ' The heading's Tag equals its text, which lets code reading Tag tell a letter heading
        ' apart from a leaf, whose Tag is "PDS" or "PRN".
        RootNode.Tag = "A"
        ' Image index 0 in the tree view's ImageList marks headings. Setting SelectedImageIndex to
        ' the same value keeps the icon unchanged when the node is selected; otherwise the tree
        ' view's own SelectedImageIndex would be used.
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        ' Each leaf follows the same four-step pattern: add it under RootNode, set both image
        ' indexes to 1, then tag it. The bracketed letters are part of the node's Text, so any
        ' exact match on Text must include them.
        Nodx = RootNode.Nodes.Add("Align (AL)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        ' All leaves but one share the Tag "PDS", so the tag groups topics rather than identifying
        ' a single one. A topic is distinguished from the others only by the node's Text.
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
        ' Reassigning RootNode here closes the "A" group, and leaves added from now on go under
        ' "C". Letters with no topics, such as B, get no heading at all.
        RootNode = tvIndex.Nodes.Add("C")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "C"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        ' Leaves under "C" are not in strict alphabetical order; for example, "Circle" follows
        ' "Clicking". The displayed order mirrors these lines, so reordering topics means moving
        ' whole four-line blocks.
        Nodx = RootNode.Nodes.Add("Calculator (CA)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        Nodx = RootNode.Nodes.Add("Calculate and Scale")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        Nodx = RootNode.Nodes.Add("Change Object Settings (CH)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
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
        Nodx = RootNode.Nodes.Add("Continuous Line (CL)")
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
        ' Heading "D" and its four leaves. As in every group, the heading must be created before
        ' its leaves because they are added through RootNode.
        RootNode = tvIndex.Nodes.Add("D")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "D"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Dart Transfer (DT)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        Nodx = RootNode.Nodes.Add("Delete Invalid Objects")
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
        RootNode = tvIndex.Nodes.Add("F")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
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
        RootNode = tvIndex.Nodes.Add("G")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "G"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Grid")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        ' The bracket may hold a keyboard chord such as "Ctrl G" rather than a two-letter code.
        ' Either way it is plain display text and is not parsed here.
        Nodx = RootNode.Nodes.Add("Group (Ctrl G)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        ' Single-leaf groups such as "I" and "K" still get a full heading, so every heading
        ' created by this routine has at least one child.
        RootNode = tvIndex.Nodes.Add("I")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "I"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Intersect (IN)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        RootNode = tvIndex.Nodes.Add("K")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "K"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Keys")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        RootNode = tvIndex.Nodes.Add("L")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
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
        ' The "M" group holds nine leaves, tied with "P" and second only to the twenty under "S".
        RootNode = tvIndex.Nodes.Add("M")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "M"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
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
        RootNode = tvIndex.Nodes.Add("N")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "N"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("New (FN)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        Nodx = RootNode.Nodes.Add("Notches (NT)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        RootNode = tvIndex.Nodes.Add("O")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "O"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Object Management")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        Nodx = RootNode.Nodes.Add("Object Selection Filter")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        Nodx = RootNode.Nodes.Add("Object Settings")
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
        RootNode = tvIndex.Nodes.Add("P")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "P"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Pan")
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
        Nodx = RootNode.Nodes.Add("Parabola (PB)")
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
        ' This is the only leaf tagged "PRN" instead of "PDS", so it is the one topic that
        ' Tag-based code can set apart from all the rest. Changing either tag changes which group
        ' the node falls into.
        Nodx = RootNode.Nodes.Add("Print Screen")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PRN"
        RootNode = tvIndex.Nodes.Add("R")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "R"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Rectangle (RE)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        Nodx = RootNode.Nodes.Add("Reprint Files")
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
        ' The "S" group is the largest, with 20 leaves running from "Save File As (FA)" to
        ' "Stretch (ST)".
        RootNode = tvIndex.Nodes.Add("S")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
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
        Nodx = RootNode.Nodes.Add("Save Symbol (YS)")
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
        Nodx = RootNode.Nodes.Add("Stretch (ST)")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        RootNode = tvIndex.Nodes.Add("T")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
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
        Nodx = RootNode.Nodes.Add("Type Selection Filter")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"
        ' "Undo (Ctrl Z)" is added after "Ungroup Override", so it is shown last under "U" unless
        ' the tree view sorts its nodes.
        RootNode = tvIndex.Nodes.Add("U")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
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
        ' The last heading. Once its single leaf is added, the routine ends with RootNode and Nodx
        ' left pointing at "Z" and "Zooms", which nothing here resets.
        RootNode = tvIndex.Nodes.Add("Z")
        RootNode.NodeFont = New Font(tvIndex.Font, FontStyle.Bold)
        RootNode.Tag = "Z"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Zooms")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = "PDS"

    End Sub

End Module
