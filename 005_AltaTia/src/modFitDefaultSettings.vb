''' <summary>
''' Builds factory fit defaults in the shared udtDefault record from body measurements (udtMeas),
''' the garment type and a few globals, then copies those defaults into udtShell.
''' LoadFactoryFitDefaultSettings has to run first, because LoadShellDefaultSettings only reads
''' udtDefault fields and computes nothing from measurements. The factory routine also fills
''' gdShWrist, gdSideseam and gdWristCir when they are zero, and the sleeve, knee and length
''' defaults later in it depend on those values. Once udtDefault is filled, control passes to
''' modFitDefaultsDBRecords.LoadShellDefaultsRecord.
''' </summary>
Module modFitDefaultSettings
    Friend Sub LoadFactoryFitDefaultSettings()
        udtDefault.FitNotes = ""
        udtDefault.ZeroEase = True
        ' These globals are filled only when zero, so values already set are kept. For example,
        ' Height 64 gives gdShWrist 19.2. With Cb 16, it gives gdSideseam 64 - 16 - 7 = 41.
        If gdShWrist = 0 Then gdShWrist = udtMeas.Height * 0.3
        If gdSideseam = 0 Then gdSideseam = udtMeas.Height - udtMeas.Cb - 7
        If gdWristCir = 0 Then gdWristCir = 8

        udtDefault.FChestLevel = 0
        udtDefault.FChestWidth = 0
        udtDefault.BChestLevel = 0
        udtDefault.BChestWidth = 0
        udtDefault.FCrotchHeight = 0
        udtDefault.BCrotchHeight = 0
        udtDefault.FCrotchWidth = 0
        udtDefault.BCrotchWidth = 0

        udtDefault.SeamAll = 0.375
        udtDefault.FacingWidth = 1
        udtDefault.HemWidth = 1

        ' Garment types not listed here leave the ease and neck fields as they were. Types 6 and 8
        ' set only the ease fields, so their neck depth, point and width keep their earlier
        ' values.
        Select Case giGarmentType
            Case 2, 4
                udtDefault.ChestEase = 2
                udtDefault.WaistEase = 2
                udtDefault.HipEase = 2
                udtDefault.CrotchEase = 0.5
                udtDefault.FNeckDepth = 0.25
                udtDefault.BNeckDepth = 0.25
                udtDefault.NeckPoint = 0
                udtDefault.NeckWidth = 0.25
            Case 1, 3, 5
                udtDefault.ChestEase = 2
                udtDefault.WaistEase = 0.5
                udtDefault.HipEase = 2
                udtDefault.CrotchEase = 0.5
                udtDefault.FNeckDepth = 0.25
                udtDefault.BNeckDepth = 0.25
                udtDefault.NeckPoint = 0
                udtDefault.NeckWidth = 0.25
            Case 6, 8
                udtDefault.ChestEase = 2
                udtDefault.WaistEase = 0.5
                udtDefault.HipEase = 2
                udtDefault.CrotchEase = 0.5
            Case 13, 14
                udtDefault.ChestEase = 2
                udtDefault.WaistEase = 2
                udtDefault.HipEase = 2
                udtDefault.CrotchEase = 0.5
                udtDefault.FNeckDepth = 1
                udtDefault.BNeckDepth = 1
                udtDefault.NeckPoint = 0
                udtDefault.NeckWidth = 1
        End Select

        udtDefault.SideArmPoint = 0
        udtDefault.ArmDrop = 0
        udtDefault.ShoulderLength = 0
        udtDefault.ShoulderPoint = 0
        udtDefault.ShoulderHeight = 0

        udtDefault.LFDartLength = 2
        udtDefault.LBDartLength = 3
        udtDefault.UFDartLength = 1
        udtDefault.UBDartLength = 1
        udtDefault.BShoulderDartLength = 3.0#
        udtDefault.FDartPosition = 2
        udtDefault.BDartPosition = 2
        ' A quarter of the front width goes to RoundQtr. For example, FWidth 14 passes 3.5. The
        ' back uses BWidth the same way.
        udtDefault.FTorsoDartPosition = RoundQtr(udtMeas.FWidth / 4)
        udtDefault.BTorsoDartPosition = RoundQtr(udtMeas.BWidth / 4)
        udtDefault.NumFTorsoDarts = 1
        udtDefault.NumBTorsoDarts = 1
        udtDefault.NumFWaistDarts = 1
        udtDefault.NumBWaistDarts = 1

        udtDefault.SSMove = 0
        udtDefault.CfDrop = 0
        udtDefault.CbDrop = 0
        udtDefault.SsDrop = 0

        udtDefault.FCrotchExt = 0
        udtDefault.BCrotchExt = 0
        udtDefault.WildCut = False
        udtDefault.PantCrotchCut = 1

        udtDefault.LowWaist = udtMeas.WaistCir
        udtDefault.HipShape = 0
        ' The value is rounded to one decimal place. Height 64 gives 8. Height 65 gives 8.125,
        ' which Math.Round's default to-even mode turns into 8.1.
        udtDefault.HipDepth = Math.Round(udtMeas.Height / 8, 1)
        ' CInt rounds halves to even. For example, gdSideseam 41 gives 20.5, which becomes 20.
        udtDefault.KneeDepth = CInt(gdSideseam * 0.5)

        udtDefault.ShellFinLength = CInt(udtDefault.HipDepth)
        ' This depends on gdShWrist filled above. For example, 19.2 - 6 = 13.2, and CInt makes it
        ' 13.
        udtDefault.ShellSleeveLength = CInt(gdShWrist - 6)
        udtDefault.ShellSleeveHemCir = 7
        udtDefault.ShellPantLength = giInseam
        ' Hip circumference 40 gives 40 * 0.4 - 1 = 15.
        udtDefault.ShellPantHemCir = CInt(udtMeas.HipCir * 0.4 - 1)
        udtDefault.ShellKneeDepth = CInt(gdSideseam * 0.5)
        udtDefault.ShellKneeWidth = 0.5

        ' Types 2 and 4 end at the rounded hip depth. Every other type, including unlisted ones,
        ' ends at the rounded knee depth.
        Select Case giGarmentType
            Case 2, 4
                udtDefault.ShellFinLength = CInt(udtDefault.HipDepth)
            Case Else
                udtDefault.ShellFinLength = CInt(udtDefault.KneeDepth)
        End Select

        ' This call comes last, so it sees the udtDefault values set above.
        Call modFitDefaultsDBRecords.LoadShellDefaultsRecord()
    End Sub
    ''' <summary>
    ''' Copies the current udtDefault values into udtShell. Only CrotchWidth, fixed at 2, and the
    ''' split front and back neck points are produced here rather than copied directly.
    ''' </summary>
    Friend Sub LoadShellDefaultSettings()
        udtShell.ShoulderHeight = udtDefault.ShoulderHeight
        udtShell.ShoulderLength = udtDefault.ShoulderLength
        udtShell.ShoulderPoint = udtDefault.ShoulderPoint

        udtShell.ChestEase = udtDefault.ChestEase
        udtShell.WaistEase = udtDefault.WaistEase
        udtShell.HipEase = udtDefault.HipEase
        udtShell.CrotchEase = udtDefault.CrotchEase
        udtShell.CrotchWidth = 2

        udtShell.FinLength = udtDefault.ShellFinLength
        udtShell.SleeveLength = udtDefault.ShellSleeveLength
        udtShell.SleeveHem = udtDefault.ShellSleeveHemCir

        udtShell.FNeckDepth = udtDefault.FNeckDepth
        udtShell.BNeckDepth = udtDefault.BNeckDepth
        udtShell.NeckPoint = udtDefault.NeckPoint
        udtShell.NeckWidth = udtDefault.NeckWidth

        ' The front neck point is always the negation of NeckPoint, and the back takes NeckPoint
        ' unchanged. For example, 0.5 gives front -0.5 and back 0.5, while -0.5 gives front 0.5
        ' and back -0.5.
        If udtShell.NeckPoint = 0 Then
            udtShell.FNeckPoint = 0
            udtShell.BNeckPoint = 0
        ElseIf udtShell.NeckPoint > 0 Then
            udtShell.FNeckPoint = -udtShell.NeckPoint
            udtShell.BNeckPoint = udtShell.NeckPoint
        ElseIf udtShell.NeckPoint < 0 Then
            udtShell.FNeckPoint = Math.Abs(udtShell.NeckPoint)
            udtShell.BNeckPoint = udtShell.NeckPoint
        End If

        udtShell.ArmDropSetting = udtDefault.ArmDrop

        udtShell.LFDartLength = udtDefault.LFDartLength
        udtShell.LBDartLength = udtDefault.LBDartLength
        udtShell.UFDartLength = udtDefault.UFDartLength
        udtShell.UBDartLength = udtDefault.UBDartLength
        udtShell.FDartPosition = udtDefault.FDartPosition
        udtShell.BDartPosition = udtDefault.BDartPosition
        udtShell.FTorsoDartPosition = udtDefault.FTorsoDartPosition
        udtShell.BTorsoDartPosition = udtDefault.BTorsoDartPosition
        udtShell.NumFTorsoDarts = udtDefault.NumFTorsoDarts
        udtShell.NumBTorsoDarts = udtDefault.NumBTorsoDarts
        udtShell.NumFWaistDarts = udtDefault.NumFWaistDarts
        udtShell.NumBWaistDarts = udtDefault.NumBWaistDarts

        udtShell.SideArmPoint = udtDefault.SideArmPoint
        udtShell.LowWaist = udtDefault.LowWaist

        udtShell.CfDrop = udtDefault.CfDrop
        udtShell.CbDrop = udtDefault.CbDrop
        udtShell.SsDrop = udtDefault.SsDrop
        udtShell.SsMove = udtDefault.SSMove

        udtShell.FCrotchExt = udtDefault.FCrotchExt
        udtShell.BCrotchExt = udtDefault.BCrotchExt

        ' LowHipDepth takes the HipShape default, which the factory routine sets to 0.
        udtShell.LowHipDepth = udtDefault.HipShape
        udtShell.HipDepth = udtDefault.HipDepth
        ' The knee fields come from the Shell-prefixed defaults, not from udtDefault.KneeDepth.
        ' Both are CInt of half of gdSideseam, so they match after a factory load.
        udtShell.KneeDepth = udtDefault.ShellKneeDepth
        udtShell.KneeWidth = udtDefault.ShellKneeWidth
        ' Pant length comes from giInseam through ShellPantLength, and the hem circumference comes
        ' from the hip-based value.
        udtShell.PantsFinLength = udtDefault.ShellPantLength
        udtShell.PantsHemCir = udtDefault.ShellPantHemCir

        udtShell.WildCut = udtDefault.WildCut

        udtShell.FChestLevel = udtDefault.FChestLevel
        udtShell.BChestLevel = udtDefault.BChestLevel
        udtShell.FChestWidth = udtDefault.FChestWidth
        udtShell.BChestWidth = udtDefault.BChestWidth

        udtShell.FNeckWidth = udtDefault.FNeckWidth
        udtShell.FNeckHeight = udtDefault.FNeckHeight
        udtShell.BNeckWidth = udtDefault.FNeckWidth
        udtShell.BNeckHeight = udtDefault.FNeckHeight

        ' The crotch height and width values were zeroed by the factory routine, so after a
        ' factory load these all copy as 0.
        udtShell.FCrotchHeight = udtDefault.FCrotchHeight
        udtShell.BCrotchHeight = udtDefault.BCrotchHeight
        udtShell.FCrotchWidth = udtDefault.FCrotchWidth
        udtShell.BCrotchWidth = udtDefault.BCrotchWidth

    End Sub
End Module
