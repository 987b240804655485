Option Strict Off
Option Explicit On

''' <summary>
''' The raglan sleeve that goes with the raglan bodices: its cap runs on past the armhole up to the
''' neck, taking the shoulder with it, and a shoulder dart shapes it over the shoulder point.
''' </summary>
Module modRaglanSleeve

    ''' <summary>
    ''' Drafts the raglan sleeve on the sleeve layer, centred on X = 0 with the hem at Y = 0 and the
    ''' back on the negative X side: underarm seams from the hem to the bicep line at the sleeve
    ''' length, raglan seams curving in from there to the neck over the cap height plus the
    ''' shoulder length, the neck edge, and the shoulder dart down the centre.
    ''' </summary>
    Friend Sub RaglanSleeve()
        Dim dpHemB, dpHemF, dpUArmB, dpUArmF, dpNeckB, dpNeckF, dpMid, dpDartPt, dpP0, dpP1 As Point2d
        Dim dBicep, dHem, dUArm, dCap, dShoulder, dTop As Double

        Try
            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)

            dBicep = If(udtMeas.Bicep > 0, udtMeas.Bicep, 11) + 2
            dHem = If(udtSetting.SleeveHemCir > 0, udtSetting.SleeveHemCir, dBicep * 0.8)
            dUArm = If(udtSetting.SleeveLength > 0, udtSetting.SleeveLength, 22)
            dCap = If(udtSetting.SleeveCapHeight > 0, udtSetting.SleeveCapHeight, 5)
            dShoulder = If(gdFShLth > 0, gdFShLth, If(udtMeas.ShLth > 0, udtMeas.ShLth, 5))
            dTop = dUArm + dCap + dShoulder

            dpHemB.X = -dHem / 2 : dpHemB.Y = 0
            dpHemF.X = dHem / 2 : dpHemF.Y = 0
            dpUArmB.X = -dBicep / 2 : dpUArmB.Y = dUArm
            dpUArmF.X = dBicep / 2 : dpUArmF.Y = dUArm
            dpNeckB.X = -1 : dpNeckB.Y = dTop
            dpNeckF.X = 1 : dpNeckF.Y = dTop

            DrawHemline(dpHemB, dpHemF)
            AddLineBP(dpHemB, dpUArmB)
            AddLineBP(dpHemF, dpUArmF)

            ' Each raglan seam bows in towards the centre a quarter of the way from the straight line.
            dpMid.X = (dpUArmB.X + dpNeckB.X) / 2 + dBicep / 8 : dpMid.Y = (dpUArmB.Y + dpNeckB.Y) / 2
            AddArcBP(dpUArmB, dpMid, dpNeckB)
            gdBCapLength = LENGTHOFARC(dpUArmB, dpMid, dpNeckB)
            dpMid.X = (dpUArmF.X + dpNeckF.X) / 2 - dBicep / 8 : dpMid.Y = (dpUArmF.Y + dpNeckF.Y) / 2
            AddArcBP(dpUArmF, dpMid, dpNeckF)
            gdFCapLength = LENGTHOFARC(dpUArmF, dpMid, dpNeckF)

            dpMid.X = 0 : dpMid.Y = dTop + 0.25
            AddArcBP(dpNeckB, dpMid, dpNeckF)

            ' Shoulder dart: from the neck edge either side of the centre down to the shoulder point.
            dpDartPt.X = 0 : dpDartPt.Y = dTop - dShoulder
            dpP0.X = -0.5 : dpP0.Y = dTop
            dpP1.X = 0.5 : dpP1.Y = dTop
            AddLineBP(dpP0, dpDartPt)
            AddLineBP(dpP1, dpDartPt)

            dpP0.X = 0 : dpP0.Y = 2
            dpP1.X = 0 : dpP1.Y = dpDartPt.Y - 2
            DrawGrainline(dpP0, dpP1)

            dpP0.X = -dBicep / 4 : dpP0.Y = dUArm / 2
            gsPieceName = "Raglan Sleeve"
            DrawText(dpP0, 119)

            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
