' p005 added: members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modClassesHelp

    ''' <summary>
    ''' Maps the text of a chosen class-tree node to its help page file name. Only the exact node
    ''' text counts, so renaming a node in SetClassesTree needs the same change here.
    ''' </summary>
    Friend Function GetClassName(sSelection As String) As String
        Dim sFile As String = ""
        Select Case sSelection
            ' The two trailing spaces match the "Introduction to CAD  " heading text. That is the
            ' only heading with a Case; the others get "".
            Case "Introduction to CAD  " : sFile = "CAD0Intro.htm"
            Case "Navigation" : sFile = "PDSNavigation.htm"
            Case "Clicking vs Snapping" : sFile = "PDSClickSnap.htm"
            Case "Direct Distance Entry" : sFile = "PDSDDE.htm"
            Case "Special Keys" : sFile = "PDSKeys.htm"
            Case "Point Types" : sFile = "PDSPointTypes.htm"
            Case "Object Settings" : sFile = "PDSSettings.htm"
            Case "Selecting Objects" : sFile = "PDSSelect.htm"
            Case "Moving Objects" : sFile = "PDSMove.htm"
            Case "Grouping Objects" : sFile = "PDSGroup.htm"
            Case "Zooms" : sFile = "PDSZooms.htm"
            Case "Creating Objects" : sFile = "PDSCreateObjects.htm"
            Case "Editing Objects" : sFile = "PDSEditObjects.htm"
            Case "Measuring Objects" : sFile = "PDSMeasureObjects.htm"
            Case "Designing Patterns" : sFile = "PDSDesignPatterns.htm"

            ' Tutorial nodes that share text with a lesson above ("Selecting Objects", "Measuring
            ' Objects", "Zooms") hit the earlier Case, since the text alone decides the page.
            Case "Clicking and Snapping" : sFile = "CAD1ClickSnap.htm"
            Case "Draw Line by Distance" : sFile = "CAD2Distance.htm"
            Case "Tape Measure" : sFile = "CAD5TapeMeasure.htm"
            Case "Group Objects" : sFile = "CAD7Group.htm"
            Case "Align Objects" : sFile = "CAD8Align.htm"
            Case "Copy Objects" : sFile = "CAD9Copy.htm"
            Case "Intersect Objects" : sFile = "CAD10Intersect.htm"
            Case "Locate Points" : sFile = "CAD11Locate.htm"
            Case "Mirror Objects" : sFile = "CAD12Mirror.htm"
            Case "Move Points" : sFile = "CAD13MovePoints.htm"
            Case "Offset Objects" : sFile = "CAD14Offset.htm"
            Case "Rotate by Angle" : sFile = "CAD15RotateAngle.htm"
            Case "Rotate by Units" : sFile = "CAD16RotateUnits.htm"
            Case "Scale Objects" : sFile = "CAD17Sclae.htm"
            Case "Scissors" : sFile = "CAD18Scissors.htm"

            Case "Anatomy of the Collar" : sFile = "CollarAnatomy.htm"
            Case "Anatomy of the Dart" : sFile = "DartAnatomy.htm"
            Case "Anatomy of the Pant" : sFile = "PantsAnatomy.htm"
            Case "Anatomy of the Pocket" : sFile = "PocketAnatomy.htm"
            Case "Anatomy of the Sleeve" : sFile = "SleeveAnatomy.htm"
            Case "Anatomy of the Sloper" : sFile = "SloperAnatomy.htm"

            Case "Add Seams" : sFile = "AddSeams.htm"
            Case "True Darts" : sFile = "TrueDarts.htm"
            Case "Design with Darts" : sFile = "DesignWithDarts.htm"
            Case "Design with Style Lines" : sFile = "DesignWithStyleLines.htm"
            Case "Design Necklines" : sFile = "DraftNecklines.htm"
            Case "Draft Facings" : sFile = "DraftFacings.htm"
            Case "Three Darted Tee" : sFile = "ThreeDartedTee.htm"
            Case "Draft Circles" : sFile = "DraftCircles.htm"
            Case "Gored Skirt" : sFile = "GoredSkirt.htm"
            Case "Wrap Skirt" : sFile = "WrapSkirt.htm"
            Case "Pant Leg Styles" : sFile = "PantLegStyles.htm"
            Case "Culottes" : sFile = "Culottes.htm"
            Case "Petal Sleeve" : sFile = "PetalSleeve.htm"
            Case "Puff Sleeve" : sFile = "PuffSleeve.htm"
            Case "Applied Pockets" : sFile = "AppliedPockets.htm"
            Case "Cut-On Pockets" : sFile = "CutOnPocket.htm"
            Case "Integrated Pockets" : sFile = "IntegratedPockets.htm"

            ' Any text with no Case, such as "Essential Concepts" or "Tutoials", returns an empty
            ' string, which callers must treat as no page.
            Case Else : sFile = ""
        End Select

        Return sFile
    End Function

End Module
