' p005 added: members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modVideosHelp

    Friend Sub PlayStyleMgrVideo(ByVal sMovieIndex As String, ByRef sMovieName As String)
        Dim MovieBase As String
        MovieBase = modGlobals.gsSystemPath & "\Movies\StyleMgr\"
        Select Case sMovieIndex
            '   Introduction Movie
            Case "Introduction", "Style Manager   "
                sMovieName = MovieBase & "CameoIntro.mp4"
            Case "Create Style Sheet"
                sMovieName = MovieBase & "SM1StyleSheet.mp4"
            Case "Create Pattern Sheet"
                sMovieName = MovieBase & "SM2PatternSheet.mp4"
            Case "Create Material Record"
                sMovieName = MovieBase & "SM3AddMaterials.mp4"
        End Select
    End Sub

    Friend Sub PlayPDSVideo(ByVal sMovieIndex As String, ByRef sMovieName As String)
        Dim MovieBase As String

        MovieBase = modGlobals.gsSystemPath & "\Movies\PDS\"
        Select Case sMovieIndex
            'Intro Movie
            Case "Introduction", "Pattern Design   "
                sMovieName = MovieBase & "PDSIntro.mp4"
            Case "Navigating Pattern Design"
                sMovieName = MovieBase & "PDSNav.mp4"
            Case "Tracing Digital Patterns"
                sMovieName = MovieBase & "TracingPatterns.mp4"
            Case "Draft Facings"
                sMovieName = MovieBase & "DraftFacings.mp4"
            Case "Point Types"
                sMovieName = MovieBase & "Points.mp4"
            Case "Clicking/Snapping"
                sMovieName = MovieBase & "ClickSnap.mp4"
            Case "Select Objects"
                sMovieName = MovieBase & "Select.mp4"
            Case "Move Objects"
                sMovieName = MovieBase & "MovingObjects.mp4"
            Case "Zooms"
                sMovieName = MovieBase & "Zooms.mp4"
            Case "Group Objects"
                sMovieName = MovieBase & "GroupObjects.mp4"
            Case "Calculate and Scale"
                sMovieName = MovieBase & "CalcScale.mp4"
            Case "Draw Lines"
                sMovieName = MovieBase & "Lines.mp4"
            Case "Draw Arcs"
                sMovieName = MovieBase & "Arcs.mp4"
            Case "Draw Circles"
                sMovieName = MovieBase & "Circles.mp4"
            Case "Draw Rectangles"
                sMovieName = MovieBase & "Rectangles.mp4"
            Case "Draw Text"
                sMovieName = MovieBase & "Text.mp4"
            Case "Dart Transfer"
                sMovieName = MovieBase & "DartTransfer.mp4"
            Case "Slash/Spread"
                sMovieName = MovieBase & "SlashSpread.mp4"
            Case "Slash/Pivot"
                sMovieName = MovieBase & "SlashPivot.mp4"
            Case "True Dart"
                sMovieName = MovieBase & "TrueDart.mp4"
            Case "Move Dart Point"
                sMovieName = MovieBase & "MoveDartPoint.mp4"
            Case "Align Objects"
                sMovieName = MovieBase & "Align.mp4"
            Case "Copy Objects"
                sMovieName = MovieBase & "Copy.mp4"
            Case "Intersect"
                sMovieName = MovieBase & "Intersect.mp4"
            Case "Locate Points"
                sMovieName = MovieBase & "LocatePoints.mp4"
            Case "Mirror Objects"
                sMovieName = MovieBase & "Mirror.mp4"
            Case "Move Points"
                sMovieName = MovieBase & "MovePoints.mp4"
            Case "Offset Objects"
                sMovieName = MovieBase & "Offset.mp4"
            Case "Rotate by Angle"
                sMovieName = MovieBase & "RotateAngle.mp4"
            Case "Rotate by Units"
                sMovieName = MovieBase & "RotateUnits.mp4"
            Case "Scale Objects"
                sMovieName = MovieBase & "Scale.mp4"
            Case "Scissors"
                sMovieName = MovieBase & "Scissors.mp4"
            Case "Segment Objects"
                sMovieName = MovieBase & "Segment.mp4"
            Case "Square Line"
                sMovieName = MovieBase & "SquareLine.mp4"
            Case "Measure Tools"
                sMovieName = MovieBase & "Measure.mp4"
            ' The project walkthrough files sit in a Project subfolder under PDS, unlike the
            ' single-tool videos above. "Print Patterns" here opens the project step, while
            ' PlayPRNVideo maps the same text to its own file.
            Case "Draft Slopers"
                sMovieName = MovieBase & "Project\PDS1DraftSlopers.mp4"
            Case "Grade Reference Lines"
                sMovieName = MovieBase & "Project\PDS2GradeRefLine.mp4"
            Case "Transfer Darts"
                sMovieName = MovieBase & "Project\PDS3DartTransfer.mp4"
            Case "Redraw Waist and Hem"
                sMovieName = MovieBase & "Project\PDS4RedrawWaist.mp4"
            Case "True Darts"
                sMovieName = MovieBase & "Project\PDS5TrueDart.mp4"
            Case "Draw Waistband"
                sMovieName = MovieBase & "Project\PDS6DrawWaistband.mp4"
            Case "Add Seam Allowances"
                sMovieName = MovieBase & "Project\PDS7AddSeams.mp4"
            Case "Waistband Extension"
                sMovieName = MovieBase & "Project\PDS8WaistbandExtension.mp4"
            Case "Add Notches"
                sMovieName = MovieBase & "Project\PDS9AddNotches.mp4"
            Case "Remove Sew Lines"
                sMovieName = MovieBase & "Project\PDS10RemoveSewLines.mp4"
            Case "Add Drill Holes"
                sMovieName = MovieBase & "Project\PDS11DrillHoles.mp4"
            Case "Add Grainlines"
                sMovieName = MovieBase & "Project\PDS12Grainlines.mp4"
            Case "Print Patterns"
                sMovieName = MovieBase & "Project\PDS13PrintPatterns.mp4"
        End Select
    End Sub

    Friend Sub PlayMTFVideo(ByVal sMovieIndex As String, ByRef sMovieName As String)
        Dim MovieBase As String
        MovieBase = modGlobals.gsSystemPath & "\Movies\MTF\"
        Select Case sMovieIndex
            '   Introduction Movie
            Case "Introduction", "Made to Fit   "
                sMovieName = MovieBase & "MTFIntro.mp4"
            ' BodySide.mp4 and Boundaries.mp4 are also used by PlayGRDVideo, so keep their names
            ' in step with it.
            Case "Determining Body Side"
                sMovieName = MovieBase & "BodySide.mp4"
            Case "Closing Boundaries"
                sMovieName = MovieBase & "Boundaries.mp4"
            Case "Attach Tags"
                sMovieName = MovieBase & "MTF1AttachTags.mp4"
            Case "Alter Style"
                sMovieName = MovieBase & "MTF2AlterPatterns.mp4"
        End Select
    End Sub

    ''' <summary>
    ''' Only builds the path of the grading video for the chosen topic; nothing here checks that the
    ''' file exists or starts playback. If no case matches, sMovieName keeps whatever value the
    ''' caller passed in, so callers should clear it first if they test for a hit.
    ''' </summary>
    Friend Sub PlayGRDVideo(ByVal sMovieIndex As String, ByRef sMovieName As String)
        Dim MovieBase As String
        ' gsSystemPath is joined with a leading backslash, so it is expected without a trailing
        ' one. For example "C:\App" gives "C:\App\Movies\GRD\".
        MovieBase = modGlobals.gsSystemPath & "\Movies\GRD\"
        ' Labels are compared as exact strings, including the three trailing spaces on the section
        ' heading labels. Changing the caller's topic text without changing these labels leaves
        ' sMovieName unset.
        Select Case sMovieIndex
            '   Introduction Movie
            Case "Introduction", "Grading   "
                sMovieName = MovieBase & "GRDIntro.mp4"
            Case "Determining Body Side"
                ' These two grading topics reuse the Made to Fit files, so renaming or moving
                ' BodySide.mp4 or Boundaries.mp4 in the MTF folder also breaks grading help.
                sMovieName = modGlobals.gsSystemPath & "\Movies\MTF\BodySide.mp4"
            Case "Closing Boundaries"
                sMovieName = modGlobals.gsSystemPath & "\Movies\MTF\Boundaries.mp4"
            Case "Create Size Range"
                sMovieName = MovieBase & "GRD1SizeRange.mp4"
            Case "Measurement Size Table"
                sMovieName = MovieBase & "GRD2SizeTable.mp4"
            Case "Coordinate Rule Table"
                sMovieName = MovieBase & "GRD3RuleTable.mp4"
            Case "Attach Tags"
                sMovieName = MovieBase & "GRD4aAttachTags.mp4"
            Case "Attach Grade Rules"
                sMovieName = MovieBase & "GRD4bAttachRules.mp4"
            Case "Grade Style"
                sMovieName = MovieBase & "GRD5Grade.mp4"
            Case "Add Labels"
                sMovieName = MovieBase & "GRD6Labels.mp4"
            Case "Point Grade"
                sMovieName = MovieBase & "GRD7PointGrade.mp4"
            Case "Find Coordinates"
                sMovieName = MovieBase & "GRD8Find.mp4"
            Case "Rotate Patterns"
                sMovieName = MovieBase & "GRD9Rotate.mp4"
        End Select
    End Sub

    Friend Sub PlayLYTVideo(ByVal sMovieIndex As String, ByRef sMovieName As String)
        Dim MovieBase As String
        MovieBase = modGlobals.gsSystemPath & "\Movies\LYT\"
        Select Case sMovieIndex
            '   Introduction Movie
            Case "Introduction", "Marker Layout   "
                sMovieName = MovieBase & "LYTIntro.mp4"
            ' Two topic labels share one file, and its name starts with MLY, not LYT.
            Case "Create Marker Layout", "Marker Layout Project"
                sMovieName = MovieBase & "MLYCreateLayout.mp4"
        End Select
    End Sub

    Friend Sub PlayPRNVideo(ByVal sMovieIndex As String, ByRef sMovieName As String)
        Dim MovieBase As String
        ' The folder is PRINT, not the PRN prefix used in the method and file names.
        MovieBase = modGlobals.gsSystemPath & "\Movies\PRINT\"
        Select Case sMovieIndex
            ' This lookup has no introduction or section heading label, so those topics leave
            ' sMovieName unchanged.
            Case "Print Patterns"
                sMovieName = MovieBase & "PRNPrintPatterns.mp4"
            Case "Assemble Patterns"
                sMovieName = MovieBase & "PRNAssemble.mp4"
        End Select
    End Sub

    Friend Sub PlaySpecVideo(ByVal sMovieIndex As String, ByRef sMovieName As String)
        Dim MovieBase As String
        MovieBase = modGlobals.gsSystemPath & "\Movies\SPECS\"
        Select Case sMovieIndex
            '   Introduction Movie
            Case "Introduction", "Specfications   "
                sMovieName = MovieBase & ".mp4"
            Case "Create Spec Table", "Specifications Project"
                sMovieName = MovieBase & ".mp4"
        End Select
    End Sub

    '******************************************************************************
    '   Method: Play Measurement Video
    '   Description: Display the movie associated with a specific measurement
    '   Parameters: Movie index
    '   Returns: Movie Name
    '******************************************************************************
    '
    Friend Sub PlayMeasVideo(ByVal sMovieIndex As String, ByRef sMovieName As String)
        ' Only builds the path; the result depends on both the topic and the current global body
        ' type.
        Dim MovieBase As String
        MovieBase = modGlobals.gsSystemPath & "\Movies\Measures\"
        '   Select Body type
        Select Case modStructures.udtGlobal.BodyType
            ' BodyType 2 selects children and 1 selects men. Every other value, including 0 or any
            ' unexpected number, falls to the women's folder. For example, with body type 1 and
            ' "Neck Circumference" the result is "<gsSystemPath>\Movies\Measures\Men\Neck.mp4".
            Case 2
                MovieBase = MovieBase & "Children\"
            Case 1
                MovieBase = MovieBase & "Men\"
            Case Else
                MovieBase = MovieBase & "Women\"
        End Select


        '   Select movie
        Select Case sMovieIndex
            '   Introduction Movie
            Case "Introduction", "Measurements   "
                ' The intro, body marking and waistline videos are shared by all body types, so
                ' they are built from the Measures root and not from MovieBase.
                sMovieName = modGlobals.gsSystemPath & "\Movies\Measures\IntroMeasures.mp4"
            Case "Marking the Body"
                sMovieName = modGlobals.gsSystemPath & "\Movies\Measures\MarkBody.mp4"
            Case "Locating the Waistline"
                sMovieName = modGlobals.gsSystemPath & "\Movies\Measures\LocateWaist.mp4"
            Case "Chest Circumference"
                ' From here on, the same file name is looked up in the body type folder, so each
                ' of the Women, Men and Children folders needs a file of this name for the topic
                ' to play for that body type.
                sMovieName = MovieBase & "Chest.mp4"
            Case "Center Back Length"
                sMovieName = MovieBase & "Cb.mp4"
            Case "Back Shoulder Width"
                sMovieName = MovieBase & "BWidth.mp4"
            Case "Back Shoulder Slope"
                sMovieName = MovieBase & "BSlope.mp4"
            Case "Neck Circumference"
                sMovieName = MovieBase & "Neck.mp4"
            Case "Waist Circumference"
                sMovieName = MovieBase & "Waist.mp4"
            Case "Hip Circumference"
                sMovieName = MovieBase & "Hip.mp4"
            Case "Crotch Length"
                sMovieName = MovieBase & "CrotchLength.mp4"
            Case "Shoulder to Wrist"
                sMovieName = MovieBase & "Shwrist.mp4"
            Case "Bicep Circumference"
                sMovieName = MovieBase & "Bicep.mp4"
            Case "Height"
                sMovieName = MovieBase & "Height.mp4"
            Case "Bust Depth"
                sMovieName = MovieBase & "BustDepth.mp4"
            Case "Bust Point"
                sMovieName = MovieBase & "BustPt.mp4"
            Case "Bra Cup Size"
                sMovieName = MovieBase & "BraSize.mp4"
            Case "Bra Bust Circumference"
                sMovieName = MovieBase & "BraBust.mp4"
            Case "Bra Bust Point"
                sMovieName = MovieBase & "BraBustPt.mp4"
            Case "Bust Mound"
                sMovieName = MovieBase & "BustMound.mp4"
            Case "Bust Curve"
                sMovieName = MovieBase & "BustCurve.mp4"
            Case "Bust Radius"
                sMovieName = MovieBase & "BustRadius.mp4"
        End Select
    End Sub

    Friend Sub PlayLIBVideo(ByVal sMovieIndex As String, ByRef sMovieName As String)
        Dim MovieBase As String
        MovieBase = modGlobals.gsSystemPath & "\Movies\LIB\"
        Select Case sMovieIndex
            '   Introduction Movie
            Case "Pattern Libraries   ", "Introduction"
                ' The intro label and the section heading both open LibStyles.mp4. This folder has
                ' no separate intro file.
                sMovieName = MovieBase & "LibStyles.mp4"
        End Select
    End Sub

    ''' <summary>
    ''' Same contract as PlayGRDVideo: the path is set only on a match, and the label must match
    ''' character for character.
    ''' </summary>
    Friend Sub PlayBRITELORVideo(ByVal sMovieIndex As String, ByRef sMovieName As String)
        Dim MovieBase As String
        MovieBase = modGlobals.gsSystemPath & "\Movies\BRITELOR\"
        Select Case sMovieIndex
            '   Introduction Movie
            Case "Introduction", "Line for Line   "
                sMovieName = MovieBase & "BRITELORIntro.mp4"
            Case "1: Create Technical Drawing"
                sMovieName = MovieBase & "BRITELOR1Create.mp4"
            Case "2: Add Specifications"
                sMovieName = MovieBase & "BRITELOR2Specs.mp4"
            Case "3: Edit Technical Images"
                sMovieName = MovieBase & "BRITELOR3Edit.mp4"
        End Select
    End Sub

End Module
