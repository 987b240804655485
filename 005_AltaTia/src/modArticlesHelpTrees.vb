' p005 added: members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modArticlesHelpTrees

    Private Nodx As TreeNode = Nothing
    Private Nodx2 As TreeNode = Nothing
    Private RootNode As TreeNode = Nothing

    ' ----------------------------------------------------------------------------------
    ' 06/20/09 - create the tricky tree structure for the articles.
    '   Could do this from straight databaseinstead of hand, but this is difficult
    '   because of missing intermediate levels, need to so dynamic adds to pre-
    '   existing keys. The tricky part is there will be no comments for this, so I
    '   will just have to do it as if it were an xml file anyway. So little reason
    '   to be fancy, do it by hand. This way I can also test the concept of the
    '   tree. :) If I do want to do this dynamically, I can use the form Tree option
    '   on the help file to get the keys and descriptions. Just can't get the
    '   hierarchy, so too tricky.
    ' ------------------------------------------------------------------------------
    Friend Sub SetArticlesTree()
        ' Nothing clears tvArticles.Nodes first, so calling this a second time appends a second
        ' copy of every group.
        RootNode = tvArticles.Nodes.Add("General   ")
        ' The trailing spaces in the header text leave room for the bold NodeFont. The tree
        ' measures labels with the control's own font, so without them the bold text would be
        ' clipped.
        RootNode.NodeFont = New Font(tvArticles.Font, FontStyle.Bold)
        ' Tag keeps the group name without the padding used in the Text.
        RootNode.Tag = "General"
        ' Image 3 marks group headers and image 5 marks articles throughout. Both index the tree's
        ' image list.
        RootNode.ImageIndex = 3
        RootNode.SelectedImageIndex = 3

        ' Each article's Text must match a Case in GetArticleName exactly, or the article maps to
        ' an empty file name.
        Nodx = RootNode.Nodes.Add("Cameo Export Options")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Cameo Prices")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Common Error Messages")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Importing Data from v6")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        ' Groups are expanded as they are built, so every article shows without clicking a header.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        RootNode = tvArticles.Nodes.Add("Tutorials   ")
        RootNode.NodeFont = New Font(tvArticles.Font, FontStyle.Bold)
        RootNode.Tag = "Tutorials"
        RootNode.ImageIndex = 3
        RootNode.SelectedImageIndex = 3

        ' This is the only article that uses image 16 instead of 5.
        Nodx = RootNode.Nodes.Add("Adaptive Patterns")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16

        Nodx = RootNode.Nodes.Add("Adjusting for Knits")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Calculating Yardage")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Color Blocking")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Custom Paper Sizes")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Determining Your Fit Models")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Digital Flat Pattern")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Editing Digital Photos")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Picture Your Fit")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5


        Nodx = RootNode.Nodes.Add("Printing to PDF")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Tracing Digital Patterns")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        RootNode = tvArticles.Nodes.Add("Style Guides   ")
        RootNode.NodeFont = New Font(tvArticles.Font, FontStyle.Bold)
        RootNode.Tag = "Styles"
        RootNode.ImageIndex = 3
        RootNode.SelectedImageIndex = 3

        Nodx = RootNode.Nodes.Add("Fit and Flatter a Tummy")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Understanding Ease")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Understanding Darts")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5


        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        RootNode = tvArticles.Nodes.Add("Fit Guides   ")
        RootNode.NodeFont = New Font(tvArticles.Font, FontStyle.Bold)
        RootNode.Tag = "Fit Guides"
        RootNode.ImageIndex = 3
        RootNode.SelectedImageIndex = 3

        Nodx = RootNode.Nodes.Add("Abdomen and Buttocks")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Armscye, Sleeves, Biceps")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Bras")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Bust and Bust Darts")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Chest and Shoulder Blades")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Crotch")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Hips and Thighs")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Neck and Upper Back")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Shoulders")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        Nodx = RootNode.Nodes.Add("Waist")
        Nodx.ImageIndex = 5
        Nodx.SelectedImageIndex = 5

        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        ' Selecting the first root leaves the General header highlighted. Its padded text matches
        ' no Case in GetArticleName.
        tvArticles.SelectedNode = tvArticles.Nodes(0)
    End Sub

    ' ----------------------------------------------------------------------------
    ' 09/04/20 - just return the article name because the node must be a child
    '   of a group level control for this to be callled.
    ' ----------------------------------------------------------------------------
    Friend Function GetArticleName(sSelection As String) As String
        ' This matches on the exact node text. Anything not listed, including the padded group
        ' header texts, returns an empty string rather than a file name.
        Select Case sSelection
            Case "Cameo Export Options"
                Return "CameoExportOptions.htm"

            Case "Cameo Prices"
                Return "CameoPrices.htm"

            Case "Common Error Messages"
                Return "Errors.htm"

            Case "Importing Data from v6"
                Return "ImportingData.htm"

            Case "Adaptive Patterns"
                Return "AdaptivePatterns.htm"

            Case "Adjusting for Knits"
                Return "Knits.htm"

            Case "Calculating Yardage"
                Return "FabricCalculations.htm"

            Case "Color Blocking"
                Return "ColorBlocking.htm"

            Case "Custom Paper Sizes"
                Return "CustomPaperSizes.htm"

            Case "Determining Your Fit Models"
                Return "FitModels.htm"

            Case "Digital Flat Pattern"
                Return "DFP.htm"

            ' SetArticlesTree never adds a Digitizing Patterns node. Both titles open the same
            ' page.
            Case "Digitizing Patterns", "Tracing Digital Patterns"
                Return "TracingPatterns.htm"

            Case "Editing Digital Photos"
                Return "EditDigitalPhotos.htm"

            Case "Picture Your Fit"
                Return "PictureYourFit.htm"

            Case "Printing to PDF"
                Return "PrintingToPDF.htm"

            Case "Fit and Flatter a Tummy"
                Return "TummyFit.htm"

            Case "Understanding Ease"
                Return "UnderstandingEase.htm"

            Case "Understanding Darts"
                Return "UnderstandingDarts.htm"

            ' The Fit Guides cases are in a different order from the tree. Order here has no
            ' effect because every title is distinct.
            Case "Neck and Upper Back"
                Return "FGNeckUpperBack.htm"

            Case "Shoulders"
                Return "FGShoulders.htm"

            Case "Chest and Shoulder Blades"
                Return "FGChestShoulderBlades.htm"

            Case "Bust and Bust Darts"
                Return "FGBust.htm"

            Case "Waist"
                Return "FGWaist.htm"

            Case "Armscye, Sleeves, Biceps"
                Return "FGArmscyes.htm"

            Case "Hips and Thighs"
                Return "FGHips.htm"

            Case "Abdomen and Buttocks"
                Return "FGAbdomen.htm"

            Case "Crotch"
                Return "FGCrotch.htm"

            Case "Bras"
                Return "FGBras.htm"

            Case Else
                Return ""
        End Select
    End Function

End Module
