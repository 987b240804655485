Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' Every routine here draws one accessory into gActiveCAD, one piece per layer. DrawText, AddSeams
''' and SeparatePieces address a piece only by its layer number, so all three must name the layer
''' the piece was drawn on. No routine separates layer 100, so that piece stays at the drawing
''' origin.
''' </summary>
Module modInfantAccessories
    'Place all patterns designed for Infant collection in this module

    'pattern module level declarations
    Dim dpP0 As Point2d
    ''' <summary>
    ''' These scratch points and the lengths below are shared by every routine. Within a routine,
    ''' later steps sometimes read a value left by an earlier step, so reordering the assignments
    ''' can move a point.
    ''' </summary>
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim P0, P1, P2, P3, P4, P5, P6, P7 As Point2d
    Dim Length1, Length2, Length3, Length4, Length5, FinLength As Double
    ''' <summary>
    ''' Swaddling stores Double results in these Integers. Each assignment rounds to the nearest
    ''' whole number, half to even.
    ''' </summary>
    Dim iWidth, iHeight, iDepth As Integer
    Dim LegLength As Double
    Dim sText As String
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' EHandle starts at -1 and is filled by gActiveCAD.Last in WinterHat only. The other routines
    ''' use glEHandle0 for the same purpose.
    ''' </summary>
    Dim EHandle As Long = -1

    ''' <summary>
    ''' Bib1 draws half a bib left of a fold at X = Width / 2. Its Y = Length end is shaped by
    ''' curves Circum / 4 deep.
    ''' </summary>
    Friend Sub Bib1()

        'Build a shield for the bib
        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'Draw the center fold line for the front
        dpP0.X = udtAccess.Width / 2
        ' The fold starts SeamAll beyond the end of the curve. With Length 12, Circum 14 and
        ' SeamAll 0.5, the curve ends at Y 8.5 and the fold runs from 9 to 0.
        dpP0.Y = udtAccess.Length - udtAccess.Circum / 4 + udtSetting.SeamAll
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        ' The handle is read straight after DrawCF, so SetMirrorLineXData tags the fold line. A
        ' drawing call placed between the two would move the tag to another entity.
        bReturnVal = gActiveCAD.Last(glEHandle0) 'get previous found
        SetMirrorLineXData(glEHandle0) 'set

        'Draw Bottom Arc
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Length - udtAccess.Circum / 4
        dpP1.X = udtAccess.Width / 2 - 0.25
        dpP1.Y = udtAccess.Length - udtAccess.Circum / 4
        dpP2.X = udtAccess.Width / 2 - udtAccess.Circum / 4
        dpP2.Y = udtAccess.Length
        AddArcBP(dpP0, dpP1, dpP2)

        'Draw edge arc
        dpP0.X = udtAccess.Width / 2 - udtAccess.Circum / 4
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width / 2 - 0.25
        dpP1.Y = udtAccess.Length + 0.25
        dpP2.X = udtAccess.Width / 2
        dpP2.Y = udtAccess.Length + 0.25
        Length1 = LINELENGTH(dpP0, dpP1)
        LinePt(dpP0, dpP1, Length1, DEG2RAD(45), P0)
        Length2 = LINELENGTH(dpP0, dpP2)
        LinePt(dpP0, dpP2, Length2, DEG2RAD(45), P1)
        AddArcBP(dpP0, P0, P1)
        Locate(P1, dpP0, 0.5, P2)
        LinePt(P1, P2, 0.5, -gdRAngle, P2)
        AddLineBP(P1, P2)

        'Draw the top arc
        dpP1.X = 0
        dpP1.Y = udtAccess.Length - udtAccess.Circum / 4 + 0.25
        dpP2.X = 0
        dpP2.Y = udtAccess.Length - udtAccess.Circum / 4
        AddArcBP(P2, dpP1, dpP2)

        'Left side
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Length - udtAccess.Circum / 4
        AddLineBP(dpP0, dpP1)

        'Draw the middle foldline 
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)

        'Draw the bottom line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        ' The lower panel hangs a third of Length below Y 0. Its own fold, below, overhangs its
        ' far end by SeamAll.
        dpP1.Y = -(udtAccess.Length / 3)
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Length / 3)
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = -(udtAccess.Length / 3)
        AddLineBP(dpP0, dpP1)

        'Draw the CF
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = -(udtAccess.Length / 3 + udtSetting.SeamAll)
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0) 'get previous found
        SetMirrorLineXData(glEHandle0) 'set

        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        ' Width / 2 / 2 is a quarter of Width, the middle of the half piece.
        dpP0.X = udtAccess.Width / 2 / 2
        dpP0.Y = udtAccess.Length / 2
        'write pattern name
        gsPieceName = "Bib"
        ' DrawText is given no text of its own, so gsPieceName is set just before each call.
        ' AddTextBP takes its text as an argument instead.
        DrawText(dpP0, 100)
        dpP0.Y = dpP0.Y - 0.25
        ' This line is written 0.25 below the piece name.
        gsPieceName = "Cut 2 On Fold"
        AddTextBP(dpP0, gsPieceName)

    End Sub

    ''' <summary>
    ''' Bib2 is a full-width rectangle whose Y = Length end is shaped. Rounded corners start at two
    ''' thirds of Length and meet quarter-width points, which an arc Circum / 4 deep then joins.
    ''' </summary>
    Friend Sub Bib2()

        'Build a bib with a front pocket at mid neck
        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'Draw the bottom line
        dpP0.X = 0
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Length
        ' P0 and P1 are a quarter of Width in from each end of the Y = Length line; Width 10 gives
        ' X 2.5 and 7.5.
        Locate(dpP0, dpP1, udtAccess.Width / 4, P0)
        Locate(dpP1, dpP0, udtAccess.Width / 4, P1)

        'Draw the left waist
        dpP0.X = 0
        ' The corners start at two thirds of Length, so Length 12 gives Y 8. The arc's second
        ' point lies 0.25 further along Y.
        dpP0.Y = udtAccess.Length - udtAccess.Length / 3
        dpP1.X = 0
        dpP1.Y = udtAccess.Length - udtAccess.Length / 3 + 0.25
        AddArcBP(dpP0, dpP1, P0)

        'Draw the right waist
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Length - udtAccess.Length / 3
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Length - udtAccess.Length / 3 + 0.25
        AddArcBP(dpP0, dpP1, P1)

        'Draw the neck line
        P2.X = udtAccess.Width / 2
        P2.Y = udtAccess.Length - udtAccess.Circum / 4
        AddArcBP(P0, P2, P1)

        'Draw left side
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Length - udtAccess.Length / 3
        AddLineBP(dpP0, dpP1)

        'Draw the bottom line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Draw the right side
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Length - udtAccess.Length / 3
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Length / 2
        'write pattern name
        gsPieceName = "Bib"
        DrawText(dpP0, 100)
    End Sub

    Friend Sub Bib3()

    End Sub

    ''' <summary>
    ''' The back is Width by Height on layer 100. The pocket strip, Width + 5 by Height - 2, is on
    ''' layer 104 and is folded into three pockets.
    ''' </summary>
    Friend Sub TableOrganizer()

        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'Organizer Front
        'Draw the bottom line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Left side
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        'top line
        dpP0.X = 0
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        'right side
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Draw the snap location at 1/3 and 2/3 the width
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = 0
        CircleMarking(dpP0)
        dpP1.X = udtAccess.Width - udtAccess.Width / 3
        dpP1.Y = 0
        CircleMarking(dpP1)

        'Draw designer fold line
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        CircleMarking(dpP1)

        'Draw designer fold line
        dpP1.X = 0
        dpP1.Y = 0
        CircleMarking(dpP1)

        'Draw 3 pockets
        'set marking layer 104 and the color for marking lines
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack) 'Set color to black

        'Front pockets
        'Draw the bottom line
        dpP0.X = 0
        dpP0.Y = 0
        ' Width 20 and Height 12 give a 25 by 10 strip, with fold marks at X 1, 8.333, 16.667 and
        ' 24.
        dpP1.X = udtAccess.Width + 5
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Left side
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Height - 2
        AddLineBP(dpP0, dpP1)

        'top line
        dpP0.X = 0
        dpP0.Y = udtAccess.Height - 2
        dpP1.X = udtAccess.Width + 5
        dpP1.Y = udtAccess.Height - 2
        AddLineBP(dpP0, dpP1)

        'right side
        dpP0.X = udtAccess.Width + 5
        dpP0.Y = udtAccess.Height - 2
        dpP1.X = udtAccess.Width + 5
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Draw the first designer fold line
        dpP0.X = 1
        dpP0.Y = 0
        dpP1.X = 1
        dpP1.Y = udtAccess.Height - 2
        DrawMarkings(dpP0, dpP1)
        CircleMarking(dpP0)

        'Draw the second designer fold line
        dpP0.X = (udtAccess.Width + 5) / 3
        dpP0.Y = 0
        dpP1.X = (udtAccess.Width + 5) / 3
        dpP1.Y = udtAccess.Height - 2
        DrawMarkings(dpP0, dpP1)
        CircleMarking(dpP0)

        'Draw the third designer fold line
        dpP0.X = udtAccess.Width + 5 - (udtAccess.Width + 5) / 3
        dpP0.Y = udtAccess.Height - 2
        dpP1.X = udtAccess.Width + 5 - (udtAccess.Width + 5) / 3
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)
        CircleMarking(dpP1)

        'Draw the left foldline
        dpP0.X = udtAccess.Width + 4
        dpP0.Y = udtAccess.Height - 2
        dpP1.X = udtAccess.Width + 4
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)
        CircleMarking(dpP1)

        'Draw the secret pockets
        gActiveCAD.SetColor(-1, System.Drawing.Color.Red) 'Set color to red
        ' Colour and line type stay set until changed again. That is why each dashed red block
        ' ends with a reset to colUBack and line type 0.
        gActiveCAD.SetLineType(-1, 1) 'Set to Dash Line
        'Draw the left pocket
        dpP0.X = (udtAccess.Width + 5) / 3 - 1
        dpP0.Y = 0
        dpP1.X = (udtAccess.Width + 5) / 3 - 1
        dpP1.Y = udtAccess.Height - 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = (udtAccess.Width + 5) / 3 + 1
        dpP0.Y = 0
        dpP1.X = (udtAccess.Width + 5) / 3 + 1
        dpP1.Y = udtAccess.Height - 2
        AddLineBP(dpP0, dpP1)

        'Draw the right pocket
        dpP0.X = udtAccess.Width + 5 - (udtAccess.Width + 5) / 3 - 1
        dpP0.Y = udtAccess.Height - 2
        dpP1.X = udtAccess.Width + 5 - (udtAccess.Width + 5) / 3 - 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width + 5 - (udtAccess.Width + 5) / 3 + 1
        dpP0.Y = udtAccess.Height - 2
        dpP1.X = udtAccess.Width + 5 - (udtAccess.Width + 5) / 3 + 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Set Linetype and color back to normal
        gActiveCAD.SetColor(-1, colUBack) 'Set color to black
        gActiveCAD.SetLineType(-1, 0) 'Set back to a Solid Line


        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height / 2
        'write pattern name
        gsPieceName = "Organizer Back"
        DrawText(dpP0, 100)

        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Height / 2
        'write pattern name
        gsPieceName = "Organizer Pockets"
        DrawText(dpP0, 104)

        'Separate the pieces
        dpP0.X = 0
        dpP0.Y = -(udtMeas.Height / 2)
        SeparatePieces(104, dpP0)

    End Sub

    ''' <summary>
    ''' Three pieces: the pad, Width by Length (100); the pocket, Width by Length / 3 (104); and a
    ''' 12 by 1 handle (143). Width 24 and Length 30 give a 24 by 10 pocket.
    ''' </summary>
    Friend Sub ChangingPad()

        'build the changing pad and the pocket for it
        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'Changing Pad Front
        'Draw the bottom line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Left side
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Length
        AddLineBP(dpP0, dpP1)

        'top line
        dpP0.X = 0
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Length
        AddLineBP(dpP0, dpP1)

        'right side
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Changing Pad Pocket
        'set marking layer 104 and the color for marking lines
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack) 'Set color to black

        'Draw the bottom line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Left side
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Length / 3
        AddLineBP(dpP0, dpP1)

        'top line
        dpP0.X = 0
        dpP0.Y = udtAccess.Length / 3
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Length / 3
        AddLineBP(dpP0, dpP1)

        'right side
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Length / 3
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Facing for Changing pad
        gActiveCAD.SetLayer(-1, 143)
        gActiveCAD.SetColor(-1, colStraps)

        'Tie
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 1
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 1
        dpP1.X = 12
        dpP1.Y = 1
        AddLineBP(dpP0, dpP1)

        dpP0.X = 12
        dpP0.Y = 1
        dpP1.X = 12
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 12
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 6
        dpP0.Y = 0.5
        gsPieceName = "Handle"
        AddTextBP(dpP0, gsPieceName)

        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(143, colStraps, True)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Length / 2
        'write pattern name
        gsPieceName = "Changing Pad"
        DrawText(dpP0, 100)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Length / 4
        'write pattern name
        gsPieceName = "Changing Pad Pocket"
        DrawText(dpP0, 104)

        'Separate the pieces
        dpP0.X = udtAccess.Width + 3
        ' The pocket goes 3 to the right of the pad, and the handle 3 below Y 0.
        dpP0.Y = 0
        SeparatePieces(104, dpP0)

        dpP0.X = 0
        dpP0.Y = -3
        SeparatePieces(143, dpP0)

    End Sub

    ''' <summary>
    ''' Seven pieces, each on its own layer, named here by the labels written at the end. Front/Back
    ''' is Width x Height (100); Side is Depth x Height (104); Bottom is Width x Depth (102); Front
    ''' Pocket is 2 * Width x (Height - 2) (105). Side Pockets are 1.5 * Depth x Height (108), the
    ''' side strap is 12 x 2 (143) and the top strap is 15 x 3 (131).
    ''' </summary>
    Friend Sub StrollerOrganizer()

        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'Organizer Front/Back
        'Draw the bottom line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Left side
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        'top line
        dpP0.X = 0
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        'right side
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Organizer Pockets
        'set marking layer 104 and the color for marking lines
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack) 'Set color to black

        'Back
        'Draw the bottom line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Depth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Left side
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        'top line
        dpP0.X = 0
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Depth
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        'right side
        dpP0.X = udtAccess.Depth
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Depth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Organizer Reinforcements
        'set marking layer 102 and the color for marking lines
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront) 'Set color to black

        'Draw the bottom line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Left side
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        'Draw the Top line
        dpP0.X = 0
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        'right side
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'organizer liner
        'set marking layer 105 and the color for marking lines
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack) 'Set color to black

        'Draw the bottom line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width * 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Left side
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Height - 2
        AddLineBP(dpP0, dpP1)

        'Draw the Top line
        dpP0.X = 0
        dpP0.Y = udtAccess.Height - 2
        dpP1.X = udtAccess.Width * 2
        dpP1.Y = udtAccess.Height - 2
        AddLineBP(dpP0, dpP1)

        'right side
        dpP0.X = udtAccess.Width * 2
        dpP0.Y = udtAccess.Height - 2
        dpP1.X = udtAccess.Width * 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Side Pockets
        'set marking layer 108 and the color for marking lines
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront) 'Set color to black

        'Draw the bottom line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Depth * 1.5
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Left side
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        'Draw the Top line
        dpP0.X = 0
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Depth * 1.5
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        'right side
        dpP0.X = udtAccess.Depth * 1.5
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Depth * 1.5
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Facing for organizer
        gActiveCAD.SetLayer(-1, 143)
        gActiveCAD.SetColor(-1, colStraps)

        'Side Strap
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 2
        dpP1.X = 12
        dpP1.Y = 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 12
        dpP0.Y = 2
        dpP1.X = 12
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 12
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 6
        dpP0.Y = 0.5
        gsPieceName = "Side Strap"
        AddTextBP(dpP0, gsPieceName)

        'Top Strap
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 3
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 3
        dpP1.X = 15
        dpP1.Y = 3
        AddLineBP(dpP0, dpP1)

        dpP0.X = 15
        dpP0.Y = 3
        dpP1.X = 15
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 15
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 6
        dpP0.Y = 0.5
        gsPieceName = "Top Strap"
        AddTextBP(dpP0, gsPieceName)

        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        ' There is one AddSeams call per layer drawn above, each with the colour that layer was
        ' drawn in. A new piece needs its own call.
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        If udtSetting.SeamAll > 0 Then AddSeams(143, colStraps, True)
        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height / 2
        'write pattern name
        gsPieceName = "Organizer Front/Back"
        DrawText(dpP0, 100)

        dpP0.X = udtAccess.Width / 4
        dpP0.Y = udtAccess.Height / 2
        'write pattern name
        gsPieceName = "Organizer Side"
        DrawText(dpP0, 104)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height / 2
        'write pattern name
        gsPieceName = "Organizer Bottom"
        DrawText(dpP0, 102)

        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Height / 2
        'write pattern name
        gsPieceName = "Organizer Front Pocket"
        DrawText(dpP0, 105)

        dpP0.X = udtAccess.Width / 4
        dpP0.Y = udtAccess.Height / 2
        'write pattern name
        gsPieceName = "Organizer Side Pockets"
        DrawText(dpP0, 108)


        'Separate pattern pieces
        dpP0.X = udtAccess.Width + 3
        ' Width 20 places the side at X 23, the bottom at 40 and the side pockets at 50.
        dpP0.Y = 0
        SeparatePieces(104, dpP0)

        dpP0.X = udtAccess.Width * 2
        dpP0.Y = 0
        SeparatePieces(102, dpP0)

        dpP0.X = udtAccess.Width * 2.5
        dpP0.Y = -(udtMeas.Height / 1.5)
        SeparatePieces(108, dpP0)

        dpP0.X = 0
        dpP0.Y = -(udtMeas.Height / 1.5)
        SeparatePieces(105, dpP0)

        dpP0.X = 0
        dpP0.Y = -(udtMeas.Height - 2)
        SeparatePieces(143, dpP0)

        dpP0.X = 0
        dpP0.Y = -(udtMeas.Height + 3)
        SeparatePieces(131, dpP0)

    End Sub

    ''' <summary>
    ''' Three pieces share one corner shape. Straight edges run between Width / 3 and 2 * Width / 3,
    ''' and arcs with a 0.25 lead-in curve from them to the sides.
    ''' </summary>
    Friend Sub CarSeatCushion()

        'Build a car seat cushion
        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'Draw the right side
        dpP0.X = 0
        ' Length / 4 / 2 is Length / 8 and Length / 3 / 2 is Length / 6; Length 24 gives sides
        ' from Y 3 to 20.
        dpP0.Y = udtAccess.Length / 4 / 2
        dpP1.X = 0
        dpP1.Y = udtAccess.Length - udtAccess.Length / 3 / 2
        AddLineBP(dpP0, dpP1)

        'Draw bottom left arc
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width - udtAccess.Width / 3
        dpP1.Y = udtAccess.Length
        AddLineBP(dpP0, dpP1)
        ' The arc's second point is only 0.25 along the edge from its start. With Width 12 the
        ' corner runs from X 8 to the side at X 12.
        dpP0.X = udtAccess.Width - udtAccess.Width / 3
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width - (udtAccess.Width / 3 - 0.25)
        dpP1.Y = udtAccess.Length
        dpP2.X = udtAccess.Width
        dpP2.Y = udtAccess.Length - udtAccess.Length / 3 / 2
        AddArcBP(dpP0, dpP1, dpP2)

        'Draw bottom right arc
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width / 3 - 0.25
        dpP1.Y = udtAccess.Length
        dpP2.X = 0
        dpP2.Y = udtAccess.Length - udtAccess.Length / 3 / 2
        AddArcBP(dpP0, dpP1, dpP2)

        'Draw the other side
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Length - udtAccess.Length / 3 / 2
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Length / 4 / 2
        AddLineBP(dpP0, dpP1)

        'Draw the top left arc
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = 0
        dpP1.X = udtAccess.Width - udtAccess.Width / 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = 0
        dpP1.X = udtAccess.Width / 3 - 0.25
        dpP1.Y = 0
        dpP2.X = 0
        dpP2.Y = udtAccess.Length / 4 / 2
        AddArcBP(dpP0, dpP1, dpP2)

        'Draw top right arc
        dpP0.X = udtAccess.Width - udtAccess.Width / 3
        dpP0.Y = 0
        dpP1.X = udtAccess.Width - (udtAccess.Width / 3 - 0.25)
        dpP1.Y = 0
        dpP2.X = udtAccess.Width
        dpP2.Y = udtAccess.Length / 4 / 2
        AddArcBP(dpP0, dpP1, dpP2)

        'set marking layer 102 and the color for marking lines
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront) 'Set color to black

        'Draw the bottom line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        ' The top back is Length / 3 tall, with sides up to Length / 6; Length 24 gives 8 and 4.
        dpP1.Y = udtAccess.Length / 3 / 2
        AddLineBP(dpP0, dpP1)

        'Draw bottom left arc
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Length / 3
        dpP1.X = udtAccess.Width - udtAccess.Width / 3
        dpP1.Y = udtAccess.Length / 3
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width - udtAccess.Width / 3
        dpP0.Y = udtAccess.Length / 3
        dpP1.X = udtAccess.Width - (udtAccess.Width / 3 - 0.25)
        dpP1.Y = udtAccess.Length / 3
        dpP2.X = udtAccess.Width
        dpP2.Y = udtAccess.Length / 3 / 2
        AddArcBP(dpP0, dpP1, dpP2)

        'Draw bottom right arc
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Length / 3
        dpP1.X = udtAccess.Width / 3 - 0.25
        dpP1.Y = udtAccess.Length / 3
        dpP2.X = 0
        dpP2.Y = udtAccess.Length / 3 / 2
        AddArcBP(dpP0, dpP1, dpP2)

        'Draw the other side
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Length / 3 / 2
        AddLineBP(dpP0, dpP1)

        'Draw the top line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'set marking layer 105 and the color for marking lines
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack) 'Set color to black

        'Draw the bottom line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        ' The bottom back is drawn below Y 0, Length / 4 deep with sides to Length / 8; the same
        ' example gives 6 and 3.
        dpP1.Y = -(udtAccess.Length / 4 / 2)
        AddLineBP(dpP0, dpP1)

        'Draw bottom left arc
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = -(udtAccess.Length / 4)
        dpP1.X = udtAccess.Width - udtAccess.Width / 3
        dpP1.Y = -(udtAccess.Length / 4)
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width - udtAccess.Width / 3
        dpP0.Y = -(udtAccess.Length / 4)
        dpP1.X = udtAccess.Width - (udtAccess.Width / 3 - 0.25)
        dpP1.Y = -(udtAccess.Length / 4)
        dpP2.X = udtAccess.Width
        dpP2.Y = -(udtAccess.Length / 4 / 2)
        AddArcBP(dpP0, dpP1, dpP2)

        'Draw bottom right arc
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = -(udtAccess.Length / 4)
        dpP1.X = udtAccess.Width / 3 - 0.25
        dpP1.Y = -(udtAccess.Length / 4)
        dpP2.X = 0
        dpP2.Y = -(udtAccess.Length / 4 / 2)
        AddArcBP(dpP0, dpP1, dpP2)

        'Draw the other side
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = -(udtAccess.Length / 4 / 2)
        AddLineBP(dpP0, dpP1)

        'Draw the top line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Length / 2
        'write pattern name
        gsPieceName = "Cushion Front"
        DrawText(dpP0, 100)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Length / 4
        'write pattern name
        gsPieceName = "Cushion Top Back"
        DrawText(dpP0, 102)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = -(udtAccess.Length / 8)
        'write pattern name
        gsPieceName = "Cushion Bottom Back"
        DrawText(dpP0, 105)

        'Separate the pieces
        dpP0.X = udtAccess.Width * 1.5
        dpP0.Y = udtAccess.Length / 2
        SeparatePieces(102, dpP0)

        dpP0.X = udtAccess.Width * 1.5
        dpP0.Y = udtAccess.Length / 3
        SeparatePieces(105, dpP0)

    End Sub

    Friend Sub HighChairCushion()

    End Sub

    ''' <summary>
    ''' This uses the same rounded outline as the cushion front, plus a facing strip 12 wide whose
    ''' length is the outline measured below.
    ''' </summary>
    Friend Sub HeadNeckSupport()

        'Build a head and neck support
        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'Draw the right side
        dpP0.X = 0
        dpP0.Y = udtAccess.Length / 4 / 2
        dpP1.X = 0
        dpP1.Y = udtAccess.Length - udtAccess.Length / 3 / 2
        AddLineBP(dpP0, dpP1)

        'Draw fold marking
        dpP0.X = 0
        ' The marks at half length on both sides are where the facing measurement begins and ends.
        dpP0.Y = udtAccess.Length / 2
        CircleMarking(dpP0)

        'Draw the left Length
        dpP0.X = 0
        dpP0.Y = udtAccess.Length / 2
        dpP1.X = 0
        dpP1.Y = udtAccess.Length - udtAccess.Length / 3 / 2
        Length1 = LINELENGTH(dpP0, dpP1)

        'Draw bottom left arc
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width - udtAccess.Width / 3
        dpP1.Y = udtAccess.Length
        AddLineBP(dpP0, dpP1)
        Length2 = LINELENGTH(dpP0, dpP1)
        dpP0.X = udtAccess.Width - udtAccess.Width / 3
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width - (udtAccess.Width / 3 - 0.25)
        dpP1.Y = udtAccess.Length
        dpP2.X = udtAccess.Width
        dpP2.Y = udtAccess.Length - udtAccess.Length / 3 / 2
        AddArcBP(dpP0, dpP1, dpP2)
        Length3 = LENGTHOFARC(dpP0, dpP1, dpP2)

        'Draw bottom right arc
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width / 3 - 0.25
        dpP1.Y = udtAccess.Length
        dpP2.X = 0
        dpP2.Y = udtAccess.Length - udtAccess.Length / 3 / 2
        AddArcBP(dpP0, dpP1, dpP2)
        Length4 = LENGTHOFARC(dpP0, dpP1, dpP2)
        'Draw the other side
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Length - udtAccess.Length / 3 / 2
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Length / 4 / 2
        AddLineBP(dpP0, dpP1)

        'Draw fold marking
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Length / 2
        CircleMarking(dpP0)

        'Draw the right Length
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Length / 2
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Length - udtAccess.Length / 3 / 2
        Length5 = LINELENGTH(dpP0, dpP1)

        'Draw the top line
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = 0
        dpP1.X = udtAccess.Width - udtAccess.Width / 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = 0
        dpP1.X = udtAccess.Width / 3 - 0.25
        dpP1.Y = 0
        dpP2.X = 0
        dpP2.Y = udtAccess.Length / 4 / 2
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = udtAccess.Width - udtAccess.Width / 3
        dpP0.Y = 0
        dpP1.X = udtAccess.Width - (udtAccess.Width / 3 - 0.25)
        dpP1.Y = 0
        dpP2.X = udtAccess.Width
        dpP2.Y = udtAccess.Length / 4 / 2
        AddArcBP(dpP0, dpP1, dpP2)

        'Draw Facing for Length , this is a side to side length
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        ' FinLength is the run the facing strip must cover. It starts at the left fold mark at
        ' half length, goes along the left side, across the straight middle and round both corner
        ' arcs, and ends at the right mark. Width 12 and Length 24 give 8 + 4 + 8 plus the two arc
        ' lengths.
        FinLength = Length1 + Length2 + Length3 + Length4 + Length5

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        ' The strip is 12 by FinLength, with a circle mark at each corner.
        dpP1.Y = FinLength
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        dpP0.X = 0
        dpP0.Y = FinLength
        dpP1.X = 12
        dpP1.Y = FinLength
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        dpP0.X = 12
        dpP0.Y = FinLength
        dpP1.X = 12
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        dpP0.X = 12
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Length / 2
        'write pattern name
        gsPieceName = "Cushion"
        DrawText(dpP0, 100)

        dpP0.X = udtAccess.Width / 4
        dpP0.Y = udtAccess.Length / 4
        'write pattern name
        gsPieceName = "Support"
        DrawText(dpP0, 131)

        'Separate the pieces
        dpP0.X = udtAccess.Width * 1.5
        dpP0.Y = 0
        SeparatePieces(131, dpP0)

    End Sub

    ''' <summary>
    ''' Four pieces: the seat, Width by Length, labelled Chair Top (100); a shaped piece labelled
    ''' Chair Bottom (104); a 2 by 12 strap (143); and a 2 by 15 waist tie on a fold (102).
    ''' </summary>
    Friend Sub PortableHighChair()

        'Build a portable high chair cover
        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'Seat
        FinLength = udtAccess.Length

        'Draw bottom line
        dpP0.X = 0
        dpP0.Y = FinLength
        dpP1.X = udtAccess.Width
        dpP1.Y = FinLength
        AddLineBP(dpP0, dpP1)

        'Draw left line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = FinLength
        AddLineBP(dpP0, dpP1)

        'Draw right side
        dpP0.X = udtAccess.Width
        dpP0.Y = FinLength
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Draw top line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Draw line locations
        dpP0.X = 5
        dpP0.Y = FinLength - 4
        dpP1.X = 6
        dpP1.Y = FinLength - 4
        DrawMarkings(dpP0, dpP1)

        dpP0.X = udtAccess.Width - 5
        dpP0.Y = FinLength - 4
        dpP1.X = udtAccess.Width - 6
        dpP1.Y = FinLength - 4
        DrawMarkings(dpP0, dpP1)

        'pocket
        dpP0.X = 5
        ' Two pocket outlines 1 wide sit 5 to 6 in from each side. They run from 4 to 16 short of
        ' FinLength.
        dpP0.Y = FinLength - 4
        dpP1.X = 5
        dpP1.Y = FinLength - 16
        DrawMarkings(dpP0, dpP1)

        dpP0.X = udtAccess.Width - 6
        dpP0.Y = FinLength - 4
        dpP1.X = udtAccess.Width - 6
        dpP1.Y = FinLength - 16
        DrawMarkings(dpP0, dpP1)

        dpP0.X = udtAccess.Width - 5
        dpP0.Y = FinLength - 4
        dpP1.X = udtAccess.Width - 5
        dpP1.Y = FinLength - 16
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 6
        dpP0.Y = FinLength - 4
        dpP1.X = 6
        dpP1.Y = FinLength - 16
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 5
        dpP0.Y = FinLength - 16
        dpP1.X = 6
        dpP1.Y = FinLength - 16
        DrawMarkings(dpP0, dpP1)

        dpP0.X = udtAccess.Width - 5
        dpP0.Y = FinLength - 16
        dpP1.X = udtAccess.Width - 6
        dpP1.Y = FinLength - 16
        DrawMarkings(dpP0, dpP1)

        'Sewing Lines for buttons
        gActiveCAD.SetColor(-1, System.Drawing.Color.Red) 'Set color to red
        gActiveCAD.SetLineType(-1, 1) 'Set to Dash Line

        ' Dashed red button lines are spaced 3 apart, at 7, 10 and 13 short of FinLength, inside
        ' each pocket.
        dpP0.X = 5
        dpP0.Y = FinLength - 7
        dpP1.X = 6
        dpP1.Y = FinLength - 7
        AddLineBP(dpP0, dpP1)
        dpP0.X = 5
        dpP0.Y = FinLength - 10
        dpP1.X = 6
        dpP1.Y = FinLength - 10
        AddLineBP(dpP0, dpP1)
        dpP0.X = 5
        dpP0.Y = FinLength - 13
        dpP1.X = 6
        dpP1.Y = FinLength - 13
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width - 5
        dpP0.Y = FinLength - 7
        dpP1.X = udtAccess.Width - 6
        dpP1.Y = FinLength - 7
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width - 5
        dpP0.Y = FinLength - 10
        dpP1.X = udtAccess.Width - 6
        dpP1.Y = FinLength - 10
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width - 5
        dpP0.Y = FinLength - 13
        dpP1.X = udtAccess.Width - 6
        dpP1.Y = FinLength - 13
        AddLineBP(dpP0, dpP1)

        'Set Linetype and color back to normal
        gActiveCAD.SetColor(-1, colUBack) 'Set color to black
        ' This restores the colour and solid lines before the next layer, since both settings
        ' would otherwise carry over to it.
        gActiveCAD.SetLineType(-1, 0) 'Set back to a Solid Line

        'Backrest top
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' The backrest is 60% of the seat length: Length 30 gives FinLength 18. The upper
        ' straights run down to 15, which is 5/6 of it, and the lower straights run from 3, which
        ' is 1/6, to 0.
        FinLength = udtAccess.Length - (udtAccess.Length * 0.4)

        'Draw bottom line
        dpP0.X = 0
        dpP0.Y = FinLength
        dpP1.X = udtAccess.Width
        dpP1.Y = FinLength
        AddLineBP(dpP0, dpP1)

        'Draw left line
        dpP0.X = 0
        dpP0.Y = FinLength
        dpP1.X = 0
        dpP1.Y = FinLength - FinLength / 6
        AddLineBP(dpP0, dpP1)

        'Draw left arc
        'find mid point to get bulge for arc
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = FinLength / 2
        dpP1.X = 0
        dpP1.Y = FinLength - (FinLength / 6)
        ' P0 lies halfway between (Width / 3, FinLength / 2) and the end of the upper straight.
        ' The inward slant stops at P0, where the arc to the lower straight begins.
        LocateMid(dpP0, dpP1, P0)
        AddLineBP(dpP1, P0)

        'find another point on the arc
        'work off the mid point for x
        dpP0.X = udtAccess.Width / 3
        ' This Y only feeds Length1, which sets how far the arc's second point lies from the lower
        ' straight. The point itself is not drawn.
        dpP0.Y = (udtAccess.Length - (FinLength * 0.4)) / 3
        dpP1.X = 1
        dpP1.Y = FinLength / 6
        Length1 = LINELENGTH(dpP0, dpP1)
        Locate(dpP1, dpP0, Length1 / 3, P1)
        AddArcBP(dpP1, P1, P0)

        'Draw left line
        dpP0.X = 1
        dpP0.Y = 0
        dpP1.X = 1
        dpP1.Y = FinLength / 6
        AddLineBP(dpP0, dpP1)

        'find mid point to get bulge for arc
        'Draw Right line
        'find mid point to get bulge for arc
        dpP0.X = udtAccess.Width
        dpP0.Y = FinLength
        dpP1.X = udtAccess.Width
        dpP1.Y = FinLength - FinLength / 6
        AddLineBP(dpP0, dpP1)

        'Draw right arc
        'find mid point to get bulge for arc
        dpP0.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP0.Y = FinLength / 2
        dpP1.X = udtAccess.Width
        dpP1.Y = FinLength - FinLength / 6
        LocateMid(dpP0, dpP1, P3)
        AddLineBP(dpP1, P3)

        dpP0.X = udtAccess.Width - 1
        dpP0.Y = FinLength / 6
        dpP1.X = udtAccess.Width - 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'find another point on the arc
        'work off the mid point for x
        dpP0.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP0.Y = FinLength / 3
        dpP1.X = udtAccess.Width - 1
        dpP1.Y = (FinLength / 6)
        Length1 = LINELENGTH(dpP0, dpP1)
        Locate(dpP1, dpP0, Length1 / 3, P4)
        AddArcBP(dpP1, P4, P3)

        'Draw bottom line
        dpP0.X = 1
        dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'draw button locations
        dpP0.X = 1
        dpP0.Y = 1
        dpP1.X = udtAccess.Width - 1
        dpP1.Y = 1
        DrawMarkings(dpP0, dpP1)
        'Write a note
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = 0.5
        AddTextBP(dpP0, "Attach Waist Tie Here")

        'Facing for Waist Band
        gActiveCAD.SetLayer(-1, 143)
        gActiveCAD.SetColor(-1, colStraps)

        'Side Strap
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 12
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 12
        dpP1.X = 2
        dpP1.Y = 12
        AddLineBP(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = 12
        dpP1.X = 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.5
        dpP0.Y = 5
        'write pattern name
        gsPieceName = "Adjustable Straps"
        DrawText(dpP0, 143)

        'Waist Tie on fold
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront) 'Set color to black

        'Draw the left line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 15
        AddLineBP(dpP0, dpP1)

        'Draw Facing for Waist Band
        dpP0.X = -udtSetting.SeamAll
        dpP0.Y = 15
        dpP1.X = 2 + udtSetting.SeamAll
        dpP1.Y = 15
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0) 'get previous found
        SetMirrorLineXData(glEHandle0) 'set

        'set number of copies = 1
        dpP0.X = 2
        dpP0.Y = 15
        dpP1.X = 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' The handle is read right after the strip's right edge, so SetNumCopiesXData tags that
        ' line alone. Keep no drawing call between them.
        bReturnVal = gActiveCAD.Last(glEHandle0) 'get previous found
        SetNumCopiesXData(glEHandle0, 1) 'set

        dpP0.X = 2
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.5
        dpP0.Y = 5
        'write pattern name
        gsPieceName = "Waist Tie On Fold"
        DrawText(dpP0, 102)

        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(143, colStraps, True)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Length / 2
        'write pattern name
        gsPieceName = "Chair Top"
        DrawText(dpP0, 100)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Length / 2
        'write pattern name
        gsPieceName = "Chair Bottom"
        DrawText(dpP0, 104)

        'Separate the pieces
        dpP0.X = udtAccess.Width + 6
        ' The strap and tie are 2 wide, so offsets of -6 and -12 leave gaps of 4. The Chair Bottom
        ' piece sits 6 past the seat's right edge.
        dpP0.Y = 0
        SeparatePieces(104, dpP0)

        dpP0.X = -6
        dpP0.Y = 0
        SeparatePieces(143, dpP0)

        dpP0.X = -12
        dpP0.Y = 0
        SeparatePieces(102, dpP0)

    End Sub

    ''' <summary>
    ''' A strap band with 2-wide tabs past each side (100), and a piece labelled Diaper (104) built
    ''' like the high-chair backrest.
    ''' </summary>
    Friend Sub BabyChair()

        'Build a baby chair
        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'Lifting straps
        FinLength = udtAccess.Length + 20

        'Draw top line
        dpP0.X = -2
        ' FinLength is Length + 20 here. Length 20 gives a band from Y 24 (60%) to 46, with stitch
        ' marks at 40 and 43.
        dpP0.Y = FinLength + 6
        dpP1.X = udtAccess.Width + 2
        dpP1.Y = FinLength + 6
        AddLineBP(dpP0, dpP1)

        'seam line
        dpP0.X = -2
        dpP0.Y = FinLength + 3
        dpP1.X = udtAccess.Width + 2
        dpP1.Y = FinLength + 3
        DrawMarkings(dpP0, dpP1)

        'seam line
        dpP0.X = -2
        dpP0.Y = FinLength
        dpP1.X = udtAccess.Width + 2
        dpP1.Y = FinLength
        DrawMarkings(dpP0, dpP1)

        'right side
        dpP0.X = udtAccess.Width
        dpP0.Y = FinLength + 6
        dpP1.X = udtAccess.Width
        dpP1.Y = FinLength * 0.6
        DrawMarkings(dpP0, dpP1)

        'right end strap
        dpP0.X = udtAccess.Width + 2
        dpP0.Y = FinLength + 6
        dpP1.X = udtAccess.Width + 2
        dpP1.Y = FinLength * 0.6
        AddLineBP(dpP0, dpP1)

        'left side
        dpP0.X = 0
        dpP0.Y = FinLength * 0.6
        dpP1.X = 0
        dpP1.Y = FinLength + 6
        DrawMarkings(dpP0, dpP1)

        'left end strap
        dpP0.X = -2
        dpP0.Y = FinLength * 0.6
        dpP1.X = -2
        dpP1.Y = FinLength + 6
        AddLineBP(dpP0, dpP1)

        'bottom line
        dpP0.X = -2
        dpP0.Y = FinLength * 0.6
        dpP1.X = udtAccess.Width + 2
        dpP1.Y = FinLength * 0.6
        AddLineBP(dpP0, dpP1)

        'Diaper Top
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' FinLength is reassigned for the next piece; the strap values above are not read again.
        FinLength = udtAccess.Length - (udtAccess.Length * 0.4)

        'Draw bottom line
        dpP0.X = 0
        dpP0.Y = FinLength
        dpP1.X = udtAccess.Width
        dpP1.Y = FinLength
        AddLineBP(dpP0, dpP1)

        'Draw left line
        dpP0.X = 0
        dpP0.Y = FinLength
        dpP1.X = 0
        dpP1.Y = FinLength - FinLength / 6
        AddLineBP(dpP0, dpP1)

        'Draw left arc
        'find mid point to get bulge for arc
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = FinLength / 2
        dpP1.X = 0
        dpP1.Y = FinLength - (FinLength / 6)
        LocateMid(dpP0, dpP1, P0)
        AddLineBP(dpP1, P0)

        'find another point on the arc
        'work off the mid point for x
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = (udtAccess.Length - (FinLength * 0.4)) / 3
        dpP1.X = 1
        dpP1.Y = FinLength / 6
        Length1 = LINELENGTH(dpP0, dpP1)
        Locate(dpP1, dpP0, Length1 / 3, P1)
        AddArcBP(dpP1, P1, P0)

        'Draw left line
        dpP0.X = 1
        dpP0.Y = 0
        dpP1.X = 1
        dpP1.Y = FinLength / 6
        AddLineBP(dpP0, dpP1)

        'find mid point to get bulge for arc
        'Draw Right line
        'find mid point to get bulge for arc
        dpP0.X = udtAccess.Width
        dpP0.Y = FinLength
        dpP1.X = udtAccess.Width
        dpP1.Y = FinLength - FinLength / 6
        AddLineBP(dpP0, dpP1)

        'Draw right arc
        'find mid point to get bulge for arc
        dpP0.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP0.Y = FinLength / 2
        dpP1.X = udtAccess.Width
        dpP1.Y = FinLength - FinLength / 6
        LocateMid(dpP0, dpP1, P3)
        AddLineBP(dpP1, P3)

        dpP0.X = udtAccess.Width - 1
        dpP0.Y = FinLength / 6
        dpP1.X = udtAccess.Width - 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'find another point on the arc
        'work off the mid point for x
        dpP0.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP0.Y = FinLength / 3
        dpP1.X = udtAccess.Width - 1
        dpP1.Y = (FinLength / 6)
        Length1 = LINELENGTH(dpP0, dpP1)
        Locate(dpP1, dpP0, Length1 / 3, P4)
        AddArcBP(dpP1, P4, P3)

        'Draw bottom line
        dpP0.X = 1
        dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Length / 2
        'write pattern name
        gsPieceName = "Diaper"
        DrawText(dpP0, 104)

        'Separate the pieces
        dpP0.X = udtAccess.Width + 6
        dpP0.Y = udtAccess.Length
        SeparatePieces(104, dpP0)

    End Sub

    ''' <summary>
    ''' The crib sheet is drawn as one half on a fold along Y 0, with a square notch at each far
    ''' corner.
    ''' </summary>
    Friend Sub CribSheet()

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'Draw the Crib Sheet
        'draw long line
        dpP0.X = -udtSetting.SeamAll
        ' The foldline spans the whole sheet width, Width + 2 * Depth, and runs SeamAll past each
        ' end.
        dpP0.Y = 0
        dpP1.X = udtAccess.Width + (udtAccess.Depth * 2) + udtSetting.SeamAll
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)
        'write title
        dpP0.X = dpP1.X / 2
        ' This is half of the foldline's end X, which includes SeamAll, so the word sits SeamAll /
        ' 2 right of the sheet's centre.
        dpP0.Y = 0.375
        AddTextBP(dpP0, "Foldline")

        'left side
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Length / 2
        AddLineBP(dpP0, dpP1)
        'draw first thickness line
        dpP0.X = udtAccess.Depth
        ' Each corner loses a Depth by Depth square. With Width 28, Length 52 and Depth 6, the
        ' piece is 40 wide, its sides reach 26, and the far edge lies at 32 from X 6 to 34.
        dpP0.Y = udtAccess.Length / 2 + udtAccess.Depth
        dpP1.X = udtAccess.Width + (udtAccess.Depth * 2) - udtAccess.Depth
        dpP1.Y = udtAccess.Length / 2 + udtAccess.Depth
        AddLineBP(dpP0, dpP1)
        'draw left done
        dpP0.X = udtAccess.Depth
        dpP0.Y = udtAccess.Length / 2 + udtAccess.Depth
        dpP1.X = udtAccess.Depth
        ' Length / 2 + Depth - Depth is just Length / 2, where the side meets the notch.
        dpP1.Y = udtAccess.Length / 2 + udtAccess.Depth - udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = udtAccess.Length / 2 + udtAccess.Depth - udtAccess.Depth
        dpP1.X = udtAccess.Depth
        dpP1.Y = udtAccess.Length / 2 + udtAccess.Depth - udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        'right side
        dpP0.X = udtAccess.Width + (udtAccess.Depth * 2)
        dpP0.Y = udtAccess.Length / 2
        dpP1.X = udtAccess.Width + (udtAccess.Depth * 2)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        'draw right thickness line
        dpP0.X = udtAccess.Width + (udtAccess.Depth * 2) - udtAccess.Depth
        dpP0.Y = udtAccess.Length / 2 + udtAccess.Depth
        dpP1.X = udtAccess.Width + (udtAccess.Depth * 2) - udtAccess.Depth
        dpP1.Y = udtAccess.Length / 2 + udtAccess.Depth - udtAccess.Depth
        AddLineBP(dpP0, dpP1)
        'draw right done
        dpP0.X = udtAccess.Width + (udtAccess.Depth * 2)
        dpP0.Y = udtAccess.Length / 2 + udtAccess.Depth - udtAccess.Depth
        dpP1.X = udtAccess.Width + (udtAccess.Depth * 2) - udtAccess.Depth
        dpP1.Y = udtAccess.Length / 2 + udtAccess.Depth - udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = ((udtAccess.Length / 2) + udtAccess.Depth) / 2
        'write pattern name
        gsPieceName = "Crib Sheet on Fold"
        DrawText(dpP0, 100)

    End Sub

    ''' <summary>
    ''' Half a car seat cover lies left of a centre line at X = Width / 2 + Depth, with an arc
    ''' opening on that line. The face cover is on layer 102.
    ''' </summary>
    Friend Sub CarSeatCover()

        'Build a car seat cover
        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'Draw top line
        dpP0.X = udtAccess.Depth
        ' Depth by Depth squares are left out of both corners at X 0, so the edges at Y 0 and Y =
        ' Length + 2 * Depth start at X = Depth.
        dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2 + udtAccess.Depth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Draw left side
        dpP0.X = 0
        dpP0.Y = udtAccess.Depth
        dpP1.X = 0
        dpP1.Y = udtAccess.Length + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        'Draw the left bottom line
        dpP0.X = udtAccess.Depth
        dpP0.Y = udtAccess.Length + udtAccess.Depth * 2
        dpP1.X = udtAccess.Width / 2 + udtAccess.Depth
        dpP1.Y = udtAccess.Length + udtAccess.Depth * 2
        AddLineBP(dpP0, dpP1)

        'Draw top left side
        dpP0.X = udtAccess.Depth
        dpP0.Y = udtAccess.Length + udtAccess.Depth
        dpP1.X = udtAccess.Depth
        dpP1.Y = udtAccess.Length + udtAccess.Depth * 2
        AddLineBP(dpP0, dpP1)

        'Draw top line
        dpP0.X = 0
        dpP0.Y = udtAccess.Length + udtAccess.Depth
        dpP1.X = udtAccess.Depth
        dpP1.Y = udtAccess.Length + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Depth
        dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        'draw right side
        dpP0.X = udtAccess.Depth
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Depth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'draw arc at cf
        dpP0.X = udtAccess.Width / 2 + udtAccess.Depth
        dpP0.Y = udtAccess.Length + udtAccess.Depth * 2
        dpP1.X = udtAccess.Width / 2 + udtAccess.Depth
        dpP1.Y = 0
        ' Length1 is the full centre line, Length + 2 * Depth. Take Length 30, Depth 5, Diameter 6
        ' and Width 20: the centre is at X 15 and Length1 is 40. The arc then runs from Y 26.667
        ' to 20.667 and bows to X 12.
        Length1 = LINELENGTH(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 + udtAccess.Depth
        dpP0.Y = udtAccess.Length + udtAccess.Depth * 2 - (Length1 / 3)
        dpP1.X = udtAccess.Width / 2 + udtAccess.Depth - (udtAccess.Diameter / 2)
        dpP1.Y = udtAccess.Length + udtAccess.Depth * 2 - (Length1 / 3) - (udtAccess.Diameter / 2)
        dpP2.X = udtAccess.Width / 2 + udtAccess.Depth
        dpP2.Y = udtAccess.Length + udtAccess.Depth * 2 - (Length1 / 3) - udtAccess.Diameter
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = udtAccess.Width / 2 + udtAccess.Depth
        dpP0.Y = udtAccess.Length + udtAccess.Depth * 2
        dpP1.X = udtAccess.Width / 2 + udtAccess.Depth
        dpP1.Y = udtAccess.Length + udtAccess.Depth * 2 - (Length1 / 3)
        ' The centre line is split round the arc: one part runs from the Y = Length + 2 * Depth
        ' end to the arc start, and the other from the arc end to Y 0.
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width / 2 + udtAccess.Depth
        dpP0.Y = udtAccess.Length + udtAccess.Depth * 2 - (Length1 / 3) - udtAccess.Diameter
        dpP1.X = udtAccess.Width / 2 + udtAccess.Depth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'set marking layer 102 and the color for marking lines
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront) 'Set color to black

        'Lower Face Cover
        'Draw bottom line
        dpP0.X = 0
        dpP0.Y = 0
        ' The face cover is Width - 3 by Diameter + 5.
        dpP1.X = udtAccess.Width - 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'draw left side
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Diameter + 5
        AddLineBP(dpP0, dpP1)

        'Draw top line
        dpP0.X = 0
        dpP0.Y = udtAccess.Diameter + 5
        dpP1.X = udtAccess.Width - 3
        dpP1.Y = udtAccess.Diameter + 5
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width - 3
        dpP0.Y = udtAccess.Diameter + 5
        dpP1.X = udtAccess.Width - 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Length / 2
        'write pattern name
        gsPieceName = "Car Seat Cover"
        DrawText(dpP0, 100)

        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Diameter / 2
        'write pattern name
        gsPieceName = "Face Cover"
        DrawText(dpP0, 102)

        'Separate the pieces
        dpP0.X = (udtAccess.Width / 2) + udtAccess.Depth + 3
        ' This places the face cover 3 past the cover's centre line at Width / 2 + Depth.
        dpP0.Y = 0
        SeparatePieces(102, dpP0)

    End Sub

    Friend Sub Sling()

        'Build a sling
        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'Draw top line
        dpP0.X = 0
        dpP0.Y = 0
        ' The sling is a single rectangle, half of Width by Length. Its label's X, Width / 2,
        ' falls on the right edge.
        dpP1.X = udtAccess.Width / 2 'width measurement
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'draw left side
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Length
        AddLineBP(dpP0, dpP1)

        'draw bottom line
        dpP0.X = 0
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width / 2 'width measurement
        dpP1.Y = udtAccess.Length
        AddLineBP(dpP0, dpP1)

        'draw right side
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)


        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Length / 2
        'write pattern name
        gsPieceName = "Sling"
        DrawText(dpP0, 100)

    End Sub

    ''' <summary>
    ''' A Width by Length rectangle whose X = Width side bows inward through one arc.
    ''' </summary>
    Friend Sub NursingPillow()

        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'build cauliflower
        Dim Radius As Double
        ' Only half of Radius, 2, is used: the arc's second point is 2 in from the side.
        Radius = 4
        'draw bottom line
        dpP0.X = 0
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Length
        AddLineBP(dpP0, dpP1)

        'draw top line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'draw left side
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Length
        AddLineBP(dpP0, dpP1)

        'Draw top right arch
        'measure at the right side of length
        Length1 = udtAccess.Length / 4
        ' Length1 / 3 is Length / 12. With Length 24 this leaves straights 2 long at both ends of
        ' the side, and the arc runs from Y 22 to 2 through (Width - 2, 20).
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Length - (Length1 / 3)
        dpP1.X = udtAccess.Width - Radius / 2
        dpP1.Y = udtAccess.Length - (Length1 / 3) - (Radius / 2)
        dpP2.X = udtAccess.Width
        dpP2.Y = (Length1 / 3)
        AddArcBP(dpP0, dpP1, dpP2)

        'Draw lever line
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Length - (Length1 / 3)
        AddLineBP(dpP0, dpP1)

        'Draw lever line
        dpP0.X = udtAccess.Width
        dpP0.Y = (Length1 / 3)
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Length / 2
        'write pattern name
        gsPieceName = "Nursing Pillow"
        DrawText(dpP0, 100)

    End Sub

    Friend Sub Swaddling()

        'Create the outside measurement for the rectangle
        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'build outside rectangle
        iHeight = udtMeas.Height
        ' Option Strict is Off, so this Double sum is rounded into the Integer, half to even: 30.5
        ' becomes 30 and 31.5 becomes 32. For example, gdShWrist 7 and ChestCir 18 give 14 + 9 + 8
        ' = 31. The body panel is iWidth / 3 wide, which is 10.333, because that division is done
        ' in Double.
        iWidth = gdShWrist * 2 + (udtMeas.ChestCir / 2) + 8
        iDepth = iHeight / 3
        'Draw top line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = iWidth / 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'draw left side line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = iDepth
        AddLineBP(dpP0, dpP1)

        'draw center fold line
        dpP0.X = iWidth / 3
        dpP0.Y = 0
        dpP1.X = iWidth / 3
        dpP1.Y = iDepth
        AddLineBP(dpP0, dpP1)

        'draw left inside bottom line
        dpP0.X = 0
        ' The side wings are iDepth wide on each side of the body and run from Y = iDepth to
        ' iHeight / 2 + iDepth / 2. Height 24 gives iDepth 8, wings from 8 to 16, and a body that
        ' goes on to 24.
        dpP0.Y = iHeight / 2 + iDepth / 2
        dpP1.X = -iDepth
        dpP1.Y = iHeight / 2 + iDepth / 2
        AddLineBP(dpP0, dpP1)

        'draw left inside left side line
        dpP0.X = -iDepth
        dpP0.Y = iHeight / 2 + iDepth / 2
        dpP1.X = -iDepth
        dpP1.Y = iDepth
        AddLineBP(dpP0, dpP1)

        'draw left inside top line
        dpP0.X = 0
        dpP0.Y = iDepth
        dpP1.X = -iDepth
        dpP1.Y = iDepth
        AddLineBP(dpP0, dpP1)

        'draw right inside bottom line
        dpP0.X = iWidth / 3
        dpP0.Y = iHeight / 2 + iDepth / 2
        dpP1.X = iWidth / 3 + iDepth
        dpP1.Y = iHeight / 2 + iDepth / 2
        AddLineBP(dpP0, dpP1)

        'draw right inside right side line
        dpP0.X = iWidth / 3 + iDepth
        dpP0.Y = iHeight / 2 + iDepth / 2
        dpP1.X = iWidth / 3 + iDepth
        dpP1.Y = iDepth
        AddLineBP(dpP0, dpP1)

        'draw right inside top line
        dpP0.X = iWidth / 3
        dpP0.Y = iDepth
        dpP1.X = iWidth / 3 + iDepth
        dpP1.Y = iDepth
        AddLineBP(dpP0, dpP1)

        'draw bottom line
        dpP0.X = 0
        dpP0.Y = iDepth + iHeight / 2 + iDepth / 2
        dpP1.X = iWidth / 3
        dpP1.Y = iDepth + iHeight / 2 + iDepth / 2
        ' P0 and P1 are a third of the bottom edge in from each end, and P2 is its middle. They
        ' become the ends and crown of the curved bottom.
        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP0, dpP1, LegLength / 3, P0)
        Locate(dpP1, dpP0, LegLength / 3, P1)
        LocateMid(dpP0, dpP1, P2)
        'adjust the x value to toggle up the center at 1" on each side
        dpP1.X = 0
        dpP1.Y = iHeight / 2 + iDepth / 2
        ' P0 and P1 are moved 1 toward the wing corners, so the arc ends leave the straight bottom
        ' line while P2 stays on it.
        Locate(P0, dpP1, 1, P0)
        AddLineBP(P0, dpP1)
        dpP1.X = iWidth / 3
        dpP1.Y = iHeight / 2 + iDepth / 2
        Locate(P1, dpP1, 1, P1)
        AddLineBP(P1, dpP1)

        AddArcBP(P0, P2, P1)

        dpP0.X = 5
        dpP0.Y = iHeight / 2
        'write pattern name
        gsPieceName = "Swaddling"
        DrawText(dpP0, 100)

        'Set Marking layer and start pocket location
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ' P0, P1 and P2 still hold the bottom-edge points worked out for layer 100. The top pocket
        ' reuses them, so nothing between the two blocks may reassign them.
        dpP1.X = 0
        dpP1.Y = iHeight / 2 + iDepth / 2
        ' P3 and P4 are 1 in from the wing corners toward P0 and P1. The top pocket is the band
        ' between the two arcs.
        Locate(dpP1, P0, 1, P3)
        'draw left side line
        AddLineBP(P0, P3)
        dpP1.X = iWidth / 3
        dpP1.Y = iHeight / 2 + iDepth / 2
        Locate(dpP1, P1, 1, P4)
        'draw right side line
        AddLineBP(P1, P4)

        AddArcBP(P0, P2, P1) 'Draw line from inside pocket to inside pocket

        ' The bulge point is 0.25 along X and 0.05 along Y from P3, so the arc from P3 to P4 stays
        ' close to a straight line.
        dpP1.X = P3.X + 0.25
        dpP1.Y = P3.Y + 0.05
        AddArcBP(P3, dpP1, P4)

        dpP0.X = 8
        dpP0.Y = iHeight - 5
        'write pattern name
        gsPieceName = "Top Pocket"
        DrawText(dpP0, 104)

        'Set marking layer and wrist pocket location
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        'Draw inside bottom line
        dpP0.X = -1
        ' The side pocket is the left wing minus a 1-wide strip at the body edge, with X running
        ' from -iDepth to -1.
        dpP0.Y = iHeight / 2 + iDepth / 2
        dpP1.X = -iDepth
        dpP1.Y = iHeight / 2 + iDepth / 2
        AddLineBP(dpP0, dpP1)
        'draw inside left side line
        dpP0.X = -iDepth
        dpP0.Y = iHeight / 2 + iDepth / 2
        dpP1.X = -iDepth
        dpP1.Y = iDepth
        AddLineBP(dpP0, dpP1)
        'draw inside top line
        dpP0.X = -1
        dpP0.Y = iDepth
        dpP1.X = -iDepth
        dpP1.Y = iDepth
        AddLineBP(dpP0, dpP1)
        'draw inside right side line
        dpP0.X = -1
        dpP0.Y = iDepth
        dpP1.X = -1
        dpP1.Y = iHeight / 2 + iDepth / 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = -iDepth / 2
        dpP0.Y = iHeight / 2
        'write pattern name
        gsPieceName = "Side Pockets"
        DrawText(dpP0, 105)

        'Set Marking layer and bottom pocket location
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        'draw top line
        dpP0.X = 0
        dpP0.Y = 0
        ' The bottom pocket is the body width by iDepth + 3.
        dpP1.X = iWidth / 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        'draw left side line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = iDepth + 3
        AddLineBP(dpP0, dpP1)
        'draw center fold line
        dpP0.X = iWidth / 3
        dpP0.Y = 0
        dpP1.X = iWidth / 3
        dpP1.Y = iDepth + 3
        AddLineBP(dpP0, dpP1)
        'draw bottom line
        dpP0.X = iWidth / 3
        dpP0.Y = iDepth + 3
        dpP1.X = 0
        dpP1.Y = iDepth + 3
        AddLineBP(dpP0, dpP1)

        dpP0.X = 5
        dpP0.Y = 3
        'write pattern name
        gsPieceName = "Bottom Pocket"
        DrawText(dpP0, 102)

        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

        'Separate the pieces
        dpP0.X = iHeight / 2 + (iDepth / 2 * 3)
        ' These offsets scale with the pattern. Height 24 gives X 24 for the top and bottom
        ' pockets and 36 for the side pocket.
        dpP0.Y = 2
        SeparatePieces(104, dpP0)

        dpP0.X = iHeight / 2 + (iDepth / 2 * 6)
        dpP0.Y = 0
        SeparatePieces(105, dpP0)


        dpP0.X = iHeight / 2 + (iDepth / 2 * 3)
        dpP0.Y = -7
        SeparatePieces(102, dpP0)


    End Sub

    Friend Sub DiaperStacker()

        ' iBack is the body's width. Width 12 and Depth 6 give 18, with dashed slot lines at 6 and
        ' 12 and a body Height - 9 tall.
        Dim iBack As Double = udtAccess.Width + udtAccess.Depth
        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'Draw the top line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' The handle is read right after the base's top edge, so only that line is flagged
        ' do-not-copy.
        bReturnVal = gActiveCAD.Last(glEHandle0) 'get previous found
        SetDoNotCopyXData(glEHandle0) 'set
        'sides
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)
        FilledCircleMarking(dpP0)
        FilledCircleMarking(dpP1)
        dpP0.X = 0
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        FilledCircleMarking(dpP0)
        FilledCircleMarking(dpP1)
        dpP0.X = udtAccess.Width / 2 ' draw center shoulder marking
        dpP0.Y = 0
        FilledRectangleMarking(dpP0)

        'set marking layer 104 and the color for marking lines
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack) 'Set color to black

        'Draw the front top 
        dpP0.X = 0
        ' The centre back fold overhangs both ends of the body by SeamAll. Its handle is read at
        ' once for SetMirrorLineXData.
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = udtAccess.Height - 9 + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0) 'get previous found
        SetMirrorLineXData(glEHandle0) 'set

        'Draw the bottom line
        'Draw the right line for the stacker top
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = iBack
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtAccess.Height - 9
        dpP1.X = iBack
        dpP1.Y = udtAccess.Height - 9
        AddLineBP(dpP0, dpP1)
        dpP0.X = iBack
        dpP0.Y = udtAccess.Height - 9
        dpP1.X = iBack
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        FilledRectangleMarking(dpP1)
        RectangleMarking(dpP0)

        'Set color to red for slot lines
        gActiveCAD.SetColor(-1, System.Drawing.Color.Red)
        ' The dashed red slot lines are followed by a reset below, before the shoulder marks are
        ' drawn.
        gActiveCAD.SetLineType(-1, 1)

        'draw liner lines
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = udtAccess.Height - 9
        AddLineBP(dpP0, dpP1)
        dpP0.X = iBack - (udtAccess.Width / 2)
        dpP0.Y = 0
        dpP1.X = iBack - (udtAccess.Width / 2)
        dpP1.Y = udtAccess.Height - 9
        AddLineBP(dpP0, dpP1)

        'Set Linetype and color back to normal
        gActiveCAD.SetColor(-1, colUBack) 'Set color to black
        gActiveCAD.SetLineType(-1, 0) 'Set back to a Solid Line
        'Draw center shoulder markings
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = 0
        FilledCircleMarking(dpP0)
        dpP0.X = iBack - (udtAccess.Width / 2)
        dpP0.Y = 0
        FilledCircleMarking(dpP0)

        'set marking layer 102 and the color for marking lines
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront) 'Set color to black

        'Draw the left side line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 4.5
        AddLineBP(dpP0, dpP1)

        'Draw arcs
        'Draw left arc
        dpP0.X = udtAccess.Width / 3
        ' The top is 9 tall with straight sides up to 4.5. Its rounded corners start a third of
        ' Width in from each side. The same 9 is taken off Height for the body.
        dpP0.Y = 9
        dpP1.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP1.Y = 9
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP0.Y = 9
        dpP1.X = udtAccess.Width - ((udtAccess.Width / 3) - 0.25)
        dpP1.Y = 9
        dpP2.X = udtAccess.Width
        dpP2.Y = 4.5
        AddArcBP(dpP0, dpP1, dpP2)

        'draw right arc
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = 9
        dpP1.X = (udtAccess.Width / 3) - 0.25
        dpP1.Y = 9
        dpP2.X = 0
        dpP2.Y = 4.5
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 4.5
        AddLineBP(dpP0, dpP1)
        'draw bottom fold line
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = 0
        RectangleMarking(dpP0)

        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Length / 2
        'write pattern name
        gsPieceName = "Stacker Base"
        DrawText(dpP0, 100)

        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Height / 2
        'write pattern name
        gsPieceName = "Stacker Body on Fold"
        DrawText(dpP0, 104)


        dpP0.X = udtAccess.Width / 2
        dpP0.Y = 4.5
        'write pattern name
        gsPieceName = "Stacker Top"
        DrawText(dpP0, 102)

        'Separate the pieces
        dpP0.X = 20
        dpP0.Y = 0
        SeparatePieces(104, dpP0)

        dpP0.X = 0
        ' This moves the top 1.5 * Depth clear of the base, which is Depth tall.
        dpP0.Y = udtAccess.Depth + (udtAccess.Depth / 2)
        SeparatePieces(102, dpP0)

    End Sub

    ''' <summary>
    ''' The diaper is one outline. Its Y = Length edge is the full Width, its legs curve inward, and
    ''' its Y 0 edge is 1 narrower on each side, running from X 1 to Width - 1.
    ''' </summary>
    Friend Sub Diaper()

        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black

        'build cauliflower
        'draw bottom line
        dpP0.X = 0
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Length
        AddLineBP(dpP0, dpP1)
        'draw strap opening lines
        dpP0.X = udtAccess.Width / 4
        ' The elastic mark covers the middle half of the width, 1 in from the Y = Length edge;
        ' Width 16 gives X 4 to 12.
        dpP0.Y = udtAccess.Length - 1
        dpP1.X = udtAccess.Width - (udtAccess.Width / 4)
        dpP1.Y = udtAccess.Length - 1
        DrawMarkings(dpP0, dpP1)
        'Write Note
        dpP0.X = udtAccess.Width / 2
        ' This reuses dpP0.Y left by the elastic marking, which is Length - 1. The note therefore
        ' sits at Length - 1.375; Length 18 puts it at 16.625.
        dpP0.Y = dpP0.Y - 0.375
        AddTextBP(dpP0, "Elastic")
        'draw left side
        dpP0.X = 0
        dpP0.Y = udtAccess.Length
        dpP1.X = 0
        ' A straight side runs from Length down to 5/6 of it. From there a slant goes to P0,
        ' halfway toward (Width / 3, Length / 2), and an arc continues to X 1 at Y = Length / 6.
        dpP1.Y = udtAccess.Length - (udtAccess.Length / 6)
        AddLineBP(dpP0, dpP1)
        'Draw left side arch
        'find mid point to get bulge for arc
        dpP0.X = (udtAccess.Width / 3)
        dpP0.Y = udtAccess.Length / 2
        dpP1.X = 0
        dpP1.Y = udtAccess.Length - (udtAccess.Length / 6)
        LocateMid(dpP0, dpP1, P0)
        AddLineBP(dpP1, P0)
        ' Circle marks sit on P0, P1, P3 and P4, the joints and second points of the leg curves.
        CircleMarking(P0)
        'find another point on the arc
        'work off the mid point for x
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Length / 3
        ' Length1, from (Width / 3, Length / 3) to (1, Length / 6), only sets how far P1 lies from
        ' the arc's end.
        dpP1.X = 1
        dpP1.Y = udtAccess.Length / 6
        Length1 = LINELENGTH(dpP0, dpP1)
        Locate(dpP1, dpP0, Length1 / 3, P1)

        AddArcBP(dpP1, P1, P0)
        CircleMarking(P1)
        'draw left side of top back piece
        dpP0.X = 1
        dpP0.Y = 0
        dpP1.X = 1
        dpP1.Y = udtAccess.Length / 6
        AddLineBP(dpP0, dpP1)
        'find mid point to get bulge for arc
        'Draw Right line
        'find mid point to get bulge for arc
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Length - (udtAccess.Length / 6)
        AddLineBP(dpP0, dpP1)
        'Draw right arch
        'find mid point to get bulge for arc
        dpP0.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP0.Y = udtAccess.Length / 2
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Length - (udtAccess.Length / 6)
        LocateMid(dpP0, dpP1, P3)
        AddLineBP(dpP1, P3)
        CircleMarking(P3)
        dpP0.X = udtAccess.Width - 1
        dpP0.Y = udtAccess.Length / 6
        dpP1.X = udtAccess.Width - 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        'find another point on the arc
        'work off the mid point for x
        dpP0.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP0.Y = udtAccess.Length / 3
        dpP1.X = udtAccess.Width - 1
        dpP1.Y = (udtAccess.Length / 6)
        Length1 = LINELENGTH(dpP0, dpP1)
        Locate(dpP1, dpP0, Length1 / 3, P4)
        AddArcBP(dpP1, P4, P3)
        CircleMarking(P4)
        'Draw bottom line
        dpP0.X = 1
        dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'set marking layer 102 and the color for marking lines
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront) 'Set color to black

        'Draw the extra piece for pocket marking
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = 1
        dpP1.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP1.Y = 1
        AddLineBP(dpP0, dpP1)
        ' The handle is read right after the soaker pad's first edge, so only that line is flagged
        ' do-not-copy.
        bReturnVal = gActiveCAD.Last(glEHandle0) 'get previous found
        SetDoNotCopyXData(glEHandle0) 'set

        ' The soaker pad covers the middle third of the width and stops 1 short of both Y edges.
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Length - 1
        dpP1.X = udtAccess.Width / 3
        dpP1.Y = 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP0.Y = udtAccess.Length - 1
        dpP1.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP1.Y = 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Length - 1
        dpP1.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP1.Y = udtAccess.Length - 1
        AddLineBP(dpP0, dpP1)

        ' Nothing in this routine adds seam allowance, so these outlines are the cut edges
        ' whatever SeamAll holds.
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Length / 2
        'write pattern name
        gsPieceName = "Diaper"
        DrawText(dpP0, 100)
        dpP0.Y = dpP0.Y - 0.25
        gsPieceName = "No Seams - Serge All Edges"
        AddTextBP(dpP0, gsPieceName)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Length / 2
        'write pattern name
        gsPieceName = "Soaker Pad"
        DrawText(dpP0, 102)

        'Separate the pieces
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        SeparatePieces(102, dpP0)

    End Sub

    ''' <summary>
    ''' The back (100) is an arc over two slanted sides. The front (104) has arched edges sized from
    ''' the back's edge length.
    ''' </summary>
    Friend Sub Bonnet()

        Try

            'set marking layer 100 and the color for marking lines
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront) 'Set color to black

            'draw top curved line
            'Top Back
            dpP0.X = 0
            dpP0.Y = udtAccess.Height
            dpP1.X = udtAccess.Width
            dpP1.Y = udtAccess.Height
            ' P0, the middle of the Y = Height line, is the crown of the back arc. P1 and P2 lie 2
            ' along the slanted sides from (0, Height) and (Width, Height).
            LocateMid(dpP0, dpP1, P0)

            dpP0.X = 0
            dpP0.Y = udtAccess.Height
            P4.X = 0.25
            P4.Y = 0
            'draws left edge arc
            Locate(dpP0, P4, 2, P1)
            dpP0.X = udtAccess.Width
            dpP0.Y = udtAccess.Height
            P5.X = udtAccess.Width - 0.25
            P5.Y = 0
            'draws right edge arc
            Locate(dpP0, P5, 2, P2)
            AddArcBP(P1, P0, P2)
            Length1 = LENGTHOFARC(P1, P0, P2)
            'draws bottom line
            AddLineBP(P4, P5)
            AddLineBP(P1, P4)
            Length2 = LINELENGTH(P1, P4)
            AddLineBP(P2, P5)
            Length3 = LINELENGTH(P2, P5)

            ' FinLength is the whole shaped edge of the back: the arc plus both slanted sides. The
            ' front's straight edge, drawn from 0 to FinLength below, has exactly this length.
            FinLength = Length1 + Length2 + Length3

            'set marking layer 104 and the color for marking lines
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack) 'Set color to black

            'Front Bonnet
            'draw bottom line
            dpP0.X = -1
            ' The front's arch line lies at 1.5 * Depth and runs 1 past both ends of FinLength.
            dpP0.Y = udtAccess.Depth + (udtAccess.Depth / 2)
            dpP1.X = FinLength + 1
            dpP1.Y = udtAccess.Depth + (udtAccess.Depth / 2)
            Length1 = LINELENGTH(dpP0, dpP1)
            'draws front arches
            Length2 = ((udtAccess.Depth / 2) + 0.5) / 1.5
            Locate(dpP0, dpP1, Length1 / 8, P0)
            Locate(dpP1, dpP0, Length1 / 8, P1)
            LocateMid(P0, P1, P2)
            ' The ends are raised only after P2 was taken as the midpoint. The crown of the arch
            ' stays on the line at 1.5 * Depth and only its ends move.
            P0.Y = P0.Y - Length2
            P1.Y = P1.Y - Length2
            AddArcBP(P0, P2, P1)

            dpP0.X = -1
            dpP0.Y = udtAccess.Depth
            dpP1.X = -0.75
            dpP1.Y = udtAccess.Depth
            AddArcBP(dpP0, dpP1, P0)
            EaseCircleMarking(P0)

            dpP0.X = FinLength + 1
            dpP0.Y = udtAccess.Depth
            dpP1.X = FinLength + 0.75
            dpP1.Y = udtAccess.Depth
            AddArcBP(dpP0, dpP1, P1)
            EaseCircleMarking(P1)

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -1
            dpP1.Y = udtAccess.Depth
            AddLineBP(dpP0, dpP1)

            dpP0.X = FinLength + 1
            dpP0.Y = udtAccess.Depth
            dpP1.X = FinLength
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = FinLength
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)


            dpP0.X = 0.5
            dpP0.Y = 0
            dpP1.X = FinLength - 0.5
            dpP1.Y = 0
            FilledCircleMarking(dpP0)
            FilledCircleMarking(dpP1)

            dpP0.X = udtAccess.Width / 3
            dpP0.Y = 2
            'write pattern name
            gsPieceName = "Bonnet Back"
            DrawText(dpP0, 100)

            dpP0.X = udtAccess.Width / 2
            dpP0.Y = 2
            'write pattern name
            gsPieceName = "Bonnet"
            DrawText(dpP0, 104)

            'Add seams if given
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

            'Separate the pieces
            dpP0.X = udtAccess.Width * 2
            dpP0.Y = 0
            SeparatePieces(104, dpP0)

        Catch ex As Exception
            'Error Handling with program error stop warning
            Dim thismethod As String = MethodBase.GetCurrentMethod().Name
            ' Any exception ends the routine here. Nothing removes what was drawn before the
            ' failure, and the later seams, labels and separation are skipped.
            GeneralError(thismethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The hat body is cut on a fold (100). The band (104) is 1 deep, with curved ends reaching Y =
    ''' -Depth.
    ''' </summary>
    Friend Sub WinterHat()

        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black
        ' The body is half the circumference less 1. Circum 16 gives a half 7 wide and 16 tall,
        ' narrowing from 5.5 at the top to full width at Y 5.333.
        Dim dLength As Double = udtAccess.Circum / 2 - 1
        Dim dHeight As Double = udtAccess.Circum

        'Draw Bottom line, use 1/2 circum - 1"
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Draw cf line
        dpP0.X = dLength
        ' The fold overhangs top and bottom by SeamAll. This routine keeps the handle in EHandle,
        ' not glEHandle0.
        dpP0.Y = dHeight + udtSetting.SeamAll
        dpP1.X = dLength
        dpP1.Y = 0 - udtSetting.SeamAll
        DrawCF(dpP0, dpP1) 'Draws design fold
        bReturnVal = gActiveCAD.Last(EHandle) 'get previous found
        SetMirrorLineXData(EHandle) 'set

        'Draw Top line
        dpP0.X = dLength
        dpP0.Y = dHeight
        dpP1.X = dLength - 1.5
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1) 'Draws line across the top

        'Draw left
        dpP0.X = dLength - 1.5
        dpP0.Y = dHeight
        dpP1.X = 0
        dpP1.Y = (dHeight / 3)
        AddLineBP(dpP0, dpP1) 'Draws side of tie

        'Draw left
        dpP0.X = 0
        dpP0.Y = (dHeight / 3)
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1) 'Draws side of tie

        'Add Text
        dpP0.X = 2
        dpP0.Y = 2
        gsPieceName = "Hat"
        DrawStyleText(dpP0, 100)
        gsPieceName = "Place on Fold"
        dpP0.Y = dpP0.Y - 0.375
        AddTextBP(dpP0, gsPieceName)

        'Draw Marking layer
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack) 'Set color to black

        'Draw Facing for binding
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Draw cf line
        dpP0.X = dLength
        ' The band's fold runs from SeamAll above Y 0 to SeamAll below the 1-deep binding edge.
        dpP0.Y = udtSetting.SeamAll
        dpP1.X = dLength
        dpP1.Y = -(1 + udtSetting.SeamAll)
        DrawCF(dpP0, dpP1) 'Draws design fold
        bReturnVal = gActiveCAD.Last(EHandle) 'get previous found
        SetMirrorLineXData(EHandle) 'set


        'side for binding
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = -1
        AddLineBP(dpP0, dpP1) 'Draws side of band
        ' 1 / 2 is floating-point division in VB, so this subtracts 0.5. With Circum 16, dLength
        ' is 7 and P0.X = 7 - (2.333 + 0.5) = 4.167. P1.X below is 2.333 - 0.5 = 1.833.
        P0.X = dLength - ((dLength / 3) + 1 / 2)
        P0.Y = -udtAccess.Depth
        dpP0.X = dLength
        dpP0.Y = -1
        dpP1.X = P0.X
        dpP1.Y = P0.Y + 0.25
        'Draw arc to fold location
        AddArcBP(P0, dpP1, dpP0)
        P1.X = (dLength / 3) - 1 / 2
        P1.Y = -udtAccess.Depth
        dpP0.X = 0
        dpP0.Y = -1
        dpP1.X = P1.X
        dpP1.Y = P1.Y + 0.25
        'Draw arc to fold location
        AddArcBP(P1, dpP1, dpP0)
        AddLineBP(P0, P1)

        'Draw Designer Folds markings
        CircleMarking(P0)
        CircleMarking(P1)

        ' With dLength 7 and Depth 2, P0 is (4.167, -2) and P1 is (1.833, -2). They are 2.333
        ' apart, so gdFacingWidth is 4.667. gdFacingWidth, gdFacingLength and gsPieceName are all
        ' set before GeneralFacing and are not read again in this routine.
        gdFacingWidth = LINELENGTH(P0, P1) * 2

        'Add Text
        dpP0.X = dLength / 3
        dpP0.Y = -1
        gsPieceName = "Hat Band"
        AddTextBP(dpP0, gsPieceName)
        gsPieceName = "Place on Fold"
        dpP0.Y = dpP0.Y - 0.375
        AddTextBP(dpP0, gsPieceName)

        gsPieceName = "Foldline"
        dpP0.X = dLength - 1
        dpP0.Y = -0.5
        AddTextBP(dpP0, gsPieceName)

        gdFacingLength = 20
        gsPieceName = "Tie Ends"
        'create the facing to finish the tie ends
        GeneralFacing(True, True) 'Creates the facings for shields

        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        'Separate the pieces
        dpP0.X = dLength + 3
        dpP0.Y = 5
        SeparatePieces(104, dpP0)
        dpP0.X = dLength + 10
        dpP0.Y = 0
        ' Nothing in this routine sets layer 129 itself, so this offset is kept after the
        ' GeneralFacing call.
        SeparatePieces(129, dpP0)

    End Sub

    ''' <summary>
    ''' Half a blanket lies on a fold at X = Width / 2. It is Height tall and 1 narrower at the Y 0
    ''' end.
    ''' </summary>
    Friend Sub BlanketWrap()

        Try
            'set marking layer 100 and the color for marking lines
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront) 'Set color to black

            'Draw bottom half of cauliflower
            dpP0.X = 0
            dpP0.Y = udtAccess.Height
            dpP1.X = udtAccess.Width / 2
            dpP1.Y = udtAccess.Height
            AddLineBP(dpP0, dpP1)

            'Draw cf line
            dpP0.X = udtAccess.Width / 2
            ' The fold reaches SeamAll past Y = Height and 2 * SeamAll beyond Y = Height / 4.
            dpP0.Y = udtAccess.Height + udtSetting.SeamAll
            dpP1.X = udtAccess.Width / 2
            dpP1.Y = (udtAccess.Height / 4) - (udtSetting.SeamAll * 2)
            DrawCF(dpP0, dpP1)

            'Draw top half of cauliflower
            dpP0.X = (udtAccess.Width / 2) - 1
            dpP0.Y = 0
            dpP1.X = udtAccess.Width / 2
            dpP1.Y = udtAccess.Height / 4
            AddLineBP(dpP0, dpP1)

            'draw arc
            dpP0.X = 0
            dpP0.Y = udtAccess.Height
            dpP1.X = 0
            dpP1.Y = udtAccess.Height - 0.25
            dpP2.X = (udtAccess.Width / 2) - 1
            dpP2.Y = 0
            AddArcBP(dpP0, dpP1, dpP2)
            ' LocatePtArc is given the arc's points end first, with a quarter of the arc's length.
            Length1 = LENGTHOFARC(dpP0, dpP1, dpP2)
            'Locate grip marking
            LocatePtArc(dpP2, dpP1, dpP0, Length1 / 4, P0)

            'Draw grip marking
            dpP0.X = P0.X
            ' The grip mark runs Height / 3 along Y from that point.
            dpP0.Y = P0.Y + (udtAccess.Height / 3)
            DrawMarkings(dpP0, P0)

            gsPieceName = "Blanket Wrap"
            dpP0.X = udtAccess.Width / 3
            dpP0.Y = udtAccess.Height / 3
            'write text
            DrawText(dpP0, 100)
            'Add seams if given
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        Catch ex As Exception
            'Error Handling with program error stop warning
            Dim thismethod As String = MethodBase.GetCurrentMethod().Name
            GeneralError(thismethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The upper (100) and the sole (104) are drawn for small sizes only.
    ''' </summary>
    Friend Sub Booties()

        Try

            Dim dLegLength, dToeLength As Double

            ' Only a Length up to 4 draws anything. For a larger Length the routine leaves the
            ' drawing empty and raises no error.
            If udtAccess.Length <= 4 Then
                ' Example for Length 4: dLegLength is 4.25 and dToeLength is 4. The upper is 4
                ' wide, and the sole is 4.5 tall by 2.125 wide.
                dLegLength = udtAccess.Length + 0.25
                dToeLength = udtAccess.Length / 2 + 2
                'set marking layer 100 and the color for marking lines
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront) 'Set color to black

                'Draw the bottom line
                'this is a measurement
                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = dToeLength
                dpP1.Y = 0
                DrawMarkings(dpP0, dpP1)

                'Draw the left side line
                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = 0
                dpP1.Y = 1
                AddLineBP(dpP0, dpP1)

                'Draw facing
                dpP0.X = 0
                dpP0.Y = 1
                dpP1.X = dToeLength
                dpP1.Y = 1
                AddLineBP(dpP0, dpP1)

                'Draw cf line
                dpP0.X = dToeLength
                dpP0.Y = 0
                dpP1.X = dToeLength
                ' This short fold spans the 1-deep facing plus SeamAll. It gets no mirror data;
                ' the longer fold below does.
                dpP1.Y = 1 + udtSetting.SeamAll
                DrawCF(dpP0, dpP1)

                'Draw cf line
                dpP0.X = dToeLength
                dpP0.Y = 0
                dpP1.X = dToeLength
                ' The lower fold runs from Y 0 past the upper's lowest point, -(dLegLength + 0.5),
                ' by one seam allowance. That is -4.75 - SeamAll for Length 4.
                dpP1.Y = -(dLegLength + 0.5 + udtSetting.SeamAll)
                DrawCF(dpP0, dpP1)
                bReturnVal = gActiveCAD.Last(glEHandle0) 'get previous found
                SetMirrorLineXData(glEHandle0) 'set

                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = 0
                dpP1.Y = -(dLegLength / 3)
                AddLineBP(dpP0, dpP1)

                'Draw Facing
                'find mid point for bulge and draw facing arc
                dpP0.X = 0
                dpP0.Y = -(dLegLength / 3)
                dpP1.X = dToeLength
                dpP1.Y = -(dLegLength + 0.5)
                LocateMid(dpP0, dpP1, P0)

                dpP0.X = dToeLength - 0.25
                dpP0.Y = -(dLegLength + 0.5)
                dpP1.X = dToeLength
                dpP1.Y = -(dLegLength + 0.5)
                AddArcBP(P0, dpP0, dpP1)
                'draw last line to Facing
                dpP0.X = 0.25
                dpP0.Y = -(dLegLength / 3)
                dpP1.X = 0
                dpP1.Y = -(dLegLength / 3)
                AddArcBP(P0, dpP0, dpP1)

                'Draw Marking layer for sole
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack) 'Set color to black

                ' P0 is the middle of the sole's top edge, at X = dLegLength / 4 and Y =
                ' dLegLength + 0.25. It is the crown of the top arc.
                dpP0.X = 0
                dpP0.Y = dLegLength + 0.25
                dpP1.X = dLegLength / 2
                dpP1.Y = dLegLength + 0.25
                'find mid point for bulge
                LocateMid(dpP0, dpP1, P0)

                'Draw Sole piece
                dpP0.X = 0.25
                dpP0.Y = 0
                dpP1.X = (dLegLength / 2) - 0.25
                dpP1.Y = 0
                'find mid point for bulge
                LocateMid(dpP0, dpP1, P3)

                dpP0.X = 0.25
                dpP0.Y = 0
                dpP1.X = 0
                dpP1.Y = dLegLength + 0.25
                'find point a 1/4" from top right corner
                Locate(dpP0, dpP1, 0.25, P4)
                Locate(dpP1, dpP0, 0.25, P1)

                dpP0.X = (dLegLength / 2)
                dpP0.Y = dLegLength + 0.25
                dpP1.X = (dLegLength / 2) - 0.25
                dpP1.Y = 0
                'draw arc 1/4" from top left corner
                Locate(dpP0, dpP1, 0.25, P2)
                ' P1 and P4 on the left edge, and P2 and P5 on the right, are each 0.25 in from
                ' the ends of the sole's side edges. That leaves each corner to be closed by an
                ' arc.
                Locate(dpP1, dpP0, 0.25, P5)

                'find midpoint to adjust arc for point
                LocateMid(P1, P4, P6)
                LocateMid(P2, P5, P7)
                ' The side bulge points move 0.5 outward from the middles of their edges, P6 to
                ' the left and P7 to the right, so both sides of the sole curve out.
                P6.X = P6.X - 0.5
                P7.X = P7.X + 0.5

                'create arc for top of the body
                AddArcBP(P1, P0, P2)

                'create arc for bottom of body
                AddArcBP(P4, P3, P5)

                'create bottom left and right extra arcs
                AddArcBP(P1, P6, P4)
                AddArcBP(P2, P7, P5)

                'Add text
                dpP0.X = 0
                dpP0.Y = (dLegLength / 2)
                'write pattern name
                gsPieceName = "Footie Sole"
                DrawText(dpP0, 104)

                dpP0.X = 1
                dpP0.Y = -0.5
                'write pattern name
                gsPieceName = "Footie Upper"
                DrawText(dpP0, 100)

                'Add seams if given
                If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
                If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

                'Separate the pieces
                dpP0.X = udtAccess.Length * 2
                dpP0.Y = -dLegLength
                SeparatePieces(104, dpP0)

            End If

        Catch ex As Exception
            'Error Handling with program error stop warning
            Dim thismethod As String = MethodBase.GetCurrentMethod().Name
            GeneralError(thismethod, ex)

        End Try

    End Sub

End Module
