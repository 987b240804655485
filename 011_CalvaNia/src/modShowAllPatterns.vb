Imports CalvaNia.modGlobals
Imports CalvaNia.modStructures
Imports CalvaNia.modStyleText

Module modShowAllPatterns

    Private sMsg As String = Nothing
    ''' <summary>
    ''' Holds the answer from the print reminder in PrintStyle. Because it is module level, the last
    ''' answer stays here after PrintStyle returns, until the next print overwrites it.
    ''' </summary>
    Private iResponse As Integer = 0

    ''' <summary>
    ''' Draws every unit the current garment type needs, one CAD object at a time, and saves each to
    ''' its own file in Contents. Each unit follows the same steps in order: point gActiveCAD (and
    ''' usually giComponentFlag) at the target, call the draw routine, build blocks, save, then set
    ''' the matching gb*File flag only if the save returned True. Outside the historical branch the
    ''' flags are only ever set to True here, never cleared. An unknown garment type produces no
    ''' files at all.
    ''' </summary>
    Friend Sub CreatePatternFiles()

        ' Receives each SaveLAS result in turn and is overwritten by every save, so it only tells
        ' the flag assignment right after it whether that one save worked.
        Dim bResult As Boolean = False

        ' Before any drawing, ArmholeType 4 forces SleeveStyle to 1 in the shared udtStyle, which
        ' keeps the garment out of the cuff-only sleeve branches below and sends it down the
        ' ordinary sleeve path. Later code also sees the changed value. An exception from any draw
        ' or save jumps to the Catch: units after the failing one are neither drawn nor saved,
        ' while flags already raised stay True.
        Try
            'Set up style
            If udtStyle.ArmholeType = 4 Then udtStyle.SleeveStyle = 1

            ' Only the codes 1 to 9 and 14 have branches. Any other garment type code falls to the
            ' empty Case Else and returns without drawing or saving anything, leaving every
            ' gb*File flag as it was.
            Select Case giGarmentType
                Case 9 'Accessories
                    ' Component flag 1 marks the torso environment. It is set before the draw
                    ' call, so anything that reads it during drawing or block creation sees the
                    ' torso value.
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                    DrawAccessories()
                    CreateBlocks(gActiveCAD)
                    ' The file path is rebuilt from gsSystemPath with a leading backslash, and
                    ' OpenStyle builds the identical path to merge it, so a rename must change
                    ' both places together.
                    bResult = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bResult Then gbTorsoFile = True
                    ' Accessories test only Pocket1 and Pocket5, unlike the other garment types,
                    ' which test all eight numbered pocket fields plus LPocket. A value of 0 or
                    ' below in both counts as no pocket.
                    If udtStyle.Pocket1 > 0 Or udtStyle.Pocket5 > 0 Then
                        ' This branch never switches back, so when a pocket is drawn the method
                        ' returns with gActiveCAD still on CADPocket.
                        gActiveCAD = CADPocket
                        DrawPocket()
                        ' The pocket unit goes straight from drawing to saving, with no
                        ' CreateBlocks call between them, here and in every other pocket step of
                        ' this method.
                        bResult = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bResult Then gbPocketFile = True
                    End If
                Case 1 'Sloper
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                    ' The sloper produces only the torso unit. No sleeve, collar, pocket or facing
                    ' file is written for garment type 1.
                    DrawSlopers()
                    CreateBlocks(gActiveCAD)
                    bResult = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bResult Then gbTorsoFile = True
                Case 2 'Top
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                    ' A Top writes the torso first, then the sleeve, collar, pocket and facing
                    ' units in that order, each into its own CAD object and file.
                    DrawBlouse()
                    CreateBlocks(gActiveCAD)
                    bResult = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bResult Then gbTorsoFile = True 'check if there is file for torso unit
                    ' Sleeve styles 22, 23, 24 and 27 draw only a cuff, and only when SleeveCuff
                    ' is above 0; DrawSleeve is never called for them. With SleeveCuff at 0
                    ' nothing is drawn on this path, yet blocks are still created and the save
                    ' still runs, so gbSleeveFile then depends only on whether the save succeeded.
                    Select Case udtStyle.SleeveStyle
                        Case 22, 23, 24, 27 '<<v7.0.0 30-663 added 27 raglan sleeve w/ collar
                            gActiveCAD = CADSleeve
                            If udtStyle.SleeveCuff > 0 Then DrawSleeveCuff()
                            CreateBlocks(gActiveCAD)
                            bResult = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                            If bResult Then gbSleeveFile = True
                        Case Else
                            Select Case udtStyleText.UStyle
                                ' These styles get no sleeve unit, so no Sleeve.las is written and
                                ' gbSleeveFile keeps whatever value it already had. For example, a
                                ' Top with SleeveStyle 5 and style Halter skips the sleeve, while
                                ' SleeveStyle 5 with a style not listed here calls DrawSleeve.
                                Case "Classic Vest", "Bolero Vest", "Pinafore Vest", "Halter", "Sundress", "Strapless", "Bustier", "Tie Top", "Jumper", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"
                                    'Do Nothing
                                Case Else
                                    gActiveCAD = CADSleeve
                                    DrawSleeve()
                                    CreateBlocks(gActiveCAD)
                                    bResult = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                                    ' The flag is raised only on a successful save, so a failed
                                    ' save leaves it at its earlier value, not False.
                                    If bResult Then gbSleeveFile = True
                            End Select
                    End Select
                    ' Add collar if there
                    If udtStyle.CollarStyle Then
                        ' draw collar and save to Contents\Collar.las
                        gActiveCAD = CADCollar
                        ' CollarStyle is tested as a Boolean, so any value that converts to True
                        ' draws a collar. In a Top the collar is drawn while giComponentFlag is
                        ' still 1 from the torso step.
                        DrawCollar()
                        CreateBlocks(gActiveCAD)
                        bResult = CADCollar.SaveLAS(gsSystemPath & "\Contents\Collar.las")
                        If bResult Then gbCollarFile = True
                    End If
                    ' A pocket unit is made when any one of the eight numbered pocket fields or
                    ' LPocket is above 0. For example, Pocket3 = 2 with every other field 0 is
                    ' enough to write Pocket.las.
                    If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bResult = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bResult Then gbPocketFile = True
                    End If
                    ' In a Top, Victorian and the six Corset styles get no facing unit. Every
                    ' other style goes on to the neckline rules below.
                    Select Case udtStyleText.UStyle
                        Case "Victorian", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"
                            'Do Nothing
                        Case Else
                            'Draw separate Facing Unit <v7.0.0>
                            giComponentFlag = 2
                            ' The facing is drawn under component flag 2 into CADFacing. The flag
                            ' and the target are set once here and shared by every neckline case
                            ' below, including the cases that draw nothing.
                            gActiveCAD = CADFacing
                            ' The front neckline picks the facing routine: 11 and 12 make no
                            ' facing; 8 uses the back neckline facing; 14 uses the band neck
                            ' facing; 20 and 21 use the back neckline facing unless the back
                            ' neckline is 8 or 9; any other value uses the full facing unless
                            ' UClosure is 7. Traced: FNeckline 20 with BNeckline 9 writes no
                            ' Facing.las, FNeckline 20 with BNeckline 3 writes one from
                            ' BackNecklineFacings, and FNeckline 5 with UClosure 7 writes none.
                            Select Case udtStyle.FNeckline
                                Case 11, 12
                                    'Do Nothing
                                Case 8
                                    BackNecklineFacings()
                                    CreateBlocks(gActiveCAD)
                                    bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                    If bResult Then gbFacingFile = True
                                Case 14
                                    BandNeckFacing()
                                    CreateBlocks(gActiveCAD)
                                    bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                    If bResult Then gbFacingFile = True
                                Case 20, 21
                                    ' Both tests must pass, so a back neckline of 8 and a back
                                    ' neckline of 9 each suppress the facing on their own.
                                    If Not (udtStyle.BNeckline = 8) And Not (udtStyle.BNeckline = 9) Then
                                        BackNecklineFacings()
                                        CreateBlocks(gActiveCAD)
                                        bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                        If bResult Then gbFacingFile = True
                                    End If
                                Case Else
                                    ' A full facing is skipped only for closure 7; every other
                                    ' closure value, including 0, draws it.
                                    If udtStyle.UClosure <> 7 Then '7 = No Fullback Facing
                                        DrawFacing()
                                        CreateBlocks(gActiveCAD)
                                        bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                        If bResult Then gbFacingFile = True
                                    End If
                            End Select
                    End Select
                    ' Restores the torso environment after the facing work, so the Top branch
                    ' always ends with component flag 1 and gActiveCAD on CADTorso, whichever
                    ' units were drawn.
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                Case 3 'Dress
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                    ' A Dress puts the bodice into the torso unit. Unlike a Top, it also draws a
                    ' skirt into the lower unit, and its pocket unit is drawn after that skirt.
                    DrawDressBodice()
                    CreateBlocks(gActiveCAD)
                    bResult = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bResult Then gbTorsoFile = True 'check if there is file for torso unit
                    Select Case udtStyle.SleeveStyle
                        Case 22, 23, 24, 27 '<<v7.0.0 30-663 added 27 raglan sleeve w/ collar
                            gActiveCAD = CADSleeve
                            If udtStyle.SleeveCuff > 0 Then DrawSleeveCuff()
                            CreateBlocks(gActiveCAD)
                            bResult = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                            If bResult Then gbSleeveFile = True
                        Case Else
                            Select Case udtStyleText.UStyle
                                ' The Dress sleeveless list is shorter than the Top's. Vest and
                                ' corset style names are not listed, so in a Dress they reach
                                ' DrawSleeve.
                                Case "Halter", "Sundress", "Strapless", "Tie Top", "Jumper"
                                    'Do Nothing
                                Case Else
                                    gActiveCAD = CADSleeve
                                    DrawSleeve()
                                    CreateBlocks(gActiveCAD)
                                    bResult = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                                    If bResult Then gbSleeveFile = True
                            End Select
                    End Select
                    ' Add collar if there
                    If udtStyle.CollarStyle Then
                        ' draw collar and save to Contents\Collar.las
                        giComponentFlag = 2
                        ' Here the collar is drawn under component flag 2, set just before it,
                        ' whereas the Top, Jacket, Jumpsuit and Sheath branches draw their collars
                        ' under flag 1.
                        gActiveCAD = CADCollar
                        DrawCollar()
                        CreateBlocks(gActiveCAD)
                        bResult = CADCollar.SaveLAS(gsSystemPath & "\Contents\Collar.las")
                        If bResult Then gbCollarFile = True
                    End If
                    ' The skirt part of a Dress is drawn under component flag 5 into CADLower and
                    ' saved as Lower.las, the same file and flag that Pants and Skirt use.
                    giComponentFlag = 5
                    gActiveCAD = CADLower
                    DrawDressSkirt()
                    CreateBlocks(gActiveCAD)
                    bResult = CADLower.SaveLAS(gsSystemPath & "\Contents\Lower.las")
                    If bResult Then gbLowerFile = True
                    ' The flag is still 5 from the skirt step, so Dress pockets are drawn under
                    ' flag 5, while Top pockets are drawn under flag 1.
                    If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bResult = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bResult Then gbPocketFile = True
                    End If
                    ' Only Victorian skips the facing in a Dress. Corset names, which a Top
                    ' excludes, fall through to the neckline rules.
                    Select Case udtStyleText.UStyle
                        Case "Victorian"
                            'Do nothing
                        Case Else
                            'Draw separate Facing Unit <v7.0.0>
                            giComponentFlag = 2
                            gActiveCAD = CADFacing
                            ' The same front and back neckline rules as the Top branch apply here,
                            ' case for case.
                            Select Case udtStyle.FNeckline
                                Case 11, 12
                                    'Do Nothing
                                Case 8
                                    BackNecklineFacings()
                                    CreateBlocks(gActiveCAD)
                                    bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                    If bResult Then gbFacingFile = True
                                Case 14
                                    BandNeckFacing()
                                    CreateBlocks(gActiveCAD)
                                    bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                    If bResult Then gbFacingFile = True
                                Case 20, 21
                                    If Not (udtStyle.BNeckline = 8) And Not (udtStyle.BNeckline = 9) Then
                                        BackNecklineFacings()
                                        CreateBlocks(gActiveCAD)
                                        bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                        If bResult Then gbFacingFile = True
                                    End If
                                Case Else
                                    If udtStyle.UClosure <> 7 Then '7 = No Fullback Facing
                                        DrawFacing()
                                        CreateBlocks(gActiveCAD)
                                        bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                        If bResult Then gbFacingFile = True
                                    End If
                            End Select
                    End Select
                    ' Resets to the torso environment whichever units were drawn, undoing the flag
                    ' 5 and flag 2 settings made above.
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                Case 4 'Jacket
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                    ' A Jacket writes the torso, then the sleeve, collar, pocket and facing units.
                    ' No style list skips the sleeve or the facing here.
                    DrawJacket()
                    CreateBlocks(gActiveCAD)
                    bResult = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bResult Then gbTorsoFile = True 'check if there is file for torso unit
                    Select Case udtStyle.SleeveStyle
                        ' Jackets treat only 22, 23 and 27 as cuff-only styles. Sleeve style 24,
                        ' which is cuff-only for the other garments, falls to the style check
                        ' below and reaches DrawSleeve unless the style is Warm Up or Poncho.
                        Case 22, 23, 27 '<<v7.0.0 30-663 added 27 raglan sleeve w/ collar
                            gActiveCAD = CADSleeve
                            If udtStyle.SleeveCuff > 0 Then DrawSleeveCuff()
                            CreateBlocks(gActiveCAD)
                            bResult = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                            If bResult Then gbSleeveFile = True
                        Case Else
                            Select Case udtStyleText.UStyle
                                ' Warm Up and Poncho take the cuff-only route whatever their
                                ' sleeve style, so DrawSleeve is not called for them. With
                                ' SleeveCuff at 0 the sleeve unit is still given blocks and saved
                                ' even though this branch drew nothing.
                                Case "Warm Up", "Poncho"
                                    gActiveCAD = CADSleeve
                                    If udtStyle.SleeveCuff > 0 Then DrawSleeveCuff()
                                    CreateBlocks(gActiveCAD)
                                    bResult = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                                    If bResult Then gbSleeveFile = True
                                Case Else
                                    gActiveCAD = CADSleeve
                                    DrawSleeve()
                                    CreateBlocks(gActiveCAD)
                                    bResult = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                                    If bResult Then gbSleeveFile = True
                            End Select
                    End Select
                    ' Add collar if there
                    If udtStyle.CollarStyle Then
                        ' draw collar and save to Contents\Collar.las
                        gActiveCAD = CADCollar
                        DrawCollar()
                        CreateBlocks(gActiveCAD)
                        bResult = CADCollar.SaveLAS(gsSystemPath & "\Contents\Collar.las")
                        If bResult Then gbCollarFile = True
                    End If
                    If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bResult = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bResult Then gbPocketFile = True
                    End If
                    'Draw separate Facing Unit <v7.0.0>
                    giComponentFlag = 2
                    ' Every Jacket goes through the neckline rules for a facing, since no style is
                    ' excluded; the cases match those of the Top branch.
                    gActiveCAD = CADFacing
                    Select Case udtStyle.FNeckline
                        Case 11, 12
                            'Do Nothing
                        Case 8
                            BackNecklineFacings()
                            CreateBlocks(gActiveCAD)
                            bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                            If bResult Then gbFacingFile = True
                        Case 14
                            BandNeckFacing()
                            CreateBlocks(gActiveCAD)
                            bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                            If bResult Then gbFacingFile = True
                        Case 20, 21
                            If Not (udtStyle.BNeckline = 8) And Not (udtStyle.BNeckline = 9) Then
                                BackNecklineFacings()
                                CreateBlocks(gActiveCAD)
                                bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                If bResult Then gbFacingFile = True
                            End If
                        Case Else
                            If udtStyle.UClosure <> 7 Then '7 = No Fullback Facing
                                DrawFacing()
                                CreateBlocks(gActiveCAD)
                                bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                If bResult Then gbFacingFile = True
                            End If
                    End Select
                    ' reset to Torso Environment
                    giComponentFlag = 1
                    ' Leaves component flag 1 and CADTorso active, as the Top and Dress branches
                    ' do.
                    gActiveCAD = CADTorso
                Case 5 'Jumpsuit
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                    ' A Jumpsuit is handled like a Top for the torso, sleeve, collar and pocket
                    ' units. This branch draws no lower unit and writes no Lower.las.
                    DrawJumpsuit()
                    CreateBlocks(gActiveCAD)
                    bResult = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bResult Then gbTorsoFile = True 'check if there is file for torso unit
                    Select Case udtStyle.SleeveStyle
                        Case 22, 23, 24, 27 '<<v7.0.0 30-663 added 27 raglan sleeve w/ collar
                            gActiveCAD = CADSleeve
                            If udtStyle.SleeveCuff > 0 Then DrawSleeveCuff()
                            CreateBlocks(gActiveCAD)
                            bResult = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                            If bResult Then gbSleeveFile = True
                        Case Else
                            Select Case udtStyleText.UStyle
                                ' The same five sleeveless names as the Dress and Sheath lists;
                                ' any other style, vests and corsets included, reaches DrawSleeve.
                                Case "Halter", "Sundress", "Strapless", "Tie Top", "Jumper"
                                    'Do Nothing
                                Case Else
                                    gActiveCAD = CADSleeve
                                    DrawSleeve()
                                    CreateBlocks(gActiveCAD)
                                    bResult = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                                    If bResult Then gbSleeveFile = True
                            End Select
                    End Select
                    ' Add collar if there
                    If udtStyle.CollarStyle Then
                        ' draw collar and save to Contents\Collar.las
                        gActiveCAD = CADCollar
                        DrawCollar()
                        CreateBlocks(gActiveCAD)
                        bResult = CADCollar.SaveLAS(gsSystemPath & "\Contents\Collar.las")
                        If bResult Then gbCollarFile = True
                    End If
                    If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bResult = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bResult Then gbPocketFile = True
                    End If
                    Select Case udtStyleText.UStyle
                        ' Victorian and Overalls skip the facing unit in a Jumpsuit.
                        Case "Victorian", "Overalls"
                            'Do nothing
                        Case Else
                            'Draw separate Facing Unit <v7.0.0>
                            giComponentFlag = 2
                            gActiveCAD = CADFacing
                            Select Case udtStyle.FNeckline
                                Case 11, 12
                                    'Do Nothing
                                Case 8
                                    BackNecklineFacings()
                                    CreateBlocks(gActiveCAD)
                                    bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                    If bResult Then gbFacingFile = True
                                Case 14
                                    BandNeckFacing()
                                    CreateBlocks(gActiveCAD)
                                    bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                    If bResult Then gbFacingFile = True
                                Case 20, 21
                                    If Not (udtStyle.BNeckline = 8) And Not (udtStyle.BNeckline = 9) Then
                                        BackNecklineFacings()
                                        CreateBlocks(gActiveCAD)
                                        bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                        If bResult Then gbFacingFile = True
                                    End If
                                Case Else
                                    If udtStyle.UClosure <> 7 Then '7 = No Fullback Facing
                                        DrawFacing()
                                        CreateBlocks(gActiveCAD)
                                        bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                        If bResult Then gbFacingFile = True
                                    End If
                            End Select
                    End Select
                    ' Restores the torso environment after the facing step.
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                Case 6 'Pants
                    ' Pants draw straight into the lower unit under component flag 5. No torso,
                    ' sleeve, collar or facing unit is made, so only Lower.las and possibly
                    ' Pocket.las are written.
                    giComponentFlag = 5
                    gActiveCAD = CADLower
                    DrawPants()
                    CreateBlocks(gActiveCAD)
                    bResult = CADLower.SaveLAS(gsSystemPath & "\Contents\Lower.las")
                    If bResult Then gbLowerFile = True
                    If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bResult = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bResult Then gbPocketFile = True
                    End If
                    ' Pants leave CADLower active at the end instead of CADTorso, and component
                    ' flag stays 5; the Skirt branch does the same.
                    gActiveCAD = CADLower
                Case 7 'Sheath
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                    ' A Sheath follows the Dress sleeve and collar rules but draws no lower unit.
                    ' Its sleeveless list holds the same five names as the Dress and Jumpsuit
                    ' lists.
                    DrawSheath()
                    CreateBlocks(gActiveCAD)
                    bResult = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bResult Then gbTorsoFile = True 'check if there is file for torso unit
                    Select Case udtStyle.SleeveStyle
                        Case 22, 23, 24, 27 '<<v7.0.0 30-663 added 27 raglan sleeve w/ collar
                            gActiveCAD = CADSleeve
                            If udtStyle.SleeveCuff > 0 Then DrawSleeveCuff()
                            CreateBlocks(gActiveCAD)
                            bResult = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                            If bResult Then gbSleeveFile = True
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Halter", "Sundress", "Strapless", "Jumper", "Tie Top"
                                    'Do Nothing
                                Case Else
                                    gActiveCAD = CADSleeve
                                    DrawSleeve()
                                    CreateBlocks(gActiveCAD)
                                    bResult = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                                    If bResult Then gbSleeveFile = True
                            End Select
                    End Select
                    ' Add collar if there
                    If udtStyle.CollarStyle Then
                        ' draw collar and save to Contents\Collar.las
                        gActiveCAD = CADCollar
                        DrawCollar()
                        CreateBlocks(gActiveCAD)
                        bResult = CADCollar.SaveLAS(gsSystemPath & "\Contents\Collar.las")
                        If bResult Then gbCollarFile = True
                    End If
                    If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bResult = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bResult Then gbPocketFile = True
                    End If
                    Select Case udtStyleText.UStyle
                        ' Only Victorian skips the facing in a Sheath.
                        Case "Victorian"
                            'Do Nothing
                        Case Else
                            'Draw separate Facing Unit <v7.0.0>
                            giComponentFlag = 2
                            gActiveCAD = CADFacing
                            Select Case udtStyle.FNeckline
                                Case 11, 12
                                    'Do Nothing
                                Case 8
                                    BackNecklineFacings()
                                    CreateBlocks(gActiveCAD)
                                    bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                    If bResult Then gbFacingFile = True
                                Case 14
                                    BandNeckFacing()
                                    CreateBlocks(gActiveCAD)
                                    bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                    If bResult Then gbFacingFile = True
                                Case 20, 21
                                    If Not (udtStyle.BNeckline = 8) And Not (udtStyle.BNeckline = 9) Then
                                        BackNecklineFacings()
                                        CreateBlocks(gActiveCAD)
                                        bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                        If bResult Then gbFacingFile = True
                                    End If
                                Case Else
                                    If udtStyle.UClosure <> 7 Then '7 = No Fullback Facing
                                        DrawFacing()
                                        CreateBlocks(gActiveCAD)
                                        bResult = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                        If bResult Then gbFacingFile = True
                                    End If
                            End Select
                    End Select
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                Case 8 'Skirt
                    ' A Skirt is handled like Pants: lower unit under flag 5, optional pocket, and
                    ' CADLower left active at the end.
                    giComponentFlag = 5
                    gActiveCAD = CADLower
                    DrawSkirt()
                    CreateBlocks(gActiveCAD)
                    bResult = CADLower.SaveLAS(gsSystemPath & "\Contents\Lower.las")
                    If bResult Then gbLowerFile = True
                    If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bResult = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bResult Then gbPocketFile = True
                    End If
                    gActiveCAD = CADLower
                Case 14 'Historical
                    giComponentFlag = 1
                    gActiveCAD = CADTorso
                    ' Historical patterns are chosen by collection name. A name other than the
                    ' four listed draws nothing, and the emptiness checks below then skip both the
                    ' blocks and the save.
                    Select Case udtStyle.CollectionName
                        Case "PMB01-C"
                            DrawPMB01()
                        Case "PMB02-C"
                            DrawPMB02()
                        Case "PMB03-C"
                            DrawPMB03()
                        Case "PMB04-C"
                            DrawPMB04()
                    End Select
                    ' Blocks are built only when the active drawing has content, and the torso
                    ' file is saved only when CADTorso has content, so an empty drawing skips both
                    ' steps.
                    If Not (gActiveCAD.IsDrawingEmpty) Then
                        CreateBlocks(gActiveCAD)
                    End If
                    If Not (CADTorso.IsDrawingEmpty) Then
                        bResult = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    End If
                    ' Unlike every other branch, the flag is assigned outright rather than only
                    ' raised. An empty drawing or a failed save sets gbTorsoFile to False, because
                    ' bResult starts False and stays so when the save is skipped, so OpenStyle
                    ' then skips Torso.las.
                    gbTorsoFile = bResult
                    gActiveCAD = CADTorso
                Case Else
                    'Nothing
            End Select

        Catch ex As Exception
            ' Reports the exception with this method's name and does not rethrow it. The caller
            ' cannot learn from the call itself that drawing stopped part way; only the gb*File
            ' flags show which units were saved.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds CADAll from the unit files CreatePatternFiles wrote, laying them out left to right
    ''' in a fixed order: torso, sleeve, collar, lower, pocket, facing (for accessories: torso, then
    ''' pocket). Before each merge it measures what is already merged and places the new file 1.0 to
    ''' the right of the reported X. Which files are merged depends entirely on the gb*File flags,
    ''' so the flags and files must come from the same garment type.
    ''' </summary>
    Friend Sub OpenStyle()
        Dim bResult As Boolean = False
        Dim sWork As String = ""
        ' dPoint3 carries the merge position. Only its X is ever assigned, so every piece is
        ' merged at the Y value dPoint3 starts with.
        Dim dPoint1, dPoint3 As Point2d
        Dim dExtents As Point2d

        Try
            ' gActiveCAD is pointed at CADAll so routines that work on the active drawing act on
            ' the combined one. The clear removes any earlier combination, so the merges start
            ' from an empty drawing.
            gActiveCAD = CADAll

            ' Start with a clean drawing
            gActiveCAD.ClearDrawing()

            Select Case giGarmentType
                ' Accessories merge Torso.las without checking gbTorsoFile, then the pocket file
                ' if its flag is set. No other unit file is read for this type.
                Case 9
                    ' Need to merge in torso
                    If Not (CADAll.IsDrawingEmpty) Then

                        ' The select, zoom and read steps must stay in this order:
                        ' GetCurrentZoomBP reads the zoom that ZoomSelectedTool has just set
                        ' around the selected pieces.
                        bResult = CADAll.SelectAll()

                        CADAll.ZoomSelectedTool()

                        GetCurrentZoomBP(dPoint1, dExtents)

                        ' Worked example: if the reported extents X is 24.5, dPoint3.X becomes
                        ' 25.5 and the next file is merged at X 25.5, leaving a gap of 1.0 to the
                        ' right of what is already placed.
                        dExtents.X = dExtents.X + 1.0
                        dPoint3.X = dExtents.X

                    End If

                    ' When the drawing is empty, the measuring step is skipped and dPoint3.X keeps
                    ' its earlier value, which for the first piece is its initial value.
                    sWork = gsSystemPath & "\Contents\Torso.las"
                    CADAll.MergeDXFWithPoint(sWork, dPoint3.X, dPoint3.Y)

                    If gbPocketFile Then
                        ' add pocket to current drawing
                        '               shift right valud of extents of current
                        If Not (CADAll.IsDrawingEmpty) Then

                            bResult = CADAll.SelectAll()

                            CADAll.ZoomSelectedTool()

                            GetCurrentZoomBP(dPoint1, dExtents)

                            dExtents.X = dExtents.X + 1.0
                            dPoint3.X = dExtents.X

                        End If

                        sWork = gsSystemPath & "\Contents\Pocket.las"
                        CADAll.MergeDXFWithPoint(sWork, dPoint3.X, dPoint3.Y)
                    End If
                Case Else
                    ' Every unit below follows the same pattern, guarded by its flag: measure what
                    ' is already merged, then merge the file 1.0 further right. A unit whose flag
                    ' is False is skipped and leaves no gap.
                    If gbTorsoFile Then
                        ' Need to merge in torso
                        If Not (CADAll.IsDrawingEmpty) Then

                            bResult = CADAll.SelectAll()

                            CADAll.ZoomSelectedTool()

                            GetCurrentZoomBP(dPoint1, dExtents)

                            dExtents.X = dExtents.X + 1.0
                            dPoint3.X = dExtents.X

                        End If

                        sWork = gsSystemPath & "\Contents\Torso.las"
                        CADAll.MergeDXFWithPoint(sWork, dPoint3.X, dPoint3.Y)
                    End If

                    ' Clears the selection made for measuring, so the next unit starts with
                    ' nothing selected; the same call follows every unit.
                    bResult = CADAll.DeSelectAll()

                    If gbSleeveFile Then
                        ' Merge in sleeve
                        If Not (CADAll.IsDrawingEmpty) Then

                            bResult = CADAll.SelectAll()

                            CADAll.ZoomSelectedTool()

                            GetCurrentZoomBP(dPoint1, dExtents)

                            dExtents.X = dExtents.X + 1.0
                            dPoint3.X = dExtents.X

                        End If

                        sWork = gsSystemPath & "\Contents\Sleeve.las"
                        ' The sleeve is merged to the right of the torso, or at the starting X
                        ' when no torso was merged.
                        CADAll.MergeDXFWithPoint(sWork, dPoint3.X, dPoint3.Y)
                    End If

                    bResult = CADAll.DeSelectAll()

                    If gbCollarFile Then
                        ' add collar to current drawing
                        '               shift left value < minx of existing, shift right value > max x of existing

                        If Not (CADAll.IsDrawingEmpty) Then

                            bResult = CADAll.SelectAll()

                            CADAll.ZoomSelectedTool()

                            GetCurrentZoomBP(dPoint1, dExtents)

                            ' The collar is placed to the right like every other unit; only the X
                            ' to the right of the existing pieces is computed here.
                            dExtents.X = dExtents.X + 1.0
                            'need move to the position anyway as show current extends
                            dPoint3.X = dExtents.X

                        End If

                        sWork = gsSystemPath & "\Contents\Collar.las"
                        CADAll.MergeDXFWithPoint(sWork, dPoint3.X, dPoint3.Y)
                    End If

                    bResult = CADAll.DeSelectAll()

                    ' The lower unit comes after the collar, so in a Dress the skirt sits to the
                    ' right of the bodice, sleeve and collar.
                    If gbLowerFile Then
                        ' add skirt/pants to current drawing
                        '               shift right valud of extents of current

                        If Not (CADAll.IsDrawingEmpty) Then

                            bResult = CADAll.SelectAll()

                            CADAll.ZoomSelectedTool()

                            GetCurrentZoomBP(dPoint1, dExtents)

                            dExtents.X = dExtents.X + 1.0
                            dPoint3.X = dExtents.X

                        End If

                        sWork = gsSystemPath & "\Contents\Lower.las"

                        CADAll.MergeDXFWithPoint(sWork, dPoint3.X, dPoint3.Y)
                    End If

                    bResult = CADAll.DeSelectAll()

                    ' Pockets are merged after the lower unit, so in Pants and Skirts they sit
                    ' right of the lower pieces.
                    If gbPocketFile Then
                        ' add pocket to current drawing
                        '               shift right valud of extents of current
                        If Not (CADAll.IsDrawingEmpty) Then

                            bResult = CADAll.SelectAll()

                            CADAll.ZoomSelectedTool()

                            GetCurrentZoomBP(dPoint1, dExtents)

                            dExtents.X = dExtents.X + 1.0
                            dPoint3.X = dExtents.X

                        End If

                        sWork = gsSystemPath & "\Contents\Pocket.las"
                        CADAll.MergeDXFWithPoint(sWork, dPoint3.X, dPoint3.Y)
                    End If

                    bResult = CADAll.DeSelectAll()

                    ' The facing is merged last and ends up furthest right.
                    If gbFacingFile Then
                        ' add facing to current drawing
                        ' Facing.las 
                        If Not (CADAll.IsDrawingEmpty) Then

                            bResult = CADAll.SelectAll()
                            CADAll.ZoomSelectedTool()
                            GetCurrentZoomBP(dPoint1, dExtents)
                            dExtents.X = dExtents.X + 1.0
                            dPoint3.X = dExtents.X

                        End If

                        sWork = gsSystemPath & "\Contents\Facing.las"

                        CADAll.MergeDXFWithPoint(sWork, dPoint3.X, dPoint3.Y)
                    End If

            End Select

            ' Leaves the combined drawing with nothing selected before the final layout steps.
            bResult = CADAll.DeSelectAll()

            ' Symbol spreading with the value 2.0 runs only in release mode, and only after every
            ' piece is merged, so it works on the whole layout.
            If gbReleaseMode Then CADAll.NonOverlapSymbols(2.0)

            'Turn back on fine for better results in zooming
            CADAll.ZoomAllTool()

            ' KillTempFiles is called last, after every merge has read its Contents file. It is
            ' skipped if any earlier step throws.
            KillTempFiles()


        Catch ex As Exception
            ' A failed merge is reported here, and the pieces after it, the final zoom and the
            ' temp-file cleanup are all skipped.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the three CAD controls for a garment type. CAD1 gets display settings only, while
    ''' CAD2 and CAD3 are emptied and then loaded with the same symbol definition files, chosen by
    ''' giGarmentType. The matching Get...Drawing routine is called after the libraries load, so the
    ''' symbols are in place before it runs.
    ''' </summary>
    Friend Sub LoadDrawingSymbolFiles()
        Dim sSpecSymbols As String = ""
        Dim bLoadStatus As Boolean = False

        Try
            '**************************************************************************************
            'This routine is called by LoadSpec, DistributeSizes and ChangeGarmentType
            '**************************************************************************************

            'Could incorporate this into an event triggered by picking the garment type other than Sloper
            CAD1.SetTextHeight(-1, udtText.TextHeight)
            ' CAD1 is configured but never cleared or loaded here, so whatever it holds survives a
            ' garment type change.
            CAD1.SetConstructionPoint(False)
            CAD1.SetPreviewMode(True)
            CAD1.ShowScrollBars(False)
            CAD1.SetHandlePoint(False)

            ' CAD2 and CAD3 are cleared before purging and unloading, so no drawn content still
            ' refers to the old definitions when the unused ones are dropped. The new garment
            ' type's symbols then load into controls that hold none of the previous drawing.
            CAD2.ClearDrawing()
            CAD2.PurgeErased()
            CAD2.UnloadUnusedSymbolDefinitions()
            CAD2.SetConstructionPoint(False)

            CAD3.ClearDrawing()
            CAD3.PurgeErased()
            CAD3.UnloadUnusedSymbolDefinitions()
            CAD3.SetConstructionPoint(False)

            ' The same display settings CAD1 received are applied after the clear, so all three
            ' controls match.
            CAD2.SetTextHeight(-1, udtText.TextHeight)
            CAD2.SetConstructionPoint(False)
            CAD2.SetPreviewMode(True)
            CAD2.ShowScrollBars(False)
            CAD2.SetHandlePoint(False)

            CAD3.SetTextHeight(-1, udtText.TextHeight)
            CAD3.SetConstructionPoint(False)
            CAD3.SetPreviewMode(True)
            CAD3.ShowScrollBars(False)
            CAD3.SetHandlePoint(False)


            ' Every symbol file is loaded into both CAD2 and CAD3, so the two controls carry
            ' identical definitions. gsDrawingsPath is joined to the file name with no separator,
            ' so it must already end with one, while gsSystemPath elsewhere is always joined with
            ' a leading backslash.
            Select Case giGarmentType
                Case 9
                    sSpecSymbols = gsDrawingsPath & "BoutiqueAccessories.las"
                    ' bLoadStatus is overwritten by each load and not tested, so a missing or
                    ' unreadable symbol file does not stop the routine; the next load and the
                    ' drawing call still run.
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)
                    GetAccessoriesDrawing()
                Case 1 'Sloper
                    ' The sloper needs only its own symbol file.
                    sSpecSymbols = gsDrawingsPath & "SloperSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    'Call routine to open drawing file
                    GetSloperDrawing()

                Case 2 'Top
                    ' Tops, Dresses and Sheaths load the same twelve libraries in the same order:
                    ' top, dart, neckline, the three collar families, sleeve, cuff, pocket, skirt,
                    ' hemline and side seam.
                    sSpecSymbols = gsDrawingsPath & "TopSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "DartSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "NecklineSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)


                    sSpecSymbols = gsDrawingsPath & "CollarSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "RaglanCollarSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "LapelCollarSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SleeveSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SleeveCuffSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "PocketSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SkirtSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "HemlineSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SideseamSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    'Call routine to open drawing file
                    GetBlouseDrawing()

                Case 3 'Dress
                    sSpecSymbols = gsDrawingsPath & "TopSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "DartSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "NecklineSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)


                    sSpecSymbols = gsDrawingsPath & "CollarSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "RaglanCollarSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "LapelCollarSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SleeveSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SleeveCuffSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "PocketSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SkirtSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "HemlineSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SideseamSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    'Call routine to open drawing file
                    GetDressDrawing()
                Case 4 'Jacket
                    ' Jackets load the same libraries as Tops before opening the jacket drawing.
                    sSpecSymbols = gsDrawingsPath & "TopSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "DartSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "NecklineSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)


                    sSpecSymbols = gsDrawingsPath & "CollarSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "RaglanCollarSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "LapelCollarSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SleeveSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SleeveCuffSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "PocketSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SkirtSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "HemlineSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SideseamSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SideseamSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)
                    'Call routine to open drawing file
                    GetJacketDrawing()

                Case 5 'Jumpsuit
                    ' Jumpsuits combine top and pant libraries. The pant symbols and pant hemlines
                    ' take the place of the skirt and hemline files, and side seams come last.
                    sSpecSymbols = gsDrawingsPath & "TopSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "DartSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "PantSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "PantHemlines.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)


                    sSpecSymbols = gsDrawingsPath & "NecklineSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)


                    sSpecSymbols = gsDrawingsPath & "CollarSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "RaglanCollarSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "LapelCollarSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SleeveSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SleeveCuffSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "PocketSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SideseamSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)


                    'Call routine to open drawing file
                    GetJumpsuitDrawing()
                Case 6 'Pants
                    ' Pants load only pant, dart, pant hemline and pocket symbols, matching the
                    ' lower and pocket units that CreatePatternFiles draws for them.
                    sSpecSymbols = gsDrawingsPath & "PantSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "DartSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "PantHemlines.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "PocketSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    'Call routine to open drawing file
                    GetPantsDrawing()
                Case 7 'Sheath
                    sSpecSymbols = gsDrawingsPath & "TopSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "DartSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "NecklineSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "CollarSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "RaglanCollarSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "LapelCollarSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)


                    sSpecSymbols = gsDrawingsPath & "SleeveSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SleeveCuffSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "PocketSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SkirtSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "HemlineSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SideseamSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    'Call routine to open drawing file
                    GetSheathDrawing()
                Case 8 'Skirt
                    ' Skirts load skirt, dart, hemline, pocket and side seam symbols, with no
                    ' torso, sleeve or collar libraries.
                    sSpecSymbols = gsDrawingsPath & "SkirtSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "DartSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "HemlineSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "PocketSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "SideseamSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    'Call routine to open drawing file
                    GetSkirtDrawing()

                Case 14 'Historic
                    ' Historic types read from the Historic subfolder of the drawings path. These
                    ' files share names with the standard libraries but are separate files.
                    sSpecSymbols = gsDrawingsPath & "Historic\TopSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "Historic\FoundationSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "Historic\DartSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "Historic\NecklineSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "Historic\SleeveSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "Historic\SkirtSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    sSpecSymbols = gsDrawingsPath & "Historic\HemlineSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    ' AccessoriesSymbols is loaded into CAD2 and CAD3.
                    sSpecSymbols = gsDrawingsPath & "Historic\AccessoriesSymbols.las"
                    bLoadStatus = CAD2.LoadDXFDefs(sSpecSymbols)
                    bLoadStatus = CAD3.LoadDXFDefs(sSpecSymbols)

                    ' A collection name outside the four listed loads all the historic symbols but
                    ' opens no drawing.
                    Select Case udtStyle.CollectionName
                        Case "PMB01-C"
                            GetPMB01Drawing()
                        Case "PMB02-C"
                            GetPMB02Drawing()
                        Case "PMB03-C"
                            GetPMB03Drawing()
                        Case "PMB04-C"
                            GetPMB04Drawing()
                    End Select


                Case Else
                    'Nothing
            End Select

        Catch ex As Exception
            ' A failed load or drawing call is reported here, and the rest of the loads and the
            ' drawing call are skipped.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub


    '<v7.0.0>
    Friend Sub PrintStyle()
        ' Builds the print help page, may show the no-seam reminder, and in retail mode saves the
        ' combined drawing to a temporary .pat file named after the style. It then configures
        ' frmPrint.CADAll's print settings, prints, and deletes the temporary file.
        Dim bResult As Boolean = False
        Dim sPrintFileName As String = ""

        Try

            'Print file name
            'This builds the help file used for a resume of the paper print run
            Call GeneratePrintScreenHelpHTML()
            ' The reminder is shown only when SeamAll is 0 and the PrintNoSeams reminder is on;
            ' otherwise iResponse is preset to vbCancel. Printing goes ahead only when iResponse
            ' equals vbCancel, so on the reminder path it depends on the reminder returning
            ' vbCancel, and any other answer stops the print.
            If udtSetting.SeamAll = 0 And udtReminders.PrintNoSeams Then
                udtReminders.Reminder = 4
                iResponse = Reminders(2)
            Else
                iResponse = vbCancel
            End If

            'This makes the paper print of the garmetn and blocks
            If gbRetailMode Then
                If iResponse = vbCancel Then
                    ' An empty drawing prints with an empty file name instead of a saved .pat, and
                    ' the Kill at the end is then skipped.
                    If Not frmPrint.CADAll.IsDrawingEmpty Then
                        'This is used when creating RSF table to collect patetern name & date & print size
                        sPrintFileName = gsSystemPath & "\Contents\" & udtStyle.StyleName & ".pat"
                        ' The style name goes into the file name unchanged, and the file sits in
                        ' Contents next to the unit files.
                        bResult = frmPrint.CADAll.SaveLAS(sPrintFileName)
                    Else
                        sPrintFileName = ""
                    End If

                    ' The print scale is forced to 0 on every print, overriding whatever udtPrint
                    ' held, and that forced value is what SetPrintScale receives.
                    udtPrint.PrintScale = 0
                    ' The help page built by GeneratePrintScreenHelpHTML at the top of this method
                    ' is handed over here, together with the folder used for reprints.
                    frmPrint.CADAll.SetPrintHelpFile(gsPrintHelpHTML)
                    frmPrint.CADAll.SetRestorePrintFolder(gsReprintPath)

                    frmPrint.CADAll.SetPrintScale(udtPrint.PrintScale)
                    frmPrint.CADAll.SetPrintAllToBlack(udtPrint.AllToBlack)
                    frmPrint.CADAll.SetPrintLineWidth(udtPrint.LineWidth)
                    frmPrint.CADAll.SetPrintSetup(True)
                    frmPrint.CADAll.EnablePrintScale(True)
                    frmPrint.CADAll.EnableTileSelect(True)
                    frmPrint.CADAll.EnablePieceSelect(True)

                    ' With reference marks turned off, -1 is sent in place of a mark style.
                    If udtPrint.PrintMarks Then
                        frmPrint.CADAll.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                    Else
                        frmPrint.CADAll.SetPrintReferenceMarkStyle(-1)
                    End If

                    ' PrintFile gets the .pat path, or an empty name when nothing was saved.
                    frmPrint.CADAll.PrintFile(sPrintFileName)
                End If

            End If

            ' Deletes the temporary .pat file after printing. If SaveLAS did not actually create
            ' it, Kill raises, and the error is reported through GeneralError like any other.
            If sPrintFileName <> "" Then Kill(sPrintFileName)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints an existing file again with the stored print settings, in reprint mode. The caller
    ''' supplies the file name, and this routine does not delete it. Settings match PrintStyle,
    ''' except that no help page is set and reprint mode is switched on.
    ''' </summary>
    Friend Sub RePrintStyle(sPrintFileName As String)

        Try

            ' The scale is reset to 0 even when the check below fails and nothing prints.
            udtPrint.PrintScale = 0

            ' Reprinting needs both retail mode and the VELROVEX module. No print help file is set on
            ' this path.
            If gbRetailMode And udtModules.VELROVEX Then
                frmPrint.CADAll.SetRestorePrintFolder(gsReprintPath)
                frmPrint.CADAll.SetPrintScale(udtPrint.PrintScale)
                frmPrint.CADAll.SetPrintAllToBlack(udtPrint.AllToBlack)
                frmPrint.CADAll.SetPrintLineWidth(udtPrint.LineWidth)
                frmPrint.CADAll.SetPrintSetup(True)
                frmPrint.CADAll.EnablePrintScale(True)
                frmPrint.CADAll.EnableTileSelect(True)
                frmPrint.CADAll.EnablePieceSelect(True)
                If udtPrint.PrintMarks Then
                    frmPrint.CADAll.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                Else
                    frmPrint.CADAll.SetPrintReferenceMarkStyle(-1)
                End If
                ' Reprint mode is switched on just before PrintFile and is not switched off again
                ' here.
                frmPrint.CADAll.SetReprint(True)
                frmPrint.CADAll.PrintFile(sPrintFileName)
            End If

            ' Temporary files are cleared whether or not anything was printed, unless an exception
            ' is thrown first.
            KillTempFiles()

        Catch ex As Exception
            ' A failure in any print setting call skips both the print and the temp-file cleanup,
            ' and is reported here.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Module
