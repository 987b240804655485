' Fills the tree control tvIndex with a help index of bold letter headings, each holding topic
' nodes. A "Full Screen" topic gets a third level of command topics, but only when gsHelpFlag
' equals "frmFullScreen". Three module-level node references act as scratch cursors while
' SetLibraryIndexTree builds each heading group in turn. The sub never clears tvIndex, so it
' expects an empty tree; a second call appends a second full set of headings. Each heading's Tag
' repeats its letter, while topics carry "LIB", "PRN" or "PDS", so the Tag alone separates
' headings from topics and topic kinds from one another.
Option Strict Off
Option Explicit On
''' <summary>
''' Holds no state beyond the three cursors below; tvIndex and gsHelpFlag are reached by name and
''' must be in scope when the sub runs.
''' </summary>
Module modLibraryHelpTrees
	''' <summary>
	''' Cursor for the topic node most recently added under the current heading; after the sub
	''' finishes it still points at the "Zooms" topic under "Z".
	''' </summary>
	Private Nodx As System.Windows.Forms.TreeNode = Nothing
	''' <summary>
	''' Cursor for third-level nodes under "Full Screen"; it stays Nothing unless the gsHelpFlag
	''' branch runs.
	''' </summary>
	Private Nodx2 As System.Windows.Forms.TreeNode = Nothing
	''' <summary>
	''' Cursor for the current letter heading, reassigned at the start of every group so that each
	''' block's child Adds and ExpandAll act on that heading.
	''' </summary>
	Private RootNode As System.Windows.Forms.TreeNode = Nothing

	''' <summary>
	''' Builds the groups strictly in code order; unless tvIndex sorts its nodes, that order is the
	''' on-screen order. With the full-screen flag set, the tree holds 14 headings (A, C, D, E, F,
	''' G, M, O, P, R, S, T, V, Z), and "Full Screen" holds 22 children.
	''' </summary>
	Friend Sub SetLibraryIndexTree()
		' Nodes.Add returns the new node, so the heading can be styled straight after it is
		' appended at the end of the top level.
		RootNode = tvIndex.Nodes.Add("A")
		' Each heading gets its own bold Font built from the control's current font, so headings
		' keep the control's face and size but stand out from the regular-weight topics.
		RootNode.NodeFont = New System.Drawing.Font(tvIndex.Font, System.Drawing.FontStyle.Bold)
		' A heading's Tag is its own letter, which never equals "LIB", "PRN" or "PDS", so a
		' handler can recognise a heading by Tag alone.
		RootNode.Tag = "A"
		' Image 4 marks headings and image 5 marks topics; ImageIndex and SelectedImageIndex are
		' set equal so the icon does not change when a node is selected.
		RootNode.ImageIndex = 4
		RootNode.SelectedImageIndex = 4

		Nodx = RootNode.Nodes.Add("Active Chart")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		' "LIB" is the usual topic tag; only the two print topics under "P" and the full-screen
		' commands use a different one.
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Active Style")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		' ExpandAll opens the heading and every descendant, so all topics show without the user
		' clicking; EnsureVisible then scrolls to the heading.
		RootNode.ExpandAll()
		RootNode.EnsureVisible()


		' Reassigning RootNode starts a new group; the previous heading keeps its children because
		' they were added through its own Nodes collection.
		RootNode = tvIndex.Nodes.Add("C")
		RootNode.NodeFont = New System.Drawing.Font(tvIndex.Font, System.Drawing.FontStyle.Bold)
		RootNode.Tag = "C"
		RootNode.ImageIndex = 4
		RootNode.SelectedImageIndex = 4

		Nodx = RootNode.Nodes.Add("Catalog")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Collars Tab")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"


		Nodx = RootNode.Nodes.Add("Compare Patterns")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Components")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		RootNode.ExpandAll()
		RootNode.EnsureVisible()

		' The "D" group is the largest flat group, with ten topics added in code order.
		RootNode = tvIndex.Nodes.Add("D")
		RootNode.NodeFont = New System.Drawing.Font(tvIndex.Font, System.Drawing.FontStyle.Bold)
		RootNode.Tag = "D"
		RootNode.ImageIndex = 4
		RootNode.SelectedImageIndex = 4

		Nodx = RootNode.Nodes.Add("Darts Tab")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Decimal Chart")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Default Style Settings")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Defaults Tab")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Delete Style")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Design and Fit Settings")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Designing Styles")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Design Toolbar")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Details Tab")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Dimensions Tab")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		RootNode.ExpandAll()
		RootNode.EnsureVisible()

		RootNode = tvIndex.Nodes.Add("E")
		RootNode.NodeFont = New System.Drawing.Font(tvIndex.Font, System.Drawing.FontStyle.Bold)
		RootNode.Tag = "E"
		RootNode.ImageIndex = 4
		RootNode.SelectedImageIndex = 4

		Nodx = RootNode.Nodes.Add("Ease Chart")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Edit Patterns")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Edit Style Record")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		RootNode.ExpandAll()
		RootNode.EnsureVisible()

		' "F" has three tagged topics plus "Full Screen", which is the only topic that can have
		' children.
		RootNode = tvIndex.Nodes.Add("F")
		RootNode.NodeFont = New System.Drawing.Font(tvIndex.Font, System.Drawing.FontStyle.Bold)
		RootNode.Tag = "F"
		RootNode.ImageIndex = 4
		RootNode.SelectedImageIndex = 4

		Nodx = RootNode.Nodes.Add("Fit Garment Overlay")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Fit Garment Overlay Settings")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Fit and Design Settings")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		' "Full Screen" is given no Tag and becomes the parent for the "PDS" command nodes.
		Nodx = RootNode.Nodes.Add("Full Screen")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5

		' Exact string comparison: the command list is built only for this flag value; for any
		' other value "Full Screen" stays a leaf with no children.
		If gsHelpFlag = "frmFullScreen" Then

			' Children go into Nodx.Nodes, not RootNode.Nodes, so they sit one level below "Full
			' Screen". Their "PDS" tag separates them from library topics.
			Nodx2 = Nodx.Nodes.Add("Align (AL)")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Arc (AR)")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Change Settings (CH)")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"


			Nodx2 = Nodx.Nodes.Add("Clicking")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Construction Pts (CP)")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Direct Distance Entry")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Flip Vertical (FV)")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Flip Horizontal (FH)")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Group (Ctrl G)")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Ungroup (Ctrl U)")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Intersect (IN)")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"


			Nodx2 = Nodx.Nodes.Add("Keys")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Line (LI)")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Measure Distance (MS)")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Measure Angle (MA)")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Move Point (MP)")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Open Files (FO)")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Pan (ALT)")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Select Objects")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"


			Nodx2 = Nodx.Nodes.Add("Snapping")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			Nodx2 = Nodx.Nodes.Add("Trap Angle")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"

			' This "Zooms" shares its text with the "Zooms" topic under "Z" but is tagged "PDS"
			' rather than "LIB", so the tag, not the text, tells the two apart.
			Nodx2 = Nodx.Nodes.Add("Zooms")
			Nodx2.ImageIndex = 5
			Nodx2.SelectedImageIndex = 5
			Nodx2.Tag = "PDS"


		End If


		' Runs after the If, so when the command list exists it is expanded along with "F"'s other
		' topics.
		RootNode.ExpandAll()
		RootNode.EnsureVisible()

		RootNode = tvIndex.Nodes.Add("G")
		RootNode.NodeFont = New System.Drawing.Font(tvIndex.Font, System.Drawing.FontStyle.Bold)
		RootNode.Tag = "G"
		RootNode.ImageIndex = 4
		RootNode.SelectedImageIndex = 4

		Nodx = RootNode.Nodes.Add("Garment Dimensions")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Garments Menu")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		RootNode.ExpandAll()
		RootNode.EnsureVisible()


		RootNode = tvIndex.Nodes.Add("M")
		RootNode.NodeFont = New System.Drawing.Font(tvIndex.Font, System.Drawing.FontStyle.Bold)
		RootNode.Tag = "M"
		RootNode.ImageIndex = 4
		RootNode.SelectedImageIndex = 4


		Nodx = RootNode.Nodes.Add("Measure Patterns")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		RootNode.ExpandAll()
		RootNode.EnsureVisible()

		RootNode = tvIndex.Nodes.Add("O")
		RootNode.NodeFont = New System.Drawing.Font(tvIndex.Font, System.Drawing.FontStyle.Bold)
		RootNode.Tag = "O"
		RootNode.ImageIndex = 4
		RootNode.SelectedImageIndex = 4

		Nodx = RootNode.Nodes.Add("Overlay Tab")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		RootNode.ExpandAll()
		RootNode.EnsureVisible()

		RootNode = tvIndex.Nodes.Add("P")
		RootNode.NodeFont = New System.Drawing.Font(tvIndex.Font, System.Drawing.FontStyle.Bold)
		RootNode.Tag = "P"
		RootNode.ImageIndex = 4
		RootNode.SelectedImageIndex = 4

		Nodx = RootNode.Nodes.Add("Patterns Tab")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Pockets Tab")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		' The two print topics are tagged "PRN" instead of "LIB", which sets them apart from the
		' other "P" topics.
		Nodx = RootNode.Nodes.Add("Print Patterns")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "PRN"

		Nodx = RootNode.Nodes.Add("Print to PDF")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "PRN"

		Nodx = RootNode.Nodes.Add("Print Style")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Print Summary")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		RootNode.ExpandAll()
		RootNode.EnsureVisible()


		RootNode = tvIndex.Nodes.Add("R")
		RootNode.NodeFont = New System.Drawing.Font(tvIndex.Font, System.Drawing.FontStyle.Bold)
		RootNode.Tag = "R"
		RootNode.ImageIndex = 4
		RootNode.SelectedImageIndex = 4


		Nodx = RootNode.Nodes.Add("Reset Defaults")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		RootNode.ExpandAll()
		RootNode.EnsureVisible()


		' "S" is the second-largest group, with nine topics, each tagged "LIB".
		RootNode = tvIndex.Nodes.Add("S")
		RootNode.NodeFont = New System.Drawing.Font(tvIndex.Font, System.Drawing.FontStyle.Bold)
		RootNode.Tag = "S"
		RootNode.ImageIndex = 4
		RootNode.SelectedImageIndex = 4

		Nodx = RootNode.Nodes.Add("Save Patterns")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Settings Help")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Settings Tab")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Show Full Screen")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Sketches")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Sleeves Tab")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Style Catalog")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		Nodx = RootNode.Nodes.Add("Style Components")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"


		Nodx = RootNode.Nodes.Add("Style Summary")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		RootNode.ExpandAll()
		RootNode.EnsureVisible()


		RootNode = tvIndex.Nodes.Add("T")
		RootNode.NodeFont = New System.Drawing.Font(tvIndex.Font, System.Drawing.FontStyle.Bold)
		RootNode.Tag = "T"
		RootNode.ImageIndex = 4
		RootNode.SelectedImageIndex = 4
		Nodx = RootNode.Nodes.Add("Tabs")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"


		RootNode.ExpandAll()
		RootNode.EnsureVisible()


		RootNode = tvIndex.Nodes.Add("V")
		RootNode.NodeFont = New System.Drawing.Font(tvIndex.Font, System.Drawing.FontStyle.Bold)
		RootNode.Tag = "V"
		RootNode.ImageIndex = 4
		RootNode.SelectedImageIndex = 4
		Nodx.Tag = "LIB"
		' The "View Menu" topic is tagged "LIB" like the rest of the flat topics.
		Nodx = RootNode.Nodes.Add("View Menu")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		RootNode.ExpandAll()
		RootNode.EnsureVisible()


		RootNode = tvIndex.Nodes.Add("Z")
		RootNode.NodeFont = New System.Drawing.Font(tvIndex.Font, System.Drawing.FontStyle.Bold)
		RootNode.Tag = "Z"
		RootNode.ImageIndex = 4
		RootNode.SelectedImageIndex = 4

		' This "Zooms" topic is tagged "LIB" and shares its text with the "PDS" command under
		' "Full Screen".
		Nodx = RootNode.Nodes.Add("Zooms")
		Nodx.ImageIndex = 5
		Nodx.SelectedImageIndex = 5
		Nodx.Tag = "LIB"

		' The last group is expanded like the others, so the whole index is open once the sub
		' returns.
		RootNode.ExpandAll()
		RootNode.EnsureVisible()

		' Selects the first top-level node. On an empty starting tree that is heading "A"; because
		' every heading was expanded and scrolled to in turn, this also brings the selection to
		' that first heading.
		tvIndex.SelectedNode = tvIndex.Nodes(0)

	End Sub

End Module
