Option Strict Off
Option Explicit On

''' <summary>
''' Fills tvTags with the tag positions for one kind of pattern piece. Each entry's text starts with
''' the same number that is stored in its Tag, so a selected node's Tag alone identifies the
''' position. Every loader clears the tree first and adds only top-level nodes.
''' </summary>
Module modLoadTags
    Friend gdpFShldPt As Point2d
    Friend gdpFNeckPt As Point2d
    Friend gdpRaglanFMidNeck As Point2d
    Friend gdpFMidChest As Point2d
    Friend gdpFMidArm As Point2d
    Friend gdpBShldPt As Point2d
    Friend gdpBNeckPt As Point2d
    Friend gdpBMidArm As Point2d
    Friend gdpBMidChest As Point2d
    Friend gdpRaglanBMidNeck As Point2d
    Friend gdBLowerArmLength As Double
    Friend BCap1 As Double
    Friend FCap3 As Double
    Friend SlvLength As Double
    Friend gdFLowerArmLength As Double
    ''' <summary>
    ''' Holds only the node most recently added. Each loader overwrites it for every entry and never
    ''' adds children to it, so after a load it refers to the last entry.
    ''' </summary>
    Private RootNode As TreeNode

    ''' <summary>
    ''' Lists tag positions for a bodice or top piece. Numbers 0 to 3 are shared by both sides. From
    ''' there each position steps by 2 from a side-dependent start. Side 0 gets even numbers (4, 6,
    ''' 8 ...) and side 1 the odd number just above (5, 7, 9 ...), so the same point on the two
    ''' sides always differs by 1.
    ''' </summary>
    Friend Sub LoadTopsTags()
        Dim i As Integer

        ' Clearing first keeps a repeated call from stacking a second list under the first.
        tvTags.Nodes.Clear()
        i = 0

        RootNode = tvTags.Nodes.Add(CStr(i) & " - No Change")
        RootNode.Tag = i
        ' The unselected icon index is the side flag itself, so the tree's image list needs an
        ' entry for each side value. Selected nodes always show image 2.
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 1
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Waist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = 3
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        ' Sets the base for the side-dependent numbers: 2 for side 0, 3 for side 1. Side 0's first
        ' entry, 4, then sits right after Center at Neck (3). Any other giSideFlag value matches
        ' no case and leaves i at 3, which gives side 1's numbering.
        Select Case giSideFlag
            Case 0
                i = 2
            Case 1
                i = 3
        End Select

        ' First side entry: 4 for side 0, 5 for side 1.
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder at Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Lower Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Waist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Hip")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        ' The counter advances even when the entry below is skipped, so each position keeps one
        ' number whatever darts the piece has. For example, a piece with only a side dart still
        ' gets 32 (side 0) for Side Dart/Top Leg. Moving an increment inside its If would renumber
        ' every entry after it.
        i = i + 2
        ' This entry depends on the total dart count, not on AboveWaistDart, so a piece with any
        ' kind of dart shows it.
        If udtPatterns.NumDarts(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Above Waist/Dart Pt")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Below Waist/Dart Pt")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        ' The three waist dart legs appear when the piece has a dart either below or above the
        ' waist.
        i = i + 2
        '********************************************
        'Waist Dart/Right Leg
        '********************************************
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Or udtPatterns.AboveWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Waist Dart/Right Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        '********************************************
        'Waist Dart/Center Leg
        '********************************************
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Or udtPatterns.AboveWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Waist Dart/Center Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        '********************************************
        'Waist Dart/Left Leg
        '********************************************
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Or udtPatterns.AboveWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Waist Dart/Left Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If


        i = i + 2
        If udtPatterns.SideDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Side Dart/Top Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.SideDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Side Dart/Center Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.SideDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Side Dart/Bottom Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Armscye Dart/Top Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Armscye Dart/Center Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Armscye Dart/Bottom Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2

        '********************************************
        'Shoulder/Right Leg
        '********************************************
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder Dart/Right Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If
        '********************************************
        'Shoulder/Center Leg
        '********************************************
        i = i + 2
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder Dart/Center Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If
        '********************************************
        'Shoulder/Left Leg
        '********************************************
        i = i + 2
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder Dart/Left Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        ' Back Shoulder Dart Pt is gated by ShoulderDart too, so all four shoulder entries appear
        ' or vanish together.
        i = i + 2
        '********************************************
        'Back Shoulder Dart Pt
        '********************************************
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Shoulder Dart Pt")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.NeckDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck Dart/Right Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.NeckDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck Dart/Center Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.NeckDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck Dart/Left Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart/Top Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart/Center Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart/Bottom Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        ' Always listed and last: 64 on side 0, 65 on side 1. A new position appended after it
        ' leaves every earlier number unchanged.
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Princess Seam at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

    End Sub

    ''' <summary>
    ''' Lists yoke positions with the same scheme as LoadTopsTags: shared numbers below 4, then side
    ''' 0 even and side 1 odd. There are no waist, hip, hem, waist-dart or princess entries, so from
    ''' Side Dart/Top Leg (18 or 19) on, a label carries a different number than in LoadTopsTags.
    ''' </summary>
    Friend Sub LoadYokesTags()
        Dim i As Integer

        tvTags.Nodes.Clear()
        i = 0

        RootNode = tvTags.Nodes.Add(CStr(i) & " - No Change")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 1
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Yoke")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        ' Number 2 is left unused, so Center at Neck carries 3, the same number it has in
        ' LoadTopsTags.
        i = 3
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        ' i is already 3 here, so an unmatched giSideFlag gives side 1's numbering.
        Select Case giSideFlag
            Case 0
                i = 2
            Case 1
                i = 3
        End Select

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder at Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Lower Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Yoke")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        ' As in LoadTopsTags, the counter advances whether or not the dart exists. Dart numbers
        ' run 18 to 48 on side 0.
        i = i + 2
        If udtPatterns.SideDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Side Dart/Top Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.SideDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Side Dart/Center Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.SideDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Side Dart/Bottom Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Armscye Dart/Top Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Armscye Dart/Center Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Armscye Dart/Bottom Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2

        '********************************************
        'Shoulder/Right Leg
        '********************************************
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder Dart/Right Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If
        '********************************************
        'Shoulder/Center Leg
        '********************************************
        i = i + 2
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder Dart/Center Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If
        '********************************************
        'Shoulder/Left Leg
        '********************************************
        i = i + 2
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder Dart/Left Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        '********************************************
        'Back Shoulder Dart Pt
        '********************************************
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Shoulder Dart Pt")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.NeckDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck Dart/Right Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.NeckDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck Dart/Center Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.NeckDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck Dart/Left Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart/Top Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart/Center Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart/Bottom Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

    End Sub

    ''' <summary>
    ''' Lists positions for a kimono piece running from neck to hem with crotch and inseam points.
    ''' Numbers 0 to 4 are shared. Side entries start at 6 (side 0) or 7 (side 1), step by 2, and
    ''' end with Princess Seam at Hem at 78 or 79.
    ''' </summary>
    Friend Sub LoadKimonoTags()
        Dim i As Integer

        tvTags.Nodes.Clear()
        i = 0

        RootNode = tvTags.Nodes.Add(CStr(i) & " - No Change")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 1
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Crotch")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = 3
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Waist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = 4
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        ' Case 0 sets i to the value it already holds. An unmatched giSideFlag also leaves it at
        ' 4, giving side 0's numbering.
        Select Case giSideFlag
            Case 0
                i = 4
            Case 1
                i = 5
        End Select

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Shoulder")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Overarm at Wrist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Underarm at Wrist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Underarm")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Sideseam")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Waist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Hip")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Crotch")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Crotch Point")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Inseam")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Inseam at Knee")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Inseam at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        ' Dart entries keep fixed slots as in LoadTopsTags. Above Waist/Dart Pt is 36 on side 0
        ' whether shown or not.
        i = i + 2
        If udtPatterns.NumDarts(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Above Waist/Dart Pt")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Below Waist/Dart Pt")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        '********************************************
        'Waist Dart/Right Leg
        '********************************************
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Or udtPatterns.AboveWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Waist Dart/Right Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        '********************************************
        'Waist Dart/Center Leg
        '********************************************
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Or udtPatterns.AboveWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Waist Dart/Center Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        '********************************************
        'Waist Dart/Left Leg
        '********************************************
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Or udtPatterns.AboveWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Waist Dart/Left Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If


        i = i + 2
        If udtPatterns.SideDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Side Dart/Top Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.SideDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Side Dart/Center Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.SideDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Side Dart/Bottom Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Armscye Dart/Top Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Armscye Dart/Center Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Armscye Dart/Bottom Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2

        '********************************************
        'Shoulder/Right Leg
        '********************************************
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder Dart/Right Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If
        '********************************************
        'Shoulder/Center Leg
        '********************************************
        i = i + 2
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder Dart/Center Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If
        '********************************************
        'Shoulder/Left Leg
        '********************************************
        i = i + 2
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder Dart/Left Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        '********************************************
        'Back Shoulder Dart Pt
        '********************************************
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Shoulder Dart Pt")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.NeckDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck Dart/Right Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.NeckDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck Dart/Center Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.NeckDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck Dart/Left Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart/Top Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart/Center Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart/Bottom Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Princess Seam at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

    End Sub
    ''' <summary>
    ''' Lists positions for a raglan bodice. The shared centers are 0 to 4, and side entries run
    ''' from 6 or 7 to Princess Seam at Hem at 72 or 73. The side list differs from the other
    ''' bodices, so a label can carry another number here. Mid Armscye, for example, is 8 on side 0,
    ''' against 12 in LoadJumpsuitTags.
    ''' </summary>
    Friend Sub LoadRaglanTags()
        Dim i As Integer

        tvTags.Nodes.Clear()
        i = 0

        RootNode = tvTags.Nodes.Add(CStr(i) & " - No Change")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 1
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Crotch")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = 3
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Waist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = 4
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        ' i is 4 here, so an unmatched giSideFlag gives side 0's numbering.
        Select Case giSideFlag
            Case 0
                i = 4
            Case 1
                i = 5
        End Select

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck at Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Lower Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Waist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Hip")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Crotch")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Crotch Point")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Inseam")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Inseam at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Inseam at Knee")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        ' Fixed dart slots as in LoadTopsTags: Above Waist/Dart Pt is 30 on side 0.
        i = i + 2
        If udtPatterns.NumDarts(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Above Waist/Dart Pt")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Below Waist/Dart Pt")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        '********************************************
        'Waist Dart/Right Leg
        '********************************************
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Or udtPatterns.AboveWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Waist Dart/Right Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        '********************************************
        'Waist Dart/Center Leg
        '********************************************
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Or udtPatterns.AboveWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Waist Dart/Center Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        '********************************************
        'Waist Dart/Left Leg
        '********************************************
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Or udtPatterns.AboveWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Waist Dart/Left Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If


        i = i + 2
        If udtPatterns.SideDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Side Dart/Top Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.SideDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Side Dart/Center Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.SideDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Side Dart/Bottom Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Armscye Dart/Top Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Armscye Dart/Center Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Armscye Dart/Bottom Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2

        '********************************************
        'Shoulder/Right Leg
        '********************************************
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder Dart/Right Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If
        '********************************************
        'Shoulder/Center Leg
        '********************************************
        i = i + 2
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder Dart/Center Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If
        '********************************************
        'Shoulder/Left Leg
        '********************************************
        i = i + 2
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder Dart/Left Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        '********************************************
        'Back Shoulder Dart Pt
        '********************************************
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Shoulder Dart Pt")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.NeckDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck Dart/Right Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.NeckDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck Dart/Center Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.NeckDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck Dart/Left Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart/Top Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart/Center Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart/Bottom Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Princess Seam at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
    End Sub


    ''' <summary>
    ''' Lists positions for a jumpsuit: the bodice points of LoadTopsTags plus crotch and inseam
    ''' points. Center at Crotch is inserted at 2, so here Center at Waist is 3 and Center at Neck
    ''' is 4. Side entries run from 6 (side 0) or 7 (side 1) to Princess Seam at Hem at 76 or 77.
    ''' </summary>
    Friend Sub LoadJumpsuitTags()
        Dim i As Integer

        tvTags.Nodes.Clear()
        i = 0

        RootNode = tvTags.Nodes.Add(CStr(i) & " - No Change")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 1
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Crotch")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = 3
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Waist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = 4
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        ' i is 4 here, so an unmatched giSideFlag gives side 0's numbering.
        Select Case giSideFlag
            Case 0
                i = 4
            Case 1
                i = 5
        End Select

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder at Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Lower Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Waist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Hip")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Crotch")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Crotch Point")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Inseam")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Inseam at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Inseam at Knee")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        ' Fixed dart slots as in LoadTopsTags: Above Waist/Dart Pt is 34 on side 0.
        i = i + 2
        If udtPatterns.NumDarts(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Above Waist/Dart Pt")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Below Waist/Dart Pt")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        '********************************************
        'Waist Dart/Right Leg
        '********************************************
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Or udtPatterns.AboveWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Waist Dart/Right Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        '********************************************
        'Waist Dart/Center Leg
        '********************************************
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Or udtPatterns.AboveWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Waist Dart/Center Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        '********************************************
        'Waist Dart/Left Leg
        '********************************************
        If udtPatterns.BelowWaistDart(giPieceCounter) > 0 Or udtPatterns.AboveWaistDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Waist Dart/Left Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If


        i = i + 2
        If udtPatterns.SideDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Side Dart/Top Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.SideDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Side Dart/Center Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.SideDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Side Dart/Bottom Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Armscye Dart/Top Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Armscye Dart/Center Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.ArmscyeDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Armscye Dart/Bottom Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2

        '********************************************
        'Shoulder/Right Leg
        '********************************************
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder Dart/Right Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If
        '********************************************
        'Shoulder/Center Leg
        '********************************************
        i = i + 2
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder Dart/Center Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If
        '********************************************
        'Shoulder/Left Leg
        '********************************************
        i = i + 2
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder Dart/Left Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        '********************************************
        'Back Shoulder Dart Pt
        '********************************************
        If udtPatterns.ShoulderDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Shoulder Dart Pt")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.NeckDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck Dart/Right Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.NeckDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck Dart/Center Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.NeckDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Neck Dart/Left Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart/Top Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart/Center Leg")

            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        If udtPatterns.CenterDart(giPieceCounter) > 0 Then
            RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart/Bottom Leg")
            RootNode.Tag = i
            RootNode.ImageIndex = giSideFlag
            RootNode.SelectedImageIndex = 2
        End If

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Princess Seam at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

    End Sub


    ''' <summary>
    ''' Lists positions for a straight skirt. The text and Tag of the three shared entries are
    ''' separate literals, so a change to one must be copied to the other. Side entries start at 3
    ''' for side 0 and 4 for side 1, so side 0 is odd here, the reverse of LoadTopsTags. Parity
    ''' alone does not tell the side across piece types.
    ''' </summary>
    Friend Sub LoadSkirtTags()
        Dim i As Integer

        tvTags.Nodes.Clear()

        RootNode = tvTags.Nodes.Add("0 - No Change")
        RootNode.Tag = 0
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        RootNode = tvTags.Nodes.Add("1 - Center at Hem")
        RootNode.Tag = 1
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        RootNode = tvTags.Nodes.Add("2 - Center at Waist")
        RootNode.Tag = 2
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2


        ' i is not assigned before this point, so an unmatched giSideFlag leaves it at 0 and the
        ' side entries start at 2.
        Select Case giSideFlag
            Case 0
                i = 1
            Case 1
                i = 2
        End Select

        ' These dart entries are added without checking the piece's dart counts, unlike the bodice
        ' loaders.
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Right Dart Leg")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart Leg")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Left Dart Leg")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Dart Point")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Waist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Hip")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        ' Last entry: 17 on side 0, 18 on side 1.
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Gore Seam at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2


    End Sub

    ''' <summary>
    ''' Lists positions for a circle skirt. All numbers are fixed literals from 0 to 6 with no side
    ''' offset, so both sides yield the same Tag values and only the icon follows giSideFlag. Text
    ''' and Tag are written separately and must agree.
    ''' </summary>
    Friend Sub LoadCircleSkirtTags()

        tvTags.Nodes.Clear()

        RootNode = tvTags.Nodes.Add("0 - No Change")
        RootNode.Tag = 0
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        RootNode = tvTags.Nodes.Add("1 - Center at Hem")
        RootNode.Tag = 1
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        RootNode = tvTags.Nodes.Add("2 - Center at Waist")
        RootNode.Tag = 2
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2


        RootNode = tvTags.Nodes.Add("3 - Front Waist")
        RootNode.Tag = 3
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        RootNode = tvTags.Nodes.Add("4 - Back Waist")
        RootNode.Tag = 4
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        RootNode = tvTags.Nodes.Add("5 - Front at Hem")
        RootNode.Tag = 5
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        RootNode = tvTags.Nodes.Add("6 - Back at Hem")
        RootNode.Tag = 6
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

    End Sub

    ''' <summary>
    ''' Lists positions for a leotard. The shared centers are 0 to 3, with Center at Crotch last at
    ''' 3. Side entries start at 4 (side 0) or 5 (side 1) and end with Mid Crotch at 26 or 27.
    ''' </summary>
    Friend Sub LoadLeotardTags()
        Dim i As Integer

        tvTags.Nodes.Clear()
        i = 0

        RootNode = tvTags.Nodes.Add(CStr(i) & " - No Change")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 1
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Waist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = 3
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Crotch")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        ' i is 3 here, so an unmatched giSideFlag gives side 1's numbering.
        Select Case giSideFlag
            Case 0
                i = 2
            Case 1
                i = 3
        End Select

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder at Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Sideseam")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Waist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at High Hip")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Hip")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Leg Opening")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Inseam/Leg Opening")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Crotch")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

    End Sub

    ''' <summary>
    ''' Lists positions for a crotch panel. Front and back mid crotch are shared as 1 and 2. The
    ''' leg-opening entries are 4, 6, 8 on side 0 and 5, 7, 9 on side 1.
    ''' </summary>
    Friend Sub LoadCrotchPanelTags()
        Dim i As Integer

        tvTags.Nodes.Clear()
        i = 0

        RootNode = tvTags.Nodes.Add(CStr(i) & " - No Change")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 1
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Mid Crotch")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Mid Crotch")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        ' i is 2 here, so an unmatched giSideFlag gives side 0's numbering.
        Select Case giSideFlag
            Case 0
                i = 2
            Case 1
                i = 3
        End Select

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Mid Leg Opening")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Mid Leg Opening")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Inseam/Leg Opening")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

    End Sub

    ''' <summary>
    ''' Lists positions for a two-piece sleeve, the Upper entries first and then the Under ones.
    ''' Only 0 and Sleeve Cap at Shld (1) are shared. A base of 0 or 1 makes the side entries start
    ''' at 2 or 3, just above the shared 1, and run to Back Wrist Under at 34 or 35.
    ''' </summary>
    Friend Sub LoadTwoPcSleeveTags()
        Dim i As Integer

        tvTags.Nodes.Clear()

        RootNode = tvTags.Nodes.Add("0 - No Change")
        RootNode.Tag = 0
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 1
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sleeve Cap at Shld")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        ' i is 1 here, so an unmatched giSideFlag gives side 1's numbering.
        Select Case giSideFlag
            Case 0
                i = 0
            Case 1
                i = 1
        End Select
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Front Cap Upper")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Back Cap Upper")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Underarm Upper")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Underarm Upper")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Elbow Upper")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Elbow Upper")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Wrist Upper")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Wrist Upper")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Wrist Upper")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Underarm")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Underarm Under")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Underarm Under")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Elbow Under")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Elbow Under")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Wrist Under")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Wrist Under")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Wrist Under")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

    End Sub

    ''' <summary>
    ''' Lists positions for a raglan sleeve, back points before front points. Only 0 is shared, so
    ''' the bases are -1 and 0. The first side entry is then 1 on side 0 and 2 on side 1, and the
    ''' list runs to Front Mid Wrist at 39 or 40.
    ''' </summary>
    Friend Sub LoadRaglanSleeveTags()
        Dim i As Integer

        tvTags.Nodes.Clear()

        i = 0
        RootNode = tvTags.Nodes.Add(CStr(i) & " - No Change")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        ' i is 0 here, so an unmatched giSideFlag gives side 1's numbering.
        Select Case giSideFlag
            Case 0
                i = -1
            Case 1
                i = 0
        End Select
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Wrist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Bicep")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Underarm")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Lower Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Mid Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Armscye at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Armscye at Shld")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Shld Dart Pt")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Mid Bicep")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Mid Wrist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Wrist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Bicep")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Underarm")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Lower Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Mid Armscye")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Armscye at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Armscye at Shld")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Shld Dart Pt")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Mid Bicep")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Mid Wrist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

    End Sub

    ''' <summary>
    ''' Lists positions for a one-piece sleeve with the scheme of LoadTwoPcSleeveTags. Side entries
    ''' run 2 to 30 on side 0 and 3 to 31 on side 1. The dart entries are added without checking the
    ''' piece's dart counts.
    ''' </summary>
    Friend Sub LoadSleeveTags()
        Dim i As Integer

        tvTags.Nodes.Clear()

        i = 0
        RootNode = tvTags.Nodes.Add(CStr(i) & " - No Change")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 1
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sleeve Cap at Shld")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        ' i is 1 here, so an unmatched giSideFlag gives side 1's numbering.
        Select Case giSideFlag
            Case 0
                i = 0
            Case 1
                i = 1
        End Select
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Front Sleeve Cap")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Back Sleeve Cap")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Underarm")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Underarm")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Bicep")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Bicep")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Elbow")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Elbow")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Top Dart Leg")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart Leg")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Bottom Dart Leg")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Dart Point")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front Wrist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Wrist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back Wrist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
    End Sub

    ''' <summary>
    ''' Lists positions for a pant leg. The shared centers are 0 to 2. Side entries start at 3 (side
    ''' 0) or 4 (side 1), so side 0 is odd here. The dart entries are always listed, and Dart Point
    ''' ends the list at 25 or 26.
    ''' </summary>
    Friend Sub LoadPantTags()
        Dim i As Integer

        tvTags.Nodes.Clear()

        i = 0
        RootNode = tvTags.Nodes.Add(CStr(i) & " - No Change")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 1
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Waist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Crotch")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        ' i is 2 here, so an unmatched giSideFlag gives side 1's numbering.
        Select Case giSideFlag
            Case 0
                i = 1
            Case 1
                i = 2
        End Select

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Crotch")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Crotch Point")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Mid Inseam")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Inseam at Knee")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Inseam at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Waist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Hip")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Hem")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Right Dart Leg")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart Leg")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Left Dart Leg")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Dart Point")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

    End Sub
    ''' <summary>
    ''' Lists positions for a hood. Only 0 is shared, and even the center-front and center-back
    ''' entries take the side offset: 2 and 6 on side 0, 3 and 7 on side 1. Dart Point is 14 or 15.
    ''' </summary>
    Friend Sub LoadHoodTags()
        Dim i As Integer

        tvTags.Nodes.Clear()

        i = 0
        RootNode = tvTags.Nodes.Add(CStr(i) & " - No Change")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        ' i is 0 here, so an unmatched giSideFlag gives side 0's numbering.
        Select Case giSideFlag
            Case 0
                i = 0
            Case 1
                i = 1
        End Select

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Front at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Back at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Right Dart Leg")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Dart Leg")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Left Dart Leg")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Dart Point")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
    End Sub

    ''' <summary>
    ''' Lists positions for a collar. Only 0 is shared, and the six side entries run 2 to 12 on side
    ''' 0 or 3 to 13 on side 1.
    ''' </summary>
    Friend Sub LoadCollarTags()

        Dim i As Integer

        tvTags.Nodes.Clear()

        i = 0
        RootNode = tvTags.Nodes.Add(CStr(i) & " - No Change")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        ' i is 0 here, so an unmatched giSideFlag gives side 0's numbering.
        Select Case giSideFlag
            Case 0
                i = 0
            Case 1
                i = 1
        End Select

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Front at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Front/Style Line")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Back at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center Back/Style Line")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder at Neck")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Shoulder at Style Line")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
    End Sub
    ''' <summary>
    ''' Fixed numbers 0 to 3 with no side offset, so both sides yield the same Tag values.
    ''' </summary>
    Friend Sub LoadWaistbandTags()
        Dim i As Integer

        tvTags.Nodes.Clear()

        i = 0
        RootNode = tvTags.Nodes.Add(CStr(i) & " - No Change")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 1
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Right End")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 3
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Left End")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

    End Sub

    ''' <summary>
    ''' Fixed numbers 0 to 3 with no side offset, so both sides yield the same Tag values.
    ''' </summary>
    Friend Sub LoadShoulderStrapTags()
        Dim i As Integer

        tvTags.Nodes.Clear()

        i = 0
        RootNode = tvTags.Nodes.Add(CStr(i) & " - No Change")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 1
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Back")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = 3
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Front")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2

    End Sub
    ''' <summary>
    ''' Lists positions for a patch pocket. Only 0 is shared, and the center entries also take the
    ''' side offset. The bases -1 and 0 give 1, 3, 5, 7 on side 0 and 2, 4, 6, 8 on side 1.
    ''' </summary>
    Friend Sub LoadPocketTags()
        Dim i As Integer

        tvTags.Nodes.Clear()

        i = 0
        RootNode = tvTags.Nodes.Add(CStr(i) & " - No Change")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        ' i is 0 here, so an unmatched giSideFlag gives side 1's numbering.
        Select Case giSideFlag
            Case 0
                i = -1
            Case 1
                i = 0
        End Select
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Top")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Center at Bottom")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Side at Top")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Side at Bottom")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
    End Sub
    ''' <summary>
    ''' Lists positions for an inset pocket. The shared entries are literals 0 to 2, with text and
    ''' Tag written separately. The sideseam entries are 3 and 5 on side 0, 4 and 6 on side 1.
    ''' </summary>
    Friend Sub LoadInsetPocketTags()
        Dim i As Integer

        tvTags.Nodes.Clear()
        RootNode = tvTags.Nodes.Add("0 - No Change")
        RootNode.Tag = 0
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        RootNode = tvTags.Nodes.Add("1 - Center at Hip")
        RootNode.Tag = 1
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        RootNode = tvTags.Nodes.Add("2 - Center at Waist")
        RootNode.Tag = 2
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        ' i is not assigned before this point, so an unmatched giSideFlag leaves it at 0 and the
        ' sideseam entries become 2 and 4.
        Select Case giSideFlag
            Case 0
                i = 1
            Case 1
                i = 2
        End Select
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Waist")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
        i = i + 2
        RootNode = tvTags.Nodes.Add(CStr(i) & " - Sideseam at Hip")
        RootNode.Tag = i
        RootNode.ImageIndex = giSideFlag
        RootNode.SelectedImageIndex = 2
    End Sub
End Module
