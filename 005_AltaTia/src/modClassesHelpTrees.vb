' p005 added: members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modClassesHelpTrees

    Private Nodx As TreeNode = Nothing
    Private Nodx2 As TreeNode = Nothing
    Private RootNode As TreeNode = Nothing

    ''' <summary>
    ''' Builds the class tree by appending to tvClasses in add order, which is display order unless
    ''' the tree is sorted. Nothing is cleared first, so a second call adds a second copy of every
    ''' heading.
    ''' </summary>
    Friend Sub SetClassesTree()
        ' The trailing spaces are part of the text. GetClassName looks up "Introduction to CAD  "
        ' with both of them, so trimming them here makes the heading resolve to "".
        RootNode = tvClasses.Nodes.Add("Introduction to CAD  ")
        RootNode.NodeFont = New Font(tvClasses.Font, FontStyle.Bold)
        ' Headings carry an empty Tag and the introduction's lessons carry "PDS". The Tutoials
        ' branch and every lesson under the later headings keep Tag as Nothing.
        RootNode.Tag = ""
        ' Image indices refer to tvClasses' image list: 15 marks headings, 16 marks nodes directly
        ' under a heading, and 14 marks lessons one level deeper.
        RootNode.ImageIndex = 15
        RootNode.SelectedImageIndex = 15
        Nodx = RootNode.Nodes.Add("Navigation")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx.Tag = "PDS"

        Nodx = RootNode.Nodes.Add("Essential Concepts")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx.Tag = "PDS"

        ' These lessons hang under "Essential Concepts", which stays in Nodx until the next
        ' RootNode.Nodes.Add reassigns it.
        Nodx2 = Nodx.Nodes.Add("Clicking vs Snapping")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2.Tag = "PDS"

        Nodx2 = Nodx.Nodes.Add("Direct Distance Entry")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2.Tag = "PDS"

        Nodx2 = Nodx.Nodes.Add("Point Types")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2.Tag = "PDS"

        Nodx2 = Nodx.Nodes.Add("Special Keys")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2.Tag = "PDS"

        Nodx2 = Nodx.Nodes.Add("Object Settings")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2.Tag = "PDS"

        Nodx2 = Nodx.Nodes.Add("Selecting Objects")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2.Tag = "PDS"

        Nodx2 = Nodx.Nodes.Add("Moving Objects")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2.Tag = "PDS"

        Nodx2 = Nodx.Nodes.Add("Grouping Objects")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2.Tag = "PDS"

        Nodx2 = Nodx.Nodes.Add("Zooms")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2.Tag = "PDS"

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

        ' This group and its lessons get no Tag. Its own text has no Case in GetClassName, so
        ' selecting the group itself yields no page.
        Nodx = RootNode.Nodes.Add("Tutoials")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16

        Nodx2 = Nodx.Nodes.Add("Clicking and Snapping")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Draw Line by Distance")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Selecting Objects")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Measuring Objects")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Tape Measure")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Zooms")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Group Objects")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Align Objects")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Copy Objects")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Intersect Objects")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Locate Points")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Mirror Objects")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Move Points")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Offset Objects")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Rotate by Angle")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Rotate by Units")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Scale Objects")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("Scissors")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        ' ExpandAll opens every level under this heading, and EnsureVisible scrolls it into view.
        ' Every heading repeats this, so the last one, Pockets, sets the final scroll position.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' This heading and the ones after it have no Case in GetClassName, so selecting them
        ' yields no page; only their lessons map to files.
        RootNode = tvClasses.Nodes.Add("Pattern Anatomy  ")
        RootNode.NodeFont = New Font(tvClasses.Font, FontStyle.Bold)
        RootNode.ImageIndex = 15
        RootNode.SelectedImageIndex = 15
        RootNode.Tag = ""

        Nodx = RootNode.Nodes.Add("Anatomy of the Collar")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Anatomy of the Dart")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Anatomy of the Pant")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Anatomy of the Pocket")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Anatomy of the Sleeve")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Anatomy of the Sloper")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        RootNode = tvClasses.Nodes.Add("General  ")
        RootNode.NodeFont = New Font(tvClasses.Font, FontStyle.Bold)
        RootNode.Tag = ""
        RootNode.ImageIndex = 15
        RootNode.SelectedImageIndex = 15

        Nodx = RootNode.Nodes.Add("Add Seams")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Design with Darts")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Design with Style Lines")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Draft Facings")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Three Darted Tee")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("True Darts")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        RootNode = tvClasses.Nodes.Add("Skirts and Pants  ")
        RootNode.NodeFont = New Font(tvClasses.Font, FontStyle.Bold)
        RootNode.ImageIndex = 15
        RootNode.SelectedImageIndex = 15
        RootNode.Tag = ""

        Nodx = RootNode.Nodes.Add("Draft Circles")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Gored Skirt")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Wrap Skirt")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Pant Leg Styles")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Culottes")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        RootNode = tvClasses.Nodes.Add("Sleeves  ")
        RootNode.NodeFont = New Font(tvClasses.Font, FontStyle.Bold)
        RootNode.ImageIndex = 15
        RootNode.SelectedImageIndex = 15
        RootNode.Tag = ""

        Nodx = RootNode.Nodes.Add("Petal Sleeve")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Puff Sleeve")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        RootNode = tvClasses.Nodes.Add("Pockets  ")
        RootNode.NodeFont = New Font(tvClasses.Font, FontStyle.Bold)
        RootNode.ImageIndex = 15
        RootNode.SelectedImageIndex = 15
        RootNode.Tag = ""

        Nodx = RootNode.Nodes.Add("Applied Pockets")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Cut-On Pockets")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx = RootNode.Nodes.Add("Integrated Pockets")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
    End Sub

End Module
