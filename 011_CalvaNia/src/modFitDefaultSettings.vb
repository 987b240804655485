''' <summary>
''' Fills udtDefault with factory fit values derived from the measurements in udtMeas and the
''' garment code in giGarmentType, and then copies those values into udtShell.
''' LoadFactoryFitDefaultsSettings fills in sleeve-to-wrist length, side seam and wrist
''' circumference only when they are still zero, sets ease, neck, dart, crotch and length values,
''' and writes one yoke depth into udtSetting. LoadShellDefaultSettings only reads udtDefault, so it
''' must run after the factory load, or it copies whatever udtDefault already holds. Along the way
''' it splits signed neck and shoulder offsets into front and back values.
''' </summary>
Module modFitDefaultSettings
    ' Purpose: Updates udtDefault with factory settings

    Friend Sub LoadFactoryFitDefaultsSettings()

        udtDefault.FitNotes = ""
        If Not gbLoadStyle Then Call DefaultBustCupAdjustment(udtSetting.BustCupAdj)
        ' Fallbacks apply only to zero values, so values already set are kept. For example, Height
        ' 64 gives gdShWrist 22.4, and with Cb 16 gives gdSideseam 64 - 8 = 56. Knee depth and
        ' shell sleeve length below are derived from these two values.
        If gdShWrist = 0.0# Then gdShWrist = udtMeas.Height * 0.35
        If gdSideseam = 0.0# Then gdSideseam = udtMeas.Height - (udtMeas.Cb - 8.0#)
        If gdWristCir = 0 Then gdWristCir = 10.0#

        udtDefault.FChestLevel = 0.0#
        udtDefault.FChestWidth = 0.0#
        udtDefault.BChestLevel = 0.0#
        udtDefault.BChestWidth = 0.0#

        udtDefault.FCrotchHeight = 0.0#
        udtDefault.BCrotchHeight = 0.0#
        udtDefault.FCrotchWidth = 0.0#
        udtDefault.BCrotchWidth = 0.0#

        ' Garment code 14 gets 1.0 for both neck depths and the neck width; every other code gets
        ' 0.25.
        Select Case giGarmentType
            Case 14
                udtDefault.FNeckDepth = 1.0
                udtDefault.BNeckDepth = 1.0
                udtDefault.NeckWidth = 1.0
            Case Else
                udtDefault.FNeckDepth = 0.25
                udtDefault.BNeckDepth = 0.25
                udtDefault.NeckWidth = 0.25
        End Select

        ' Codes outside these three groups, for example 0 or 9, match no case and leave the four
        ' ease fields with whatever udtDefault already held.
        Select Case giGarmentType
            Case 2, 4, 7, 14          ' Jacket and Vests
                udtDefault.ChestEase = 2.5
                udtDefault.WaistEase = 2.5
                udtDefault.HipEase = 2.5
                udtDefault.CrotchEase = 0.5
            Case 1, 3, 5              ' Skirt and Pants
                udtDefault.ChestEase = 2.5
                udtDefault.WaistEase = 0.75
                udtDefault.HipEase = 2.5
                udtDefault.CrotchEase = 0.5
            Case 6, 8                 ' Skort and Shorts
                udtDefault.ChestEase = 2.5
                udtDefault.WaistEase = 0.75
                udtDefault.HipEase = 2.5
                udtDefault.CrotchEase = 0.75
        End Select

        udtDefault.SideArmPoint = 0.0#
        udtDefault.SideWaistPoint = 0.0#
        udtDefault.SideHipPoint = 0.0#
        udtDefault.ArmDrop = 0.0#
        udtDefault.ShoulderLength = 0.0#
        udtDefault.ShoulderHeight = 0.0#
        udtDefault.ShoulderPoint = 0.0#
        udtDefault.SleeveCapHeight = 0.0#

        udtDefault.NeckPoint = 0.0#
        udtDefault.NeckSplit = 0.0#

        udtDefault.ShldBust = udtMeas.BustDepth
        ' The apex offset is half of BustPoint, so BustPoint 7 gives 3.5.
        udtDefault.BustApex = udtMeas.BustPoint / 2.0#
        udtDefault.LFDartLength = 3.0#
        udtDefault.LBDartLength = 6.0#
        udtDefault.UFDartLength = 1.0#
        udtDefault.UBDartLength = 1.0#
        udtDefault.BTorsoDartPosition = 3.0#
        udtDefault.BShoulderDartLength = 3.0#
        udtDefault.DartOverride = 0.0#
        udtDefault.FDartPosition = 3.0#
        udtDefault.BDartPosition = 3.0#
        udtDefault.NumFTorsoDarts = 1
        udtDefault.NumBTorsoDarts = 1
        udtDefault.NumFWaistDarts = 1
        udtDefault.NumBWaistDarts = 1
        udtDefault.BDarts = 1
        udtDefault.BackShoulderDartName = "Shoulder"

        udtDefault.SSMove = 0.0#
        udtDefault.PantHemMove = 0.0#
        udtDefault.CfDrop = 0.0#
        udtDefault.CbDrop = 0.0#
        udtDefault.SsDrop = 0.0#
        udtDefault.FCrotchExt = 0.0#
        udtDefault.BCrotchExt = 0.0#

        udtDefault.WildCut = False
        udtDefault.LowWaist = udtMeas.WaistCir
        udtDefault.HipShape = 0.0#
        udtDefault.HipDepth = 8.0#
        ' Half the side seam plus 3, so gdSideseam 56 gives 31. ShellKneeDepth below uses the same
        ' formula.
        udtDefault.KneeDepth = gdSideseam / 2.0# + 3.0#
        udtDefault.KneeWidth = 0.5#
        ' CInt rounds to the nearest whole number, with halves going to the even one. HipCir 40
        ' gives 16 - 1 = 15, and HipCir 41 gives 15.4, which becomes 15.
        udtDefault.PantHemCir = CInt(udtMeas.HipCir * 0.4 - 1.0#)
        ' With gdShWrist 22.4, this gives CInt(16.4) = 16.
        udtDefault.ShellSleeveLength = CInt(gdShWrist - 6.0#)
        udtDefault.ShellSleeveHemCir = 9.0#
        udtDefault.ShellPantLength = giInseam
        udtDefault.ShellPantHemCir = CInt(udtMeas.HipCir * 0.4 - 1.0#)
        udtDefault.ShellKneeDepth = gdSideseam / 2.0# + 3.0#
        udtDefault.ShellKneeWidth = 0.5#
        ' Codes 2 and 4 finish at hip depth, which is 8. Every other code finishes at the rounded
        ' knee depth, for example 31. This depends on HipDepth and KneeDepth already being set
        ' above.
        Select Case giGarmentType
            Case 2, 4
                udtDefault.ShellFinLength = CInt(udtDefault.HipDepth)
            Case Else
                udtDefault.ShellFinLength = CInt(udtDefault.KneeDepth)
        End Select

        ' This writes to udtSetting, not udtDefault. Code 6 gets half the hip depth, 4; every
        ' other code gets hip depth minus 1, which is 7.
        Select Case giGarmentType
            Case 6
                udtSetting.LYokeDepth = udtDefault.HipDepth / 2.0#
            Case Else
                udtSetting.LYokeDepth = udtDefault.HipDepth - 1.0#
        End Select

        ' Called only after every field above has been assigned, so it sees the completed factory
        ' values.
        Call LoadShellDefaultsRecord()

    End Sub

    Friend Sub LoadShellDefaultSettings()
        ' Set to factory or pattern settings

        udtShell.BraCupSize = udtMeas.BraCupSize
        ' The underbust value comes from GetShellUnderbustMeasurement rather than from udtDefault.
        udtShell.UnderBust = GetShellUnderbustMeasurement()
        udtShell.ChestEase = udtDefault.ChestEase
        udtShell.WaistEase = udtDefault.WaistEase
        udtShell.HipEase = udtDefault.HipEase
        udtShell.CrotchEase = udtDefault.CrotchEase
        udtShell.FinLength = udtDefault.ShellFinLength
        udtShell.SleeveLength = udtDefault.ShellSleeveLength
        udtShell.SleeveHem = udtDefault.ShellSleeveHemCir
        udtShell.FNeckDepth = udtDefault.FNeckDepth
        udtShell.BNeckDepth = udtDefault.BNeckDepth
        udtShell.NeckPoint = udtDefault.NeckPoint
        udtShell.NeckWidth = udtDefault.NeckWidth
        udtShell.NeckSplit = udtDefault.NeckSplit

        ' The split gives the front the negated offset and the back the signed offset. For
        ' example, 0.5 gives front -0.5 and back 0.5, and -0.5 gives front 0.5 and back -0.5.
        ' After a factory load NeckPoint is 0, so both sides become 0.
        If udtShell.NeckPoint = 0.0# Then
            udtShell.FNeckPoint = 0.0#
            udtShell.BNeckPoint = 0.0#
        ElseIf udtShell.NeckPoint > 0.0# Then
            udtShell.FNeckPoint = -udtShell.NeckPoint
            udtShell.BNeckPoint = udtShell.NeckPoint
        ElseIf udtShell.NeckPoint < 0.0# Then
            udtShell.FNeckPoint = Math.Abs(udtShell.NeckPoint)
            udtShell.BNeckPoint = udtShell.NeckPoint
        End If

        ' Neck split follows the same sign rule as neck point: the front is the negation and the
        ' back keeps the sign.
        If udtShell.NeckSplit = 0.0# Then
            udtShell.FNeckSplit = 0.0#
            udtShell.BNeckSplit = 0.0#
        ElseIf udtShell.NeckSplit > 0.0# Then
            udtShell.FNeckSplit = -udtShell.NeckSplit
            udtShell.BNeckSplit = udtShell.NeckSplit
        ElseIf udtShell.NeckSplit < 0.0# Then
            udtShell.FNeckSplit = Math.Abs(udtShell.NeckSplit)
            udtShell.BNeckSplit = udtShell.NeckSplit
        End If

        ' ShoulderPoint is copied from udtDefault before it is split into front and back.
        udtShell.ShoulderPoint = udtDefault.ShoulderPoint
        ' Shoulder point follows the same front-negated, back-signed rule. Factory defaults set it
        ' to 0, so both halves end up 0.
        If udtShell.ShoulderPoint = 0.0# Then
            udtShell.FShoulderPoint = 0.0#
            udtShell.BShoulderPoint = 0.0#
        ElseIf udtShell.ShoulderPoint > 0.0# Then
            udtShell.FShoulderPoint = -udtShell.ShoulderPoint
            udtShell.BShoulderPoint = udtShell.ShoulderPoint
        ElseIf udtShell.ShoulderPoint < 0.0# Then
            udtShell.FShoulderPoint = Math.Abs(udtShell.ShoulderPoint)
            udtShell.BShoulderPoint = udtShell.ShoulderPoint
        End If

        udtShell.ArmDropSetting = udtDefault.ArmDrop
        udtShell.DartOverride = udtDefault.DartOverride
        udtShell.ShldBust = udtDefault.ShldBust
        udtShell.BustApex = udtDefault.BustApex
        udtShell.LFDartLength = udtDefault.LFDartLength
        udtShell.LBDartLength = udtDefault.LBDartLength
        udtShell.UFDartLength = udtDefault.UFDartLength
        udtShell.UBDartLength = udtDefault.UBDartLength
        udtShell.FDartPosition = udtDefault.FDartPosition
        udtShell.BDartPosition = udtDefault.BDartPosition
        udtShell.BTorsoDartPosition = udtDefault.BTorsoDartPosition
        ' The upper back dart count comes from BDarts, which the factory load sets to 1.
        udtShell.UpperBackDart = udtDefault.BDarts
        udtShell.NumFTorsoDarts = udtDefault.NumFTorsoDarts
        udtShell.NumBTorsoDarts = udtDefault.NumBTorsoDarts
        udtShell.NumFWaistDarts = udtDefault.NumFWaistDarts
        udtShell.NumBWaistDarts = udtDefault.NumBWaistDarts
        udtShell.SideArmPoint = udtDefault.SideArmPoint
        udtShell.SideWaistPoint = udtDefault.SideWaistPoint
        udtShell.SideHipPoint = udtDefault.SideHipPoint
        udtShell.LowWaist = udtDefault.LowWaist
        udtShell.CfDrop = udtDefault.CfDrop
        udtShell.CbDrop = udtDefault.CbDrop
        udtShell.SsDrop = udtDefault.SsDrop
        udtShell.SsMove = udtDefault.SSMove
        udtShell.PantHemMove = udtDefault.PantHemMove
        udtShell.FCrotchExt = udtDefault.FCrotchExt
        udtShell.BCrotchExt = udtDefault.BCrotchExt
        ' LowHipDepth takes HipShape, not a depth value. The factory load sets HipShape to 0.
        udtShell.LowHipDepth = udtDefault.HipShape
        udtShell.HipDepth = udtDefault.HipDepth
        ' Shell knee values come from the separate Shell* fields rather than from KneeDepth and
        ' KneeWidth. The factory load fills both sets with the same formulas.
        udtShell.KneeDepth = udtDefault.ShellKneeDepth
        udtShell.KneeWidth = udtDefault.ShellKneeWidth
        ' Pants finished length traces back to giInseam through ShellPantLength.
        udtShell.PantsFinLength = udtDefault.ShellPantLength
        udtShell.PantsHemCir = udtDefault.ShellPantHemCir
        udtShell.WildCut = udtDefault.WildCut
        udtShell.FChestLevel = udtDefault.FChestLevel
        udtShell.BChestLevel = udtDefault.BChestLevel
        udtShell.FChestWidth = udtDefault.FChestWidth
        udtShell.BChestWidth = udtDefault.BChestWidth
        udtShell.FCrotchHeight = udtDefault.FCrotchHeight
        udtShell.BCrotchHeight = udtDefault.BCrotchHeight
        udtShell.FCrotchWidth = udtDefault.FCrotchWidth
        udtShell.BCrotchWidth = udtDefault.BCrotchWidth

    End Sub

End Module
