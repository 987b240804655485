''' <summary>
''' Draws infant pattern pieces on the shared CAD canvas, choosing routines from the style settings
''' held in global structures. Each entry point hides the canvas and draws the pieces for the
''' current selection. Garment, collar and sleeve drawing each clear the canvas first. Multi-piece
''' styles call several routines in a row onto the same drawing. The canvas is shown again
''' afterwards only when InterfaceStyle is 1 or the program is not in release mode. Sleeve drawing
''' passes on to cuff drawing, which does not clear, so cuffs land on the sleeve drawing.
''' </summary>
Module modInfantPatterns
#Region "Routines used in drawing an infant pattern."
    ''' <summary>
    ''' Chooses the garment by its upper style name, then adds hem pieces. An unmatched name draws
    ''' no garment but still reaches the hem step.
    ''' </summary>
    Friend Sub DrawInfants()
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()
        '
        Select Case udtStyleText.UStyle
            Case "Shirt", "Tee Shirt", "Tank", "Sweatshirt"
                Call InfantBlouseFront()
            Case "Raglan"
                Call InfantRaglanFront()
            Case "Kimono"
                Call InfantDolmanFront()
            Case "One Piece Dress"
                Call InfantBlouseFront()
            Case "Two Piece Dress"
                Call InfantBlouseFront()
                ' The lower style is read only for a two piece dress. Any value other than
                ' Gathered or Circle adds no skirt.
                Select Case udtStyleText.LStyle
                    Case "Gathered"
                        Call InfantGatheredSkirt()
                    Case "Circle"
                        Call InfantCircleSkirt()
                End Select
            Case "Yoked Dress"
                Call InfantBlouseFront()
            Case "Sundress"
                Call InfantSundressFront()
            Case "Skirt"
                Call InfantGatheredSkirt()
            Case "Pants"
                Call InfantSweatPants()
            Case "Bloomers"
                Call InfantPantaloons()
            ' Playsuit, Overalls and Sleeper each draw three pieces in order onto one cleared
            ' drawing, with no clearing between them.
            Case "Playsuit"
                Call InfantSundressFront()
                Call InfantCoverallSlacks()
                Call InfantCoverallSlacksBack()
            Case "Overalls"
                Call InfantOverall()
                Call InfantCoverallSlacks()
                Call InfantCoverallSlacksBack()
            Case "Panel Pants"
                Call InfantPanelPants()
            Case "Sleeper"
                Call InfantRaglanFront()
                Call InfantCoverallSlacks()
                Call InfantCoverallSlacksBack()
            Case "Bunting"
                Call BuntingFront()
            Case "Cape"
                Call InfantCape()
            Case "Shrug"
                Call InfantShrugFront()
            Case "Crawler"
                Call InfantBlouseFront()
        End Select
        '
        If udtStyle.HemlineTreatment > 0 Then
            ' The ruffle length is the full hem, front plus back; for example, a front of 10 and a
            ' back of 12 give 22. It is set for every positive treatment, including ribbing and
            ' footies.
            gdRuffleLength = gdFHemline + gdBHemline
            Select Case udtStyle.HemlineTreatment
                Case 1      'Straight
                    Call StraightRuffles(udtSetting.RuffleWidth)
                Case 2      'Circular
                    Call CircularRuffles(udtSetting.RuffleWidth)
                Case 8      'Ribbing
                    Call RibbingHem()
                Case 12      'footies
                    Call FootiesFront()
            End Select
        End If
        '
        If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then
            gActiveCAD.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Chooses the collar by its numeric style code after clearing the canvas. A code not listed
    ''' also leaves an empty drawing.
    ''' </summary>
    Friend Sub DrawInfantCollar()
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()
        '
        Select Case udtStyle.CollarStyle
            Case 2      'Shirt Collar
                Call ShirtCollar()
            Case 5      'Standup
                Call CollarStand()
            Case 8      'Knit band short version is infant/to size 4
                Call KnitBand()
            Case 35      'Gathered
                Call GatheredCollar()
            Case 9      'Turtleneck
                Call TurtleNeckCollar()
            Case 29      'Ribbing collar
                Call RibbingCollar()
            Case 12      'Ruffle
                Call RuffleCollar()
            Case 22      'Flounce
                Call FlounceCollar()
            Case 13     'Flat Collar
                Call FlatCollar()
            Case 14     'Peterpan
                Call PeterPanCollar()
            Case 15      'Square
                Call SquareCollar()
            Case 16     'Fitted hood
                Call InfantFittedHood()
            Case 19      'Sailor Collar
                Call SailorCollar()
            ' These codes have no collar routine, so selecting one leaves the canvas cleared and
            ' empty.
            Case 0      'Jump Suit
            Case 1      'sundress
            Case 3      'hood & hem Band
            Case 4      'cowl
            Case 6      'zipper opening
            Case 7      'frog closure
            Case 10      'one piece hood
            Case 11      'two piece hood
            Case 17     'sweetheart
            Case 18      'Perkins Collar
            Case 20      'ribbing collar 370-73
            Case 21      'dolman, kimono, Bunting
        End Select
        '
        If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then
            gActiveCAD.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Chooses the sleeve by its numeric code after clearing the canvas, then passes on to cuffs.
    ''' </summary>
    Friend Sub DrawInfantSleeve()
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()
        '
        Select Case udtStyle.SleeveStyle
            Case 2      'Fitted
                Call FittedSleeve()
            Case 4      'petal
                Call PetalSleeve()
            Case 7      'short
                Call CapSleeve()
            Case 8      'puff
                Call PuffSleeve()
            Case 13      'off circle top
                Call OffsetCircleSleeve()
            Case 28      'half circle
                Call HalfCircleSleeve()
            Case 24      'fit flare
                Call FitFlareSleeve()
            Case 41      'oversized
                Call OversizedSleeve()
            ' Raglan sleeves come from the infant raglan front routine, so this drawing holds that
            ' front piece. For a Sleeper it also adds both slacks pieces.
            Case 30      'raglan
                Call InfantRaglanFront()
                Select Case udtStyleText.UStyle
                    Case "Sleeper"
                        Call InfantCoverallSlacks()
                        Call InfantCoverallSlacksBack()
                End Select
            ' Code 31 draws only for Shrug or Kimono upper styles. Any other style leaves the
            ' drawing empty.
            Case 31     'dolman & shrug
                Select Case udtStyleText.UStyle
                    Case "Shrug"
                        Call InfantShrugFront()
                    Case "Kimono"
                        Call InfantDolmanFront()
                End Select
            Case 25      'Ruffle Sleeve
                Call RuffleSleeve()
            ' Straight sleeves have no routine here, so code 1 leaves the canvas cleared and
            ' empty.
            Case 1      'straight
        End Select
        '
        If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then
            gActiveCAD.Visible = True
        End If
        '
        If udtStyle.SleeveCuff > 0 Then
            Call DrawInfantSleeveCuffs()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other entry points this does not clear the canvas, so called alone it draws over
    ''' whatever is already there. Unlisted cuff codes add nothing.
    ''' </summary>
    Friend Sub DrawInfantSleeveCuffs()
        gActiveCAD.Visible = False
        '
        Select Case udtStyle.SleeveCuff
            Case 1      'barrel
                Call BarrelCuff()
            Case 3      'Knit cuff
                Call KnitCuff()
            Case 5      'flounce
                Call FlounceCuff()
            Case 10      'handkerchief
                Call HandkerchiefCuff()
            Case 8      'gather
                Call RibbingCuff()
            Case 20      'Mitten
                Call Mittens()
        End Select
        '
        If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then
            gActiveCAD.Visible = True
        End If
    End Sub
#End Region
End Module
