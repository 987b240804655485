' Redraws pattern pieces for the selected style by clearing the hidden CAD drawing and running
' that style's drafting routines.
Option Strict Off
Option Explicit On

Imports CADEngineCameo.NET
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Module modPatterns
	
	Friend Sub DrawSlopers()
        giFBodySide = 0
        giBBodySide = 0
		
		gActiveCAD.Visible = False
		gActiveCAD.ClearDrawing()
		
		Dim MirrorPoint As Point2d
		' A style name matching no case leaves the drawing empty.
		Select Case udtStyleText.UStyle

            Case "Fitting Dress"
                SheathFront()
                SheathBack()
                FittedSleeve()
                ' Only this style separates pieces after drafting, using the point (15, -5).
                MirrorPoint.X = 15
                MirrorPoint.Y = -5
                SeparatePieces(119, MirrorPoint)

            Case "Strapless Fitting Dress"
                StraplessSheathFront()

            Case "Fitting Skirt"
                StraightDartedSkirtFront()
                StraightDartedSkirtBack()
                PantWaistband()

            Case "Fitting Pants"
                SlacksFront()
                SlacksBack()
                PantWaistband()

		End Select
        ' Otherwise the drawing stays hidden after drafting.
        If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then gActiveCAD.Visible = True
	End Sub
	
End Module
