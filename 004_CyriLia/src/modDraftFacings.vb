Option Strict Off
Option Explicit On
Imports System.Drawing

''' <summary>
''' Facings the pattern screens call by name. BoundArmholeFacing is the armhole binding of 005's
''' modArmholeFacings, drawn on the sleeve layer the sleeve routines leave it beside.
''' </summary>
Module modDraftFacings

    Private dpP0 As Point2d, dpP1 As Point2d

    ''' <summary>
    ''' Draws the armhole binding as a strip 1 wide, running from Y 0 up to the combined front and
    ''' back armhole length the bodice draft left in gdFArmLength and gdBArmLength, cut on the bias.
    ''' </summary>
    Friend Sub BoundArmholeFacing()
        gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 1 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = gdFArmLength + gdBArmLength
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = gdFArmLength + gdBArmLength
        dpP1.X = 1 : dpP1.Y = gdFArmLength + gdBArmLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = 1 : dpP0.Y = gdFArmLength + gdBArmLength
        dpP1.X = 1 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'draw bias grainline
        dpP0.X = 0.75 : dpP0.Y = 2
        dpP1.X = 0.75 : dpP1.Y = 3.25
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        dpP0.X = 0.25 : dpP0.Y = 1
        gsPieceName = "Armhole Binding"
        DrawText(dpP0, 119)

        If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, False)
    End Sub

End Module
