' Builds the factory fit defaults in udtDefault from body measurements in udtMeas and shared
' globals, then copies those defaults into the shell record udtShell.
' LoadFactoryFitDefaultSettings first seeds gdShWrist, gdSideseam and gdWristCir, and later
' lengths are derived from them. It then sets ease and neck values by garment type and ends by
' calling LoadShellDefaultsRecord. LoadShellDefaultSettings reads udtDefault field by field, so it
' yields factory values only after udtDefault has been filled.
Option Explicit On
Module modFitDefaultSettings

    Friend Sub LoadFactoryFitDefaultSettings()
        'load factory default settings
        With udtDefault
            .FitNotes = ""

            ' The shoulder-to-wrist length is seeded only when it is still zero, so a value set
            ' elsewhere is kept; for example, a Height of 60 gives 21.
            If gdShWrist = 0 Then
                gdShWrist = udtMeas.Height * 0.35
            End If

            If gdSideseam = 0 Then
                ' For example, a Height of 60 and a Cb of 16 give 60 - (16 - 8) = 52.
                gdSideseam = udtMeas.Height - (udtMeas.Cb - 8)
            End If

            If gdWristCir = 0 Then
                gdWristCir = 8
            End If

            .ZeroEase = True
            .FChestLevel = 0
            .FChestWidth = 0
            .BChestLevel = 0
            .BChestWidth = 0
            .FCrotchHeight = 0
            .BCrotchHeight = 0
            .FCrotchWidth = 0
            .BCrotchWidth = 0
            ' Types 10 and 12 get zero ease and 1 for the neck depths and width, while types 1, 6
            ' and 11 get ease. Types 7, 8, 9 and any other type leave these fields with whatever
            ' udtDefault already held.
            Select Case giGarmentType
                Case 10, 12
                    .ChestEase = 0
                    .WaistEase = 0
                    .HipEase = 0
                    .CrotchEase = 0
                    .FNeckDepth = 1
                    .BNeckDepth = 1
                    .NeckPoint = 0
                    .NeckWidth = 1
                Case 1, 6, 11
                    .ChestEase = 2.5
                    .WaistEase = 0.75
                    .HipEase = 2.5
                    .CrotchEase = 0.5
                    .FNeckDepth = 0.25
                    .BNeckDepth = 0.25
                    .NeckPoint = 0
                    .NeckWidth = 0.25
                Case 7

                Case 8

                Case 9


            End Select
            .SideArmPoint = 0
            .SideWaistPoint = 0
            .SideHipPoint = 0
            .ArmDrop = 0
            .ShoulderLength = 0
            .ShoulderPoint = 0
            .ShoulderHeight = 0
            .DartOverride = 0

            .SSMove = 0
            .PantHemMove = 0
            .CfDrop = 0
            .CbDrop = 0
            .SsDrop = 0
            .FCrotchExt = 0
            .BCrotchExt = 0
            .WildCut = False
            .LowWaist = udtMeas.WaistCir
            .HipShape = 0
            .HipDepth = 8
            ' This depends on the gdShWrist seeded above; with 21 the result is CInt(15) = 15.
            .ShellSleeveLength = CInt(gdShWrist - 6)
            .ShellSleeveHemCir = 9
            .ShellPantLength = giInseam
            ' For example, a HipCir of 40 gives CInt(40 * 0.4 - 1) = 15.
            .ShellPantHemCir = CInt(udtMeas.HipCir * 0.4 - 1)
            ' Knee depth is half the side seam plus 3, so a side seam of 52 gives 29.
            .ShellKneeDepth = (gdSideseam / 2) + 3

            .ShellKneeWidth = 0.5
            ' This must run after HipDepth and ShellKneeDepth are set. Types 11 and 12 take a fin
            ' length of CInt(8) = 8 from HipDepth, and all other types take it from the knee
            ' depth.
            Select Case giGarmentType
                Case 11, 12
                    .ShellFinLength = CInt(.HipDepth)
                Case Else
                    .ShellFinLength = CInt(.ShellKneeDepth)
            End Select
            ' This is called only after every default field has been assigned.
            LoadShellDefaultsRecord()
        End With
    End Sub
    Friend Sub LoadShellDefaultSettings()
        'load Shell default settings
        With udtShell
            .ChestEase = udtDefault.ChestEase
            .WaistEase = udtDefault.WaistEase
            .HipEase = udtDefault.HipEase
            .CrotchEase = udtDefault.CrotchEase
            .CrotchWidth = udtDefault.CrotchWidth
            .FinLength = udtDefault.ShellFinLength
            .SleeveLength = udtDefault.ShellSleeveLength
            .SleeveHem = udtDefault.ShellSleeveHemCir
            .FNeckDepth = udtDefault.FNeckDepth
            .BNeckDepth = udtDefault.BNeckDepth
            .NeckPoint = udtDefault.NeckPoint
            .NeckWidth = udtDefault.NeckWidth
            ' In both nonzero cases the front point is the negated NeckPoint and the back point
            ' keeps NeckPoint. For example, 0.5 gives a front of -0.5 and a back of 0.5, and -0.5
            ' gives a front of 0.5 and a back of -0.5.
            If .NeckPoint = 0 Then
                .FNeckPoint = 0
                .BNeckPoint = 0
            ElseIf .NeckPoint > 0 Then   'shift neck post to the left
                .FNeckPoint = -.NeckPoint
                .BNeckPoint = .NeckPoint
            ElseIf .NeckPoint < 0 Then   'shift neck post to the right
                .FNeckPoint = Math.Abs(.NeckPoint)
                .BNeckPoint = .NeckPoint
            End If
            .ArmDropSetting = udtDefault.ArmDrop
            .DartOverride = udtDefault.DartOverride
            .SideArmPoint = udtDefault.SideArmPoint
            .SideWaistPoint = udtDefault.SideWaistPoint
            .SideHipPoint = udtDefault.SideHipPoint

            .LowWaist = udtDefault.LowWaist
            .CfDrop = udtDefault.CfDrop
            .CbDrop = udtDefault.CbDrop
            .SsDrop = udtDefault.SsDrop
            .SsMove = udtDefault.SSMove
            .PantHemMove = udtDefault.PantHemMove
            .FCrotchExt = udtDefault.FCrotchExt
            .BCrotchExt = udtDefault.BCrotchExt
            ' The shell's LowHipDepth is filled from the default HipShape, not from HipDepth.
            .LowHipDepth = udtDefault.HipShape
            .HipDepth = udtDefault.HipDepth
            .KneeDepth = udtDefault.ShellKneeDepth
            .KneeWidth = udtDefault.ShellKneeWidth
            .PantsFinLength = udtDefault.ShellPantLength
            .PantsHemCir = udtDefault.ShellPantHemCir
            .WildCut = udtDefault.WildCut
            .FChestLevel = udtDefault.FChestLevel
            .BChestLevel = udtDefault.BChestLevel
            .FChestWidth = udtDefault.FChestWidth
            .BChestWidth = udtDefault.BChestWidth
            .FCrotchHeight = udtDefault.FCrotchHeight
            .BCrotchHeight = udtDefault.BCrotchHeight
            .FCrotchWidth = udtDefault.FCrotchWidth
            .BCrotchWidth = udtDefault.BCrotchWidth
        End With
    End Sub
End Module
