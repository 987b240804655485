''' <summary>
''' Fills the settings tree view held by modControlArrays with a two-level index of style setting
''' topics: one bold top-level heading per initial letter, each holding the topic names that start
''' with that letter. The single routine reuses two module-level node references as cursors. For
''' each letter it appends the heading, then the heading's topics, then expands that group and
''' scrolls to it before starting the next letter. Headings are added in alphabetical order of their
''' letters, and letters with no topics get no heading. When the last group is in place, the first
''' top-level node is selected.
''' </summary>
Module modStyleSettingsHelpTrees
    ' module to store the style decription options for the help files 

    ' Frequently used nodes
    Private Nodx As System.Windows.Forms.TreeNode = Nothing
    Private Nodx2 As System.Windows.Forms.TreeNode = Nothing

    ' Specify the root Node used for the topics listed in
    Private RootNode As System.Windows.Forms.TreeNode = Nothing

    ''' <summary>
    ''' Builds the whole index in one pass: 19 letter headings and 126 topics, 145 nodes in all.
    ''' Nodes are appended to the tree's existing collection and nothing is cleared first, so a
    ''' second call adds a second full copy of every group. Images come from the tree's ImageList;
    ''' the code only assigns indexes 2 and 3.
    ''' </summary>
    Friend Sub SetStyleSettingsTree()

        ' Nodes.Add(String) creates a node with that text, appends it and returns it. This is why
        ' each property below is set on the returned reference after the node is already in the
        ' tree.
        RootNode = modControlArrays.tvSettings.Nodes.Add("A")
        ' The bold font is built from the tree's own font, so headings keep its family and size
        ' and differ only in weight; a new Font object is made for each of the 19 headings.
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        ' Only headings get a Tag, equal to their letter; topic nodes are never given one, so
        ' their Tag stays Nothing. Together with image index 2 versus 3, this separates headings
        ' from topics.
        RootNode.Tag = "A"
        ' Image index 2 marks a letter heading. Setting SelectedImageIndex to the same value keeps
        ' the icon from changing when the heading is selected.
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2
        ' Each topic gets image index 3 for both states, giving all 126 topics the same icon
        ' whether selected or not; the node text is the topic label shown to the user.
        Nodx = RootNode.Nodes.Add("Armhole Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Armhole Shape")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        ' ExpandAll opens this heading so its topics show at once. It is called on each heading
        ' right after its topics are added, so the whole tree is expanded when the routine
        ' finishes.
        RootNode.ExpandAll()
        ' EnsureVisible scrolls the tree to the heading. Because every group repeats this, the
        ' scroll position after the last group is decided by the heading added last.
        RootNode.EnsureVisible()


        ' Each letter repeats the same steps as "A": add the heading, bold it, tag it with its
        ' letter, give it image 2, then add its topics. A new letter block must follow this order
        ' and sit in alphabetical position, because heading order comes only from the order of the
        ' Add calls.
        RootNode = modControlArrays.tvSettings.Nodes.Add("B")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "B"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2
        ' Topics appear in the order they are added unless the tree itself sorts. Within "B" this
        ' puts the nine "Bra" topics between "Blousing" and "Bust Cup Adjustment", 14 topics in
        ' all.
        Nodx = RootNode.Nodes.Add("Back Vent Height")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Belt Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Blousing")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Bra Center Back Height")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Bra Center Piece Height")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Bra Center Piece Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Bra Cup Shape")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Bra Lower Band Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Bra Strap Offset")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Bra Stretch Type")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Bra Underarm Height")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Bra Upper Cup Height")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Bust Cup Adjustment")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Button Size")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        RootNode.ExpandAll()
        RootNode.EnsureVisible()


        ' "C" is the second largest group, with 18 topics. On a first call into an empty tree it
        ' becomes top-level index 2, after "A" at 0 and "B" at 1.
        RootNode = modControlArrays.tvSettings.Nodes.Add("C")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "C"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2
        Nodx = RootNode.Nodes.Add("Cap Ease")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Cap Height")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Center Back Extension")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Center Front Extension")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Center Waist Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        ' Topic text may contain a slash, as in "Cb/Waist Drop". The text is stored as given; only
        ' FullPath joins labels, using the tree's PathSeparator, which defaults to a backslash, so
        ' the slash stays part of the label.
        Nodx = RootNode.Nodes.Add("Cb/Waist Drop")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Cf/Waist Drop")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        Nodx = RootNode.Nodes.Add("Chest Ease")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Collar Points")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Collar Spread")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Collar Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        Nodx = RootNode.Nodes.Add("Crotch Cut")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Crotch Ease")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Crotch Extension")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Crotch Shape")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Crotch Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Cuff Length")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Cuff Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3


        ' The previous group must be expanded and scrolled to before RootNode is reassigned. After
        ' the next line these two calls would act on the new heading instead.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = modControlArrays.tvSettings.Nodes.Add("D")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "D"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Dart Length")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Dart Override")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Dart Point Horizontal")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Dart Point Vertical")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Dart Position")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = modControlArrays.tvSettings.Nodes.Add("E")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "E"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Ease")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Elbow Circum")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Elbow Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = modControlArrays.tvSettings.Nodes.Add("F")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "F"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Facing Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Fit Garment Overlay")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Flare")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Flare Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = modControlArrays.tvSettings.Nodes.Add("G")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "G"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Gathers")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Godet Height")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Godet Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3


        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = modControlArrays.tvSettings.Nodes.Add("H")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "H"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Hem Allowance")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Hem Length")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        ' "Hemline Gathers" is added before "Hem Move", so insertion order, not a strict
        ' alphabetical sort of the labels, decides where each topic sits under "H".
        Nodx = RootNode.Nodes.Add("Hemline Gathers")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Hem Move")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Hemline Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Hem Shape Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Hip Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Hip Ease")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Hip Shape")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3


        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = modControlArrays.tvSettings.Nodes.Add("I")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "I"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        ' "I" has a single topic. A one-child group still gets the full heading setup and
        ' ExpandAll, so every heading looks and behaves the same regardless of size.
        Nodx = RootNode.Nodes.Add("Inseam Length")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' No "J" heading exists because letters without topics are skipped. The heading after "I"
        ' is "K", so top-level indexes do not match alphabet positions: "K" is index 9 on a fresh
        ' tree, not 10.
        RootNode = modControlArrays.tvSettings.Nodes.Add("K")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "K"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Kick Pleat Height")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        Nodx = RootNode.Nodes.Add("Knee Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        Nodx = RootNode.Nodes.Add("Knee Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = modControlArrays.tvSettings.Nodes.Add("L")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "L"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Lapel Angle")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Lapel Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' "M" is likewise absent, so "N" follows "L" directly. "N" gathers five neck topics, four
        ' notch topics and "Number of Pleats", ten in all.
        RootNode = modControlArrays.tvSettings.Nodes.Add("N")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "N"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Neck Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Neck Point")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Neck Shape")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Neck Split")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Neck Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        Nodx = RootNode.Nodes.Add("Notch Angle")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Notch Collar Point")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Notch Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Notch Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Number of Pleats")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' After "N" come "P" and then "R", skipping "O" and "Q". "P" holds 17 topics, with the
        ' nine "Pant" entries added first.
        RootNode = modControlArrays.tvSettings.Nodes.Add("P")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "P"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Pant Cuff Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Pant Flare")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Pant Hem Circum")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Pant Hem Move")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        ' "Pant Inseam Length" and "Pant Knee Depth" sit beside the similarly named "Inseam
        ' Length" under "I" and "Knee Depth" under "K". Each Add makes its own independent node
        ' with its own text.
        Nodx = RootNode.Nodes.Add("Pant Inseam Length")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Pant Knee Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Pant Knee Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Pant Panel Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Pant Waist Circum")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        Nodx = RootNode.Nodes.Add("Peak Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        Nodx = RootNode.Nodes.Add("Pleat Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Pleat Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Pocket Bag Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Pocket Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Pocket Height")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Pocket Opening")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Pocket Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = modControlArrays.tvSettings.Nodes.Add("R")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "R"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Raise Waistline")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3


        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' "S" is the largest group, with 26 topics. On a first call into an empty tree it is
        ' top-level index 14.
        RootNode = modControlArrays.tvSettings.Nodes.Add("S")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "S"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Seam Allowance")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Shoulder Dart Position")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Shoulder Height")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Shoulder Length")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Shoulder Point")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Side/Arm Point")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Side/Hip Point")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Side/Waist Drop")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Side/Waist Point")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Sideseam Movement")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Skirt Gathers")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        Nodx = RootNode.Nodes.Add("Skirt Waist Circum")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        ' Several "Sleeve" topics mirror general ones under other letters, such as "Sleeve Cap
        ' Ease" here and "Cap Ease" under "C". Both are separate nodes with distinct labels.
        Nodx = RootNode.Nodes.Add("Sleeve Cap Ease")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Sleeve Cap Gathers")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Sleeve Cap Height")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Sleeve Cuff Length")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Sleeve Cuff Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Sleeve Elbow Circum")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Sleeve Elbow Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        Nodx = RootNode.Nodes.Add("Sleeve Flare")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Sleeve Hem Circum")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Sleeve Hem Allowance")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Sleeve Length")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        Nodx = RootNode.Nodes.Add("Sleeve Pleat Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        Nodx = RootNode.Nodes.Add("Strap Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Stretch Type")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' "T" follows "S" and is followed by "U", each with few topics: two here and one under
        ' "U".
        RootNode = modControlArrays.tvSettings.Nodes.Add("T")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "T"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Torso Darts")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Tummy Adjustment")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        RootNode = modControlArrays.tvSettings.Nodes.Add("U")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "U"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Upper Back Dart")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' "W" follows "U", with "V" skipped. Its four topics are in insertion order, so "Waistline
        ' Width" comes before "Waist Darts".
        RootNode = modControlArrays.tvSettings.Nodes.Add("W")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "W"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Waistline Width")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Waist Darts")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Waist Ease")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx = RootNode.Nodes.Add("Wild Cut")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3


        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' "Y" is the last heading, index 18 on a fresh tree; "X" and "Z" have no heading.
        RootNode = modControlArrays.tvSettings.Nodes.Add("Y")
        RootNode.NodeFont = New Drawing.Font(modControlArrays.tvSettings.Font, FontStyle.Bold)
        RootNode.Tag = "Y"
        RootNode.ImageIndex = 2
        RootNode.SelectedImageIndex = 2

        Nodx = RootNode.Nodes.Add("Yoke Depth")
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3

        ' These final calls leave the view scrolled to "Y" before the selection below is made.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' Nodes(0) always exists here because headings were just added. It is the "A" heading only
        ' if the tree was empty before this routine ran. Assigning SelectedNode raises the tree's
        ' BeforeSelect and AfterSelect events, so any handlers attached to tvSettings run at this
        ' point.
        modControlArrays.tvSettings.SelectedNode = modControlArrays.tvSettings.Nodes(0)
    End Sub
End Module
