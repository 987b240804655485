' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports AltaTia.modAAConvert
Imports AltaTia.modArmholeCalculations
Imports AltaTia.modControlArrays
Imports AltaTia.modDefaultsStructures
Imports AltaTia.modDesignSettingsHTML
Imports AltaTia.modDrawings
Imports AltaTia.modErrorCodes
Imports AltaTia.modGarmentMeasurementsHTML
Imports AltaTia.modGlobals
Imports AltaTia.modMeasures
Imports AltaTia.modPatterns
Imports AltaTia.modStartUp
Imports AltaTia.modStructures

Partial Module modDraw

    '********************************************************************************
    Friend Sub DrawWomen()
        Dim dRounded As Double = 0
        ' Measurements are re-read from the form only when coming from frmMeasure; otherwise the
        ' values already in udtMeas are used.
        If gsFormFlag = "frmMeasure" Then GetMeasures()
        'to solve missing and bust line information when too much negative ease is entered

        udtMeas.Cf = udtMeas.Cb - 1.5
        ' used in Blouses drawing only to prevent crossed line
        udtMeas.FSlope = udtMeas.Cf + 3
        ' Front width is always half an inch under back width.
        udtMeas.FWidth = udtMeas.BWidth - 0.5

        'make safe when waist is larger than hip
        If udtMeas.WaistCir > udtMeas.HipCir Then
            ' Hip is raised to at least the waist before the crotch depth and wild cut are derived
            ' from it.
            udtMeas.HipCir = udtMeas.WaistCir
        End If

        ' Example: Height 64 and Cb 16 give a side seam of 64 - 16 - 8 = 40.
        gdSideseam = udtMeas.Height - udtMeas.Cb - 8
        'used in Sheath, Skirt, and Pants
        gdCrotchDepth = (udtMeas.CrotchLength - udtMeas.HipCir * 0.125) / 1.95
        ' CInt rounds to the nearest whole number, with halves going to the even one. With the
        ' values above, 40 - 10.77 gives 29.
        giInseam = CInt(gdSideseam - gdCrotchDepth)
        'used in Pants

        If udtMeas.BSlope < udtMeas.Cb + 0.5 Then udtMeas.BSlope = udtMeas.Cb + 0.5
        If udtMeas.BSlope > udtMeas.Cb + 2 Then udtMeas.BSlope = udtMeas.Cb + 2

        ' The dart point sits horizontally at half the bust point and vertically at the bust
        ' depth.
        udtSetting.DartPtHorz = udtMeas.BustPoint * 0.5
        udtSetting.DartPtVert = udtMeas.BustDepth

        udtMeas.UnderBust = GetUnderbustMeasurement(udtMeas.ChestCir)

        ' Example: ChestCir 36 and an underbust of 32 give 3.5 + 4 * 0.125 = 4.
        udtMeas.BustRadius = 3.5 + (udtMeas.ChestCir - udtMeas.UnderBust) * 0.125

        ' The neck circumference divided by pi gives its diameter. For example, 14 gives about
        ' 4.46.
        dRounded = udtMeas.NeckCir / 3.14159265358979
        ' Example: FWidth 14 gives (14 - 4.46) / 2 - 0.625 = 4.145. The result goes negative when
        ' the front width is less than the neck diameter plus 1.25.
        udtMeas.ShLth = ((udtMeas.FWidth - dRounded) * 0.5) - 0.625

        gdThighCir = udtMeas.HipCir * 0.6
        gdShWrist = udtMeas.Height * 0.35
        gdWristCir = 7
        gdFCrotch = 0.25
        gdBCrotch = 0.5
        ' Both slopes include the shoulder height setting, so changing that setting shifts front
        ' and back equally.
        gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
        gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight
        ' This is half of the chest plus ease. For example, 36 + 4 gives 20.
        gdBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) * 0.5
        gdSloperBodyWidth = (udtMeas.ChestCir + udtSetting.ChestEase) * 0.5
        ' Must run after the hip adjustment above, since the angle is picked from HipCir.
        GetWildCut()

    End Sub

End Module
