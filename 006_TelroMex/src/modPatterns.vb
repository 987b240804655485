' Drafts the basic sloper pieces for the selected style on the active CAD drawing, with one
' routine each for women, men and children. Each routine hides and clears the drawing, then picks
' the drafting routines for udtStyleText.UStyle. Multi-piece styles then call SeparatePieces with
' a piece number and an offset point. The drawing is then shown and zoomed to fit. The women's and
' children's routines reset gdCbIndent before drafting, and their Leotard case sets it to 1. A
' style name matching no case leaves an empty drawing.
Imports CADEngineCameo
Imports Sys = System.Windows.Forms
Imports DevExpress.XtraRichEdit
Module modPatterns

    ''' <summary>
    ''' Resets both body-side globals and gdCbIndent and sets gdBodyWidth before any drafting
    ''' routine runs.
    ''' </summary>
    Friend Sub DrawWomenSlopers()
        ' Load and display new pattern

        giFBodySide = 0
        giBBodySide = 0

        ' The drawing stays hidden while pieces are drafted and is shown and zoomed to fit only
        ' after the Select Case finishes.
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()
        ' Half of chest circumference plus ease: a chest of 36 with 4 of ease gives a body width
        ' of 20.
        gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2
        gdCbIndent = 0

        Dim Pt1 As Point2d


        Select Case udtStyleText.UStyle
            Case Is = "Sheath"
                SheathFront()
                SheathBack()
                FittedSleeve()
                Pt1.X = 15
                Pt1.Y = -5
                SeparatePieces(34, Pt1)
            Case Is = "Dress"
                SheathFront()
                SheathBack()
                FittedSleeve()
                StraightDartedSkirtFront()
                StraightDartedSkirtBack()
                Pt1.X = 15
                Pt1.Y = -5
                SeparatePieces(34, Pt1)
                Pt1.X = 0
                ' Pieces 8 and 9 each get the same downward offset of finished length plus 5; a
                ' FinLength of 24 gives Y = -29.
                Pt1.Y = -(udtSetting.FinLength + 5)
                SeparatePieces(8, Pt1)
                Pt1.X = 0
                Pt1.Y = -(udtSetting.FinLength + 5)
                SeparatePieces(9, Pt1)

            Case Is = "Princess Sheath"
                SheathShoulderPrincessFront()
                SheathShoulderPrincessBack()
                FittedSleeve()
                Pt1.X = 15
                Pt1.Y = -5
                SeparatePieces(34, Pt1)
            Case Is = "Strapless Sheath"
                ' Strapless Sheath, Bra and Corset each run a single drafting routine with no
                ' SeparatePieces call.
                StraplessSheathStraightFront()
            Case Is = "Slacks"
                DartedSlacks()
                DartedSlacksBack()
                PantWaistband()
            Case Is = "Skirt"
                StraightDartedSkirtFront()
                StraightDartedSkirtBack()
                PantWaistband()
            Case Is = "Knit Sheath"
                KnitSheathFront()
                KnitSheathBack()
                FittedSleeve()
                Pt1.X = 15
                Pt1.Y = -5
                SeparatePieces(34, Pt1)
            Case Is = "Knit Pants"
                SlacksFront()
                SlacksBack()
            Case Is = "Knit Skirt"
                StraightSkirtFront()
                StraightSkirtBack()
            Case Is = "Leotard"
                ' Leotard is the only women's style that sets gdCbIndent to 1, and it does so
                ' before the knit sheath front and back are drafted; all other styles keep the 0
                ' set above.
                gdCbIndent = 1
                KnitSheathFront()
                KnitSheathBack()
                FittedSleeve()
                Pt1.X = 15
                Pt1.Y = -5
                SeparatePieces(34, Pt1)
            Case Is = "Bodysuit"
                KnitSheathFront()
                KnitSheathBack()
                FittedSleeve()
                SlacksFront()
                SlacksBack()
                Pt1.X = 15
                Pt1.Y = -5
                SeparatePieces(34, Pt1)
            Case Is = "Bra"
                ' Every bra option in udtStyle is forced to 1 before UnderwireBraBase runs,
                ' replacing whatever values it held.
                With udtStyle
                    .LowerBraBand = 1
                    .BraClosure = 1
                    .BraCupCut = 1
                    .StrapStyle = 1
                    .NumCupSeams = 1
                    .UCupStyle = 1
                    .BraBackStyle = 1
                End With
                UnderwireBraBase()
            Case Is = "Corset"
                CorsetStraightFront()
        End Select

        gActiveCAD.Visible = True
        gActiveCAD.ZoomAllTool()

    End Sub

    ''' <summary>
    ''' Unlike the women's routine, this neither resets the body-side globals nor sets gdBodyWidth.
    ''' It sets gdCbIndent only in the Leotard case, so the other styles draft with whatever values
    ''' those globals already hold. Shirt, Leotard and Jumpsuit use an offset of 12, -4 rather than
    ''' 15, -5.
    ''' </summary>
    Friend Sub DrawMenSlopers()
        ' Load and display new pattern

        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()
        Dim Pt1 As Point2d

        Select Case udtStyleText.UStyle


            Case Is = "Shirt"
                modClassicShirtStyles.ClassicShirtFront()
                modClassicShirtStyles.ClassicShirtBack()
                FittedSleeve()
                Pt1.X = 12
                Pt1.Y = -4
                SeparatePieces(34, Pt1)

            Case Is = "Slacks"
                DartedSlacks()
                DartedSlacksBack()
                PantWaistband()
            Case Is = "Knit Shirt"
                MensKnitShirtFront()
                MensKnitShirtBack()
                FittedSleeve()
                Pt1.X = 15
                Pt1.Y = -5
                SeparatePieces(34, Pt1)
            Case Is = "Knit Pants"
                SlacksFront()
                SlacksBack()

            Case Is = "Leotard"
                gdCbIndent = 0
                MensKnitShirtFront()
                MensKnitShirtBack()
                FittedSleeve()
                Pt1.X = 12
                Pt1.Y = -4
                SeparatePieces(34, Pt1)

            Case Is = "Jumpsuit"
                modClassicShirtStyles.ClassicShirtFront()
                modClassicShirtStyles.ClassicShirtBack()
                FittedSleeve()
                JumpsuitSlacks()
                JumpsuitSlacksBack()
                Pt1.X = 12
                Pt1.Y = -4
                SeparatePieces(34, Pt1)



        End Select


        gActiveCAD.Visible = True
        gActiveCAD.ZoomAllTool()
    End Sub

    ''' <summary>
    ''' Resets gdCbIndent to 0 like the women's routine but leaves the body-side globals and
    ''' gdBodyWidth as they are. Its Dress case drafts with DressFront and DressBack and otherwise
    ''' follows the women's Dress layout.
    ''' </summary>
    Friend Sub DrawChildrenSlopers()
        ' Load and display new pattern

        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()
        gdCbIndent = 0
        Dim Pt3 As Point2d

        Select Case udtStyleText.UStyle

            Case Is = "Top"
                modClassicShirtStyles.ClassicShirtFront()
                modClassicShirtStyles.ClassicShirtBack()
                FittedSleeve()
                Pt3.X = 12
                Pt3.Y = -4
                SeparatePieces(34, Pt3)

            Case Is = "Dress"
                DressFront()
                DressBack()
                FittedSleeve()
                StraightDartedSkirtFront()
                StraightDartedSkirtBack()

                Pt3.X = 15
                Pt3.Y = -5
                SeparatePieces(34, Pt3)
                Pt3.X = 0
                Pt3.Y = -(udtSetting.FinLength + 5)
                SeparatePieces(8, Pt3)
                Pt3.X = 0
                Pt3.Y = -(udtSetting.FinLength + 5)
                SeparatePieces(9, Pt3)

            Case Is = "Skirt"
                StraightDartedSkirtFront()
                StraightDartedSkirtBack()
                PantWaistband()
            Case Is = "Slacks"
                DartedSlacks()
                DartedSlacksBack()
                PantWaistband()
            Case Is = "Knit Shirt"
                KnitSheathFront()
                KnitSheathBack()
                FittedSleeve()
                Pt3.X = 15
                Pt3.Y = -5
                SeparatePieces(34, Pt3)
            Case Is = "Knit Pants"
                SlacksFront()
                SlacksBack()
            Case Is = "Knit Skirt"
                StraightSkirtFront()
                StraightSkirtBack()
            Case Is = "Leotard"
                gdCbIndent = 1
                KnitSheathFront()
                KnitSheathBack()
                FittedSleeve()
                Pt3.X = 15
                Pt3.Y = -5
                SeparatePieces(34, Pt3)
            Case Is = "Bodysuit"
                KnitSheathFront()
                KnitSheathBack()
                FittedSleeve()
                SlacksFront()
                SlacksBack()
                Pt3.X = 15
                Pt3.Y = -5
                SeparatePieces(34, Pt3)

        End Select


        gActiveCAD.Visible = True
        gActiveCAD.ZoomAllTool()

    End Sub

End Module
