' Completes each bodice side seam from the armhole depth down to the side waist, then draws the
' waist line back to the center front or center back. The front routines record waist and
' side-seam lengths in globals. The back routines mirror the fronts, with the center back at x =
' -gdBodyWidth. The princess variants split the waist line at the two dart points and switch CAD
' layer and color before each line.
Option Strict Off
Option Explicit On

Imports CADEngineCameo.NET

Module modDrawSideWaist
	'---------------------------------------------
	'OuterEdge of Bodice plus Neckline
	'
	Private dpP0 As New modStructures.Point2d
	'
	'--------------------------------------------
	Friend Sub DrawFrontSideWaist(ByRef FSideWaist As modStructures.Point2d, ByVal FArmDepth As modStructures.Point2d, ByVal FrontFinLength As Double)
        ' Waist fit 3 moves the side waist onto the arm depth point and draws nothing, so no
        ' lengths are updated for that style.
        If modStructures.udtStyle.WaistFit = 3 Then
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FArmDepth.Y
        Else
            If modStructures.udtStyle.ULength = 2 Then
                ' The Y value is then forced to RaiseWaist as an absolute coordinate; with
                ' RaiseWaist 2.0 the side waist ends at Y = 2.0, whatever Locate produced.
                modCalculations.Locate(FSideWaist, FArmDepth, modStructures.udtSetting.RaiseWaist, FSideWaist)
                FSideWaist.Y = modStructures.udtSetting.RaiseWaist
            End If
            modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
            ' dpP0 is the center front waist at (0, FrontFinLength).
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            ' The waist line is drawn only for length styles 1 and 2, but gdFWaistLength is
            ' recorded for every style.
            If (modStructures.udtStyle.ULength = 1 Or modStructures.udtStyle.ULength = 2) Then
                modFunctionCalls.AddLineBP(dpP0, FSideWaist)
            End If
            modGlobals.gdFWaistLength = modCalculations.LINELENGTH(dpP0, FSideWaist)
            ' The side-seam length is recorded only for body side 0.
            If modGlobals.giFBodySide = 0 Then
                modGlobals.gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)
            End If
        End If
    End Sub
    '----------------------------------------------------------------------------------
    Friend Sub DrawBackSideWaist(ByRef BSideWaist As modStructures.Point2d, ByVal BArmDepth As modStructures.Point2d, ByVal BackFinLength As Double)
        If modStructures.udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        Else
            If modStructures.udtStyle.ULength = 2 Then
                'lengthen torso
                modCalculations.Locate(BSideWaist, BArmDepth, modStructures.udtSetting.RaiseWaist, BSideWaist)
                BSideWaist.Y = modStructures.udtSetting.RaiseWaist
            End If
            'COMPLETE BACK 'SIDE' SEAM.
            modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

            ' The back waist starts at the center back, x = -gdBodyWidth; unlike the front, no
            ' side-seam length is recorded.
            dpP0.X = -modGlobals.gdBodyWidth
            dpP0.Y = BackFinLength
            If (modStructures.udtStyle.ULength = 1 Or modStructures.udtStyle.ULength = 2) Then
                modFunctionCalls.AddLineBP(dpP0, BSideWaist)
            End If
            modGlobals.gdBWaistLength = modCalculations.LINELENGTH(dpP0, BSideWaist)
        End If
    End Sub
	'------------------------------------------------
	Friend Sub DrawFrontPrincessSideWaist(ByRef FSideWaist As modStructures.Point2d, ByVal FArmDepth As modStructures.Point2d, ByVal FUDartPoint As modStructures.Point2d, ByVal WaistRightDart As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, ByVal FrontFinLength As Double)
        If modStructures.udtStyle.WaistFit = 3 Then
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FArmDepth.Y
        Else
            If modStructures.udtStyle.ULength = 2 Then
                modCalculations.Locate(FSideWaist, FArmDepth, modStructures.udtSetting.RaiseWaist, FSideWaist)
                FSideWaist.Y = modStructures.udtSetting.RaiseWaist

                'Waist Dart
                modCalculations.Locate(WaistRightDart, FUDartPoint, modStructures.udtSetting.RaiseWaist, WaistRightDart)
                ' The dart points are ByVal, so their lowered positions are used only for the
                ' waist lines drawn in this call.
                modCalculations.Locate(WaistLeftDart, FUDartPoint, modStructures.udtSetting.RaiseWaist, WaistLeftDart)
                WaistRightDart.Y = modStructures.udtSetting.RaiseWaist
                WaistLeftDart.Y = modStructures.udtSetting.RaiseWaist
            End If

            ' Layer 102 takes the side panel lines and layer 100 takes the center front piece;
            ' each line is preceded by its own layer and color.
            modGlobals.gActiveCAD.SetLayer(-1, 102)
            modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUSFront)
            modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

            If (modStructures.udtStyle.ULength = 1 Or modStructures.udtStyle.ULength = 2) Then

                modGlobals.gActiveCAD.SetLayer(-1, 100)
                modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)
                dpP0.X = 0
                dpP0.Y = FrontFinLength
                ' The waist is drawn in two pieces, center front to the right dart and left dart
                ' to the side, leaving the dart span between them open.
                modFunctionCalls.AddLineBP(dpP0, WaistRightDart)

                modGlobals.gActiveCAD.SetLayer(-1, 102)
                modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUSFront)
                modFunctionCalls.AddLineBP(WaistLeftDart, FSideWaist)
            End If
            ' The side-seam length is recorded for both body sides, and no waist length is
            ' recorded in this variant.
            modGlobals.gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)
        End If
    End Sub
    '----------------------------------------------------------------------------
    Friend Sub DrawBackPrincessSideWaist(ByRef BSideWaist As modStructures.Point2d, ByVal BArmDepth As modStructures.Point2d, ByVal BUDartPoint As modStructures.Point2d, ByVal WaistRightDart As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, ByVal BackFinLength As Double)
        If modStructures.udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        Else
            If modStructures.udtStyle.ULength = 2 Then
                'lengthen torso
                modCalculations.Locate(BSideWaist, BArmDepth, modStructures.udtSetting.RaiseWaist, BSideWaist)
                BSideWaist.Y = modStructures.udtSetting.RaiseWaist

                'Waist Dart
                modCalculations.Locate(WaistRightDart, BUDartPoint, modStructures.udtSetting.RaiseWaist, WaistRightDart)
                modCalculations.Locate(WaistLeftDart, BUDartPoint, modStructures.udtSetting.RaiseWaist, WaistLeftDart)

                WaistRightDart.Y = modStructures.udtSetting.RaiseWaist
                WaistLeftDart.Y = modStructures.udtSetting.RaiseWaist

            End If
            modGlobals.gActiveCAD.SetLayer(-1, 105)
            modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUSBack)
            modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

            If (modStructures.udtStyle.ULength = 1 Or modStructures.udtStyle.ULength = 2) Then
                modGlobals.gActiveCAD.SetLayer(-1, 104)
                modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUBack)
                dpP0.X = -modGlobals.gdBodyWidth
                dpP0.Y = BackFinLength
                ' On the back the dart ends are used the other way round: center back goes to the
                ' left dart point and the right dart point goes to the side. No lengths are
                ' recorded.
                modFunctionCalls.AddLineBP(dpP0, WaistLeftDart)

                modGlobals.gActiveCAD.SetLayer(-1, 105)
                modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUSBack)
                modFunctionCalls.AddLineBP(WaistRightDart, BSideWaist)
            End If
        End If
    End Sub

End Module
