' Builds accessory patterns and hemline treatments from the current style selection, and decides
' whether a garment's facing needs a second page frame. DrawAccessories hides and clears the CAD
' canvas, then either loads a stored .las drawing or calls a builder routine for the style name;
' evening gloves are loaded and then scaled and seamed in place. DrawHemlineTreatments sets the
' shared ruffle length before choosing a treatment by number. SetCombinationFacing resets
' gbComboFacing and gives its answer only through its return value.
Option Strict Off
Option Explicit On
Imports PLUSManaged
Partial Module modPatterns
    Friend Sub DrawAccessories()
        Dim Gatherer As Point2d
        Dim sPath As String = ""
        Dim Loaded As Boolean = False

        ' The canvas stays hidden while pieces are loaded or built, and is shown again at the end
        ' only when the interface or release-mode check allows it.
        gActiveCAD.Visible = False

        gActiveCAD.ClearDrawing()
        ' Style names are matched as exact strings, and a name with no case leaves the drawing
        ' empty.
        Select Case udtStyleText.UStyle
            Case "Bath Wrap"
                Call SpaWrap()
            Case "Neck Roll"
                sPath = gsSystemPath & "\Drawings\Accessories\NeckRoll.las"
                Loaded = gActiveCAD.LoadLAS(sPath)
            Case "Neck Pillow"
                Call NeckPillow()
            Case "Eye Mask"
                sPath = gsSystemPath & "\Drawings\Accessories\EyeMask.las"
                Loaded = gActiveCAD.LoadLAS(sPath)
            Case "Bath Mitt"
                sPath = gsSystemPath & "\Drawings\Accessories\BathMitt.las"
                Loaded = gActiveCAD.LoadLAS(sPath)
            Case "Turban"
                sPath = gsSystemPath & "\Drawings\Accessories\Turban.las"
                Loaded = gActiveCAD.LoadLAS(sPath)
            Case "Evening Gloves"
                gActiveCAD.LoadLAS(gsSystemPath & "\Drawings\Accessories\Straight_Gloves.las")
                Dim p1 As Point2d
                ' Width and length factors grow from 1 at a 6-unit base. Circum 12 gives
                ' (12-6)/6+1 = 2, and Length 20 gives 14*0.0357+1 = 1.4998. CInt rounds halves to
                ' even, so Length 20.5 gives CInt(14.5) = 14.
                p1.X = System.Math.Round((udtAccess.Circum - 6) / 6, 4) + 1
                p1.Y = CInt(udtAccess.Length - 6) * 0.0357 + 1
                ' Pieces 100, 104 and 102 share the same p1, so the back and side pieces stretch
                ' by identical factors.
                ScaleSelectedPieces(100, Gatherer, p1)               'back
                ScaleSelectedPieces(104, Gatherer, p1)               'back
                ScaleSelectedPieces(102, Gatherer, p1)               'side

                ' The center piece scales its length by dividing by 6 rather than multiplying by
                ' 0.0357. With Length 20 that gives 3.3333, far more than the 1.4998 used for the
                ' other three pieces.
                p1.X = System.Math.Round((udtAccess.Circum - 6) / 6, 4) + 1
                p1.Y = System.Math.Round((udtAccess.Length - 6) / 6, 4) + 1
                ScaleSelectedPieces(101, Gatherer, p1)               'center

                ' SeamAll is set to 0.125 only around these four AddSeams calls, so the glove
                ' pieces get a fixed narrow allowance whatever the user has chosen.
                Dim dSavedSeamAll As Double = udtSetting.SeamAll
                udtSetting.SeamAll = 0.125
                AddSeams(100, colUFront, True)                       'back
                AddSeams(102, colUSFront, True)                      'side
                AddSeams(101, colUCFront, True)                      'center
                AddSeams(104, colUBack, True)                        'back
                ' This puts back whatever value SeamAll held before.
                udtSetting.SeamAll = dSavedSeamAll

            Case "Thumbed Mitts"
                Call ThumbedMitts()
            Case "Chapel Mitts"
                Call ChapelMitts()
            Case "Oval Veil"
                Call OvalVeil()
            Case "Pointed Veil"
                Call PointedVeil()
            Case "Brimmed Hat"
                Call LargeBrimHat()
            Case "Shaped Hat"
                Call ShapedHat()
            Case "Sun Hat"
                Call SunHat()
            Case "Rain Hat"
                Call RainHat()
            Case "Winter Hat"
                Call WinterHat()
            Case "Scalloped Clutch"
                Call TieredScallopsPurse()
            Case "Gathered Clutch"
                Call GatheredClutch()
            Case "Clam Shell Purse"
                Call ClamShellPurse()
            Case "Reticule"
                Call BarrelPurse()
            Case "Hand Warmer"
                Call MuffReticule()
            Case "Garment Bag"
                Call GarmentBag()
            Case "Bottle Carrier"
                Call BottleCarrier()
        End Select
        ' In release mode the canvas stays hidden unless InterfaceStyle is 1.
        If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then
            gActiveCAD.Visible = True
        End If
    End Sub

    Friend Sub DrawHemlineTreatments()
        ' The ruffle length is set before the dispatch for every treatment number, including
        ' numbers outside 1 to 10. For example, front 30 plus back 32 gives 62.
        gdRuffleLength = gdFHemline + gdBHemline
        Select Case udtStyle.HemlineTreatment
            Case 1 'Straight Ruffle
                StraightRuffles(udtSetting.RuffleWidth)
            Case 2 'Circular
                CircularRuffles(udtSetting.RuffleWidth)
            Case 3 'Offset Flounce
                OffsetFlounceHemline()
            Case 4 'Scalloped Template
                ScallopedTemplate()
            Case 5 'Pointed Template
                PointedTemplate()
            Case 6 'Godets
                ' A GodetStyle other than 1, 2 or 3 draws no godet.
                Select Case udtStyle.GodetStyle
                    Case 1 'triangle
                        TriangleGodet()
                    Case 2 'Semi-circle
                        SemiCircleGodet()
                    Case 3 'Circular
                        CircularGodet()
                End Select
            Case 7 'Handkerchief Flounce
                HandkerchiefFlounce(udtSetting.RuffleWidth)
            Case 8 'RibbingHem
                RibbingHem()
            Case 9 'KnifePleatedHem
                KnifePleatedHem(udtSetting.RuffleWidth)
            Case 10 'Hem Band
                HemBand()
        End Select
    End Sub

    ''' <summary>
    ''' gbComboFacing signifies that a garment uses two page frames or two areas of a page
    ''' Facing has a false value if a pattern uses one large page frame or one large area of page
    ''' The garments that use one large page frame almost always use a patch pocket, which uses a second page frame
    ''' Returns False if single page per front/back pattern
    ''' </summary>
    Friend Function SetCombinationFacing() As Boolean
        ' gbComboFacing is only ever cleared here, never set to True, so callers must use the
        ' returned value.
        gbComboFacing = False
        Select Case udtStyleText.UStyle
            ' These style names, and closures 7 and 8 for any other style, return False before any
            ' neckline is checked.
            Case "Criss Cross", "Twist", "Mock Wrap", "Ballerina", "One Shoulder", "Sari Blouse One Shoulder", "Strapless"
                SetCombinationFacing = False
                Exit Function
            Case Else
                Select Case udtStyle.UClosure
                    Case 7, 8
                        SetCombinationFacing = False
                        Exit Function
                End Select
        End Select

        ' The back neckline is tested before the front one, so a listed back neckline returns
        ' False even when the front neckline is 22 or 23.
        Select Case udtStyle.BNeckline
            Case 7, 8, 14, 18, 22, 23, 24, 25, 26, 27, 29, 30, 32, 35, 36, 37, 38, 39, 40, 44, 45, 46
                SetCombinationFacing = False
                Exit Function
        End Select

        Select Case udtStyle.FNeckline
            Case 8, 12, 14, 20, 21, 24, 25
                SetCombinationFacing = False
                Exit Function
            ' A Sundress with front neckline 22 does not return here and falls through to the
            ' shoulder test.
            Case 22
                If udtStyleText.UStyle <> "Sundress" Then
                    SetCombinationFacing = True
                    Exit Function
                End If
            Case 23
                If udtStyle.SleeveStyle = 1 Then
                    SetCombinationFacing = True
                    Exit Function
                End If
            ' These front necklines, like any front neckline value that is not listed, fall
            ' through to the shoulder test.
            Case 13, 15, 16, 17, 18, 19
            Case 34, 35
                SetCombinationFacing = False
                Exit Function

        End Select

        ' A negative shoulder length with SleeveStyle 1 returns True; for example, front neckline
        ' 13 with ShoulderLength -0.5 gives True. With ShoulderLength 0 the function ends without
        ' an assignment and returns the default False.
        If udtSetting.ShoulderLength < 0 And udtStyle.SleeveStyle = 1 Then
            SetCombinationFacing = True
            Exit Function
        Else
            Select Case udtStyleText.UStyle
                Case "Ballet", "Jumper", "Sleeveless", "Tank"
                    If udtStyle.SleeveStyle = 1 And udtSetting.ShoulderLength < 0 Then
                        SetCombinationFacing = True
                    End If
            End Select
        End If

    End Function

End Module
