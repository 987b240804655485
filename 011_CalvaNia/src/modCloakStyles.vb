' Drafts two mantle pattern pieces on CAD layer 100 in the front color, building each outline from
' straight lines and three-point arcs and adding seam allowances when a seam width is set.
' TwelveMantle derives the piece from neck measurements and the fin length. ElevenMantle draws a
' fixed neck opening sized only by fin length and seam width. Both routines share the module-level
' scratch points, so each point is reassigned right before the call that reads it.
Option Strict Off
Option Explicit On
Module modCloakStyles
    ''' <summary>
    ''' Scratch points shared by both routines; they are overwritten before each use, so no value
    ''' carries over between calls.
    ''' </summary>
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d

    Private FExtension As Double
    Private CfNeckPt As modStructures.Point2d
    Private CbNeckPt As modStructures.Point2d
    Private CfHem As modStructures.Point2d
    Private CbHem As modStructures.Point2d

    Private FrontFinLength As Integer


    Private BArmDepth As modStructures.Point2d
    Private BCenterHem As modStructures.Point2d
    Private BSideHem As modStructures.Point2d
    Private FArmDepth As modStructures.Point2d
    Private FCenterHem As modStructures.Point2d
    Private FSideHem As modStructures.Point2d

    Friend Sub TwelveMantle()
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        'Front and back neck
        CfNeckPt.X = 0
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth

        FrontFinLength = -(udtSetting.FinLength)
        CalcNeckline()
        CalcNeckShoulderPoints(0)
        GetExtensions(FExtension, 0.0#)
        CalcNeckLength(CfNeckPt, CbNeckPt)
        CfHem.X = CfNeckPt.X
        CfHem.Y = FrontFinLength
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        LocatePtArc(CfNeckPt, dpP1, gdpFNeckPt, gdFNeckLength + gdBNeckLength, CbNeckPt)
        ' The back hem runs horizontally out from the back neck point by the neck height plus the
        ' fin length; e.g. a back neck at (-10, 4) with fin length 20 gives a hem point at (-34,
        ' 4).
        CbHem.X = CbNeckPt.X - (CbNeckPt.Y + udtSetting.FinLength)
        CbHem.Y = CbNeckPt.Y

        AddLineBP(CfNeckPt, CfHem)
        dpP1.X = CbNeckPt.X
        dpP1.Y = CbNeckPt.Y - 0.25
        AddArcBP(CfNeckPt, dpP1, CbNeckPt)

        ' Closure 0 treats center back as a fold, with seam-width offsets at both ends and a label
        ' at half the hem's x position; any other closure draws a plain edge.
        Select Case udtStyle.BClosure
            Case 0 'Cb on Fold

                DrawCB(CbNeckPt, CbHem)
                If udtSetting.SeamAll > 0.0# Then
                    dpP0.X = CbNeckPt.X + udtSetting.SeamAll
                    dpP0.Y = CbNeckPt.Y
                    DrawMarkings(CbNeckPt, dpP0)

                    dpP0.X = CbHem.X - udtSetting.SeamAll
                    dpP0.Y = CbHem.Y
                    DrawMarkings(CbHem, dpP0)

                    dpP0.X = CbHem.X / 2
                    dpP0.Y = CbNeckPt.Y - 0.5
                    gsPieceName = "Place on Fold"
                    AddTextBP(dpP0, gsPieceName)
                End If
            Case Else
                AddLineBP(CbNeckPt, CbHem)
        End Select

        dpP1.X = CfHem.X - 0.25
        dpP1.Y = CfHem.Y
        ' Joins the front hem to the back hem, closing the outline.
        AddArcBP(CfHem, dpP1, CbHem)

        dpP0.X = -5.0#
        dpP0.Y = CfNeckPt.Y - 3.0#

        gsPieceName = "Mantle Front/Back"
        DrawStyleText(dpP0, 100)

        If udtSetting.SeamAll > 0.0# Then
            AddSeams(100, colUFront, True)
        End If
    End Sub

    Friend Sub ElevenMantle()
        Dim TotalEase As Double = 0
        Dim ChestGusset As Double = 0
        Dim Found As Boolean = False

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        ' The fold edge and the vertical edge both extend TotalEase; e.g. fin length 20 and seam
        ' 0.5 give 21, so the vertical edge runs from 0 to -21.
        TotalEase = (udtSetting.FinLength + udtSetting.SeamAll * 2)
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 144 / 12 : dpP1.Y = 0

        AddLineBP(dpP0, dpP1)
        dpP0.X = TotalEase * 0.75 : dpP0.Y = -0.25
        AddTextBP(dpP0, "Place on Fold") : dpP0.X = 22 : dpP0.Y = 0
        dpP1.X = TotalEase : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' The neck opening is the gap between x 12 and 22 on the fold line, passing through a
        ' point 4 units below it.
        dpP0.X = 12 : dpP0.Y = 0 : dpP1.X = 16 : dpP1.Y = -4 : dpP2.X = 22 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        ' Front and back neck lengths are each set to half the drawn neck arc and stored in the
        ' shared globals.
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, dpP2) / 2
        gdBNeckLength = gdFNeckLength
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = -TotalEase

        AddLineBP(dpP0, dpP1)
        dpP0.X = TotalEase : dpP0.Y = 0 : dpP1.X = 1 / 4 : dpP1.Y = -TotalEase : dpP2.X = 0 : dpP2.Y = -TotalEase
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = (TotalEase) / 2 : dpP0.Y = -(TotalEase) / 2
        gsPieceName = "Mantle" : DrawText(dpP0, 100)

        If udtSetting.SeamAll > 0.0# Then
            AddSeams(100, colUFront, True)
        End If
    End Sub
End Module
