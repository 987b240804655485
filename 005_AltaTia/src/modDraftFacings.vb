Option Strict Off
Option Explicit On
Imports System.Drawing

''' <summary>
''' Facings the pattern screens call by name. The binding facing is a bias strip in the form of the
''' armhole binding in modArmholeFacings, as long as the neckline it binds.
''' </summary>
Module modDraftFacings

    Private dpP0 As Point2d, dpP1 As Point2d

    ''' <summary>
    ''' Draws the neckline binding as a bias strip 1 wide, 10 to the right of the body pieces. It is
    ''' as long as the whole neckline, twice the front and back neck lengths the draft left in
    ''' gdFNeckLength and gdBNeckLength; rectangles mark the shoulder seams and a circle centre back.
    ''' For example, neck lengths 4 and 3 give a strip 14 long with the shoulders at 4 and 10.
    ''' </summary>
    Friend Sub BindingFacing()
        Dim dLength As Double = (gdFNeckLength + gdBNeckLength) * 2

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        dpP0.X = 10 : dpP0.Y = 0
        dpP1.X = 11 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 11 : dpP0.Y = dLength
        AddLineBP(dpP1, dpP0)

        dpP1.X = 10 : dpP1.Y = dLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = 10 : dpP0.Y = 0
        AddLineBP(dpP1, dpP0)

        dpP0.Y = gdFNeckLength
        FilledRectangleMarking(dpP0)
        dpP0.Y = gdFNeckLength + gdBNeckLength * 2
        FilledRectangleMarking(dpP0)
        dpP0.Y = gdFNeckLength + gdBNeckLength
        FilledCircleMarking(dpP0)

        'draw bias grainline
        dpP0.X = 10.75 : dpP0.Y = 2
        dpP1.X = 10.75 : dpP1.Y = 3.25
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        dpP0.X = 10.25 : dpP0.Y = 1
        gsPieceName = "Binding Facing"
        DrawText(dpP0, 129)

        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, False)
    End Sub

End Module
