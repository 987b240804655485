' Builds a dress skirt pattern on the shared CAD canvas from the style settings already held in
' udtStyle, udtStyleText and udtGlobal. DrawDressSkirt resets the two body-side counters, then
' hides and clears the canvas. Next it selects the main skirt routines, first by udtStyle.ULength,
' then by style name, yoke type, hemline sweep and gore count. After that it adds hemline
' treatments, a train or godet, and an optional sloper on top of the main pieces. Finally it may
' show the canvas again.
Partial Module modPatterns

    ''' <summary>
    ''' Only the first matching Case runs at each level. A style name that matches no Case for its
    ''' length draws no main skirt pieces, but the hemline, train and sloper steps below still run.
    ''' </summary>
    Friend Sub DrawDressSkirt()

'Draws a DRESS SKIRT BLOCK.
        giFBodySide = 0
        giBBodySide = 0
        'Turn the CameoCAD off.
        gActiveCAD.Visible = False
        ' Pieces from an earlier pattern are removed here, so every routine called afterwards adds
        ' to an empty drawing.
        gActiveCAD.ClearDrawing()

        'Draw the new PATTERN for the units defined.
        'Actually Draws 24 pieces.
        'DressSkirt has a choice of a FULL or a HALF block.
        Select Case udtStyle.ULength
            Case 3
                Select Case udtStyleText.LStyle
                    'Wrap ٭
                    'Pleated
                    'Classic ٭
                    Case "Wrap", "Classic", "Pleated"
                        Call EmpireSheathSkirtFront()
                        'CONTROLLED SKIRTS ٭
                    Case "Circle"
                        Call CircleSkirt()
                    Case "Gathered"
                        'Gathered
                        Call EmpireSkirtGatheredFront()
                    Case "Gored"
                        'Gored
                        Call EmpireSheathPrincessSkirtFront()
                    Case "Knife Pleats"
                        'Knife Pleats
                        Call KnifePleatedSkirt()
                    Case "Handkerchief"
                        'Handkerchief
                        Call HandkerchiefSkirt()
                        'LOOSE SKIRTS ١
                    Case "Flounced"
                        'Flounced
                        Call EmpireFlouncedSkirtFront()
                    ' For Yoked, the yoke front is drawn first, and the LYoke choice then adds the
                    ' lower skirt pieces. An LYoke value matching none of the cases leaves only
                    ' the yoke.
                    Case "Yoked"
                        'Yoked
                        Call EmpireYokedSkirtFront()
                        Select Case udtStyleText.LYoke
                            Case "Straight"
                                'Straight
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        'Straight
                                        Call DropSkirtStraightFront()
                                        Call DropSkirtStraightBack()
                                    Case 2
                                        'Flared
                                        Call DropSkirtFlaredFront()
                                        Call DropSkirtFlaredBack()
                                End Select
                            Case "Gathered"
                                'Gathered
                                Call DropSkirtGatheredFront()
                                Call DropSkirtGatheredBack()
                            Case "Gored"
                                'Gored
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        'Gored Tail Inn
                                        Select Case udtStyle.NumGores
                                            Case 2
                                                Call DropSkirtTenGoredFront()
                                                Call DropSkirtTenGoredBack()
                                            Case Else
                                                Call DropSkirtGoredFront()
                                                Call DropSkirtGoredBack()
                                        End Select
                                    Case 2
                                        'Gored Tail Inn
                                        Select Case udtStyle.NumGores
                                            Case 2
                                                Call DropSkirtFlaredTenGoredFront()
                                                Call DropSkirtFlaredTenGoredBack()
                                            Case Else
                                                Call DropSkirtFlaredGoredFront()
                                                Call DropSkirtFlaredGoredBack()
                                        End Select
                                End Select
                            Case "Pleated"
                                'Pleated
                                Call NoDartKnifePleatedSkirt()
                            Case "Handkerchief"
                                'Handkerchief
                                Call HandkerchiefSkirt()
                            Case "Draped"
                                'Draped
                                Call DropDrapedSkirtFront()
                                Call DropSkirtStraightBack()
                            Case "Circle"
                                'Circle
                                Call CircleSkirt()
                        End Select
                    Case "Draped"
                        'Draped
                        Call DropDrapedSkirtFront()
                        Call DropSkirtStraightBack()
                    ' Eight Panel and Scarf Hem at this length each call a single front routine,
                    ' with no back call here.
                    Case "Eight Panel"
                        Call EmpirePanelSkirtFront()
                    Case "Scarf Hem"
                        'Front ONLY
                        Call EmpireScarfHemFront()
                End Select
            Case 4
                ' Length 4 uses the drop-skirt routines throughout. Classic and Wrap take
                ' identical branches, both choosing the straight or flared pair by HemlineSweep.
                Select Case udtStyleText.LStyle
                    Case "Classic"
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                'Straight
                                Call DropSkirtStraightFront()
                                Call DropSkirtStraightBack()
                            Case 2
                                'Flared
                                Call DropSkirtFlaredFront()
                                Call DropSkirtFlaredBack()
                        End Select
                    Case "Gathered"
                        Call DropSkirtGatheredFront()
                        Call DropSkirtGatheredBack()
                    Case "Gored"
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                'Gored Tail Inn
                                Select Case udtStyle.NumGores
                                    Case 2
                                        Call DropSkirtTenGoredFront()
                                        Call DropSkirtTenGoredBack()
                                    Case Else
                                        Call DropSkirtGoredFront()
                                        Call DropSkirtGoredBack()
                                End Select
                            Case 2
                                'Gored Tail Inn
                                Select Case udtStyle.NumGores
                                    Case 2
                                        Call DropSkirtFlaredTenGoredFront()
                                        Call DropSkirtFlaredTenGoredBack()
                                    Case Else
                                        Call DropSkirtFlaredGoredFront()
                                        Call DropSkirtFlaredGoredBack()
                                End Select
                        End Select
                    Case "Knife Pleats"
                        Call NoDartKnifePleatedSkirt()
                    Case "Circle"
                        Call CircleSkirt()
                    Case "Handkerchief"
                        Call HandkerchiefSkirt()
                    Case "Draped"
                        'Draped
                        Call DropDrapedSkirtFront()
                        Call DropSkirtStraightBack()
                    Case "Wrap"
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                'Straight
                                Call DropSkirtStraightFront()
                                Call DropSkirtStraightBack()
                            Case 2
                                'Flared
                                Call DropSkirtFlaredFront()
                                Call DropSkirtFlaredBack()
                        End Select
                    ' Unlike length 3, Scarf Hem at this length draws both a front and a back.
                    Case "Scarf Hem"
                        Call DropScarfHemFront()
                        Call DropScarfHemBack()
                End Select
            Case Else
                Call DrawWaistLengthDressSkirts()
        End Select

        ' Treatments are drawn after the main pieces so they are added to what is already on the
        ' canvas. A value of 0 or below skips them.
        If udtStyle.HemlineTreatment > 0 Then
            Call DrawHemlineTreatments()
        End If

        ' Only TrainStyle 2 and 3 add anything. GodetStyle is read only when TrainStyle is 3, and
        ' a GodetStyle outside 1 to 3 adds no godet.
        Select Case udtStyle.TrainStyle
            Case 2
                'Standard train
                Call DrawTrain()
            Case 3
                'Standard godet
                Select Case udtStyle.GodetStyle
                    Case 1
                        'Triangular
                        Call DrawTrainTriangleGodet()
                    Case 2
                        'Semi circular
                        Call DrawTrainSemiCircleGodet()
                    Case 3
                        'Circular
                        Call DrawTrainCircularGodet()
                End Select
        End Select

        'Draw the Sloper Pattern Piece if desired.
        Select Case udtStyleText.LStyle
            ' This empty Case means these three styles never get a sloper, even when ShowSloper is
            ' True. The test uses LStyle alone, so it applies to the waist-length path too.
            Case "Circle", "Knife Pleats", "Handkerchief"
            Case Else
                If udtGlobal.ShowSloper = True Then
                    Call SkirtSloperFront()
                End If
        End Select

        ' The canvas is shown when InterfaceStyle is 1 or when not in release mode. Otherwise it
        ' stays hidden from the start of this routine, and showing it is left to the caller.
        If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then
            gActiveCAD.Visible = True
        End If
    End Sub
End Module
