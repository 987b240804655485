Module modFitDefaultSettings
    Friend Sub LoadFactoryFitDefaultsSettings()
        udtDefault.FitNotes = ""            'notes to self about how the fit defaults were developed
        ' Only runs when a style is not being loaded, so a loaded style keeps its own bust-cup
        ' adjustment.
        If gbLoadStyle = False Then
            DefaultBustCupAdjustment(udtSetting.BustCupAdj)
        End If
        ' A zero value means the measurement is missing. A height of 64 gives 22.4.
        If udtMeas.ShWrist = 0.0# Then
            udtMeas.ShWrist = udtMeas.Height * 0.35
        End If
        ' This must be filled before KneeDepth below is worked out from it.
        If gdSideseam = 0.0# Then
            'shoulder length to thigh midpoint (28cm for size 10)
            gdSideseam = udtMeas.Height - udtMeas.Cb - 8
        End If
        If gdWristCir = 0.0# Then
            gdWristCir = 10
        End If
        udtDefault.FChestLevel = 0.0# 'Constant - lowers the Front chest height 
        udtDefault.FChestWidth = 0.0# 'Constant - moves in the front chest width 
        udtDefault.BChestLevel = 0.0# 'Constant - lowers the Back  chest height 
        udtDefault.BChestWidth = 0.0# 'Constant - moves in the back  chest width 

        udtDefault.FCrotchHeight = 0.0#
        udtDefault.BCrotchHeight = 0.0#
        udtDefault.FCrotchWidth = 0.0#
        udtDefault.BCrotchWidth = 0.0#

        Select Case giGarmentType
            Case 14
                udtDefault.FNeckDepth = 1.0#
                udtDefault.BNeckDepth = 1.0#
                udtDefault.NeckWidth = 1.0#
            Case Else
                udtDefault.FNeckDepth = 0.25#
                udtDefault.BNeckDepth = 0.25#
                udtDefault.NeckWidth = 0.25#
        End Select

        'Fit Defaults Settings:
        Select Case giGarmentType
            Case 2, 4, 7, 14
                udtDefault.ChestEase = 2.5#
                udtDefault.WaistEase = 2.5# 'Note, this was set to 1.0 for this size with french darts
                udtDefault.HipEase = 2.5#
                udtDefault.CrotchEase = 0.5#
            Case 1, 3, 5
                udtDefault.ChestEase = 2.5#
                udtDefault.WaistEase = 0.75#
                udtDefault.HipEase = 2.5#
                udtDefault.CrotchEase = 0.5#
            Case 6, 8
                udtDefault.ChestEase = 2.5#
                udtDefault.WaistEase = 0.75#
                udtDefault.HipEase = 2.5#
                udtDefault.CrotchEase = 0.75#
        End Select

        udtDefault.SideArmPoint = 0.0#          'base garment, reduce chest by 2 to move side seam forward, + side seam point forward
        udtDefault.SideWaistPoint = 0.0#        'base garment, + side seam point forward
        udtDefault.SideHipPoint = 0.0#          'base garment, + side seam point forward
        udtDefault.ArmDrop = 0.0#               '(+ - to lower or raise armhole)
        udtDefault.ShoulderLength = 0.0#
        udtDefault.ShoulderHeight = 0.0#
        udtDefault.ShoulderPoint = 0.0#
        udtDefault.SleeveCapHeight = 0.0#
        udtDefault.NeckPoint = 0.0#
        udtDefault.NeckSplit = 0.0#

        udtDefault.ShldBust = udtMeas.BustDepth
        udtDefault.BustApex = udtMeas.BustPoint / 2

        udtDefault.LFDartLength = 3.0#
        udtDefault.LBDartLength = 6.0#
        udtDefault.UFDartLength = 1.0#
        udtDefault.UBDartLength = 1.0#
        udtDefault.BTorsoDartPosition = 3.0#
        udtDefault.BShoulderDartLength = 3.0#

        udtDefault.DartOverride = 0.0#          'alters dart placement for the fronts
        udtDefault.FDartPosition = 3.0#         'shifts dart placement  + left - right
        udtDefault.BDartPosition = 3.0#         'shifts dart placement  + left - right

        udtDefault.NumFTorsoDarts = 1
        udtDefault.NumBTorsoDarts = 1
        udtDefault.NumFWaistDarts = 1
        udtDefault.NumBWaistDarts = 1
        udtDefault.BDarts = 1

        udtDefault.BackShoulderDartName = "Shoulder"    'thread marker name

        udtDefault.SSMove = 0.0#
        udtDefault.PantHemMove = 0.0#
        udtDefault.CfDrop = 0.0#
        udtDefault.CbDrop = 0.0#
        udtDefault.SsDrop = 0.0#
        udtDefault.FCrotchExt = 0.0#
        udtDefault.BCrotchExt = 0.0#
        udtDefault.WildCut = False
        udtDefault.LowWaist = udtMeas.WaistCir  'base garment
        udtDefault.HipShape = 0.0#
        udtDefault.HipDepth = 8.0#
        ' A side seam of 40 gives a knee depth of 23.
        udtDefault.KneeDepth = gdSideseam / 2 + 3
        udtDefault.KneeWidth = 0.5#
        ' A 38 hip gives 14.2, which rounds to 14.
        udtDefault.PantHemCir = CInt((udtMeas.HipCir * 0.4) - 1)

        'sets the standard lyoke depth (pants use a skirt back to give some back shaping)
        Select Case giGarmentType
            Case 6  'rtw
                udtSetting.LYokeDepth = udtDefault.HipDepth / 2
            Case Else 'fg
                udtSetting.LYokeDepth = udtDefault.HipDepth - 1
        End Select
    End Sub

    ''' <summary>
    ''' Sets a bust-cup adjustment from the gap between chest and under bust. It writes both the
    ''' ByRef argument and udtSetting.BustCupAdj, so calling it with udtSetting.BustCupAdj updates
    ''' the same value.
    ''' </summary>
    Friend Sub DefaultBustCupAdjustment(ByRef BustAdj As Double)
        'default bust and cup allowance - based on 2" difference between bust and chest per size +
        'a 3/4" difference between A and B cups.
        Dim Diff As Double
        Dim cupdiff As Integer
        Diff = udtMeas.UnderBust + 4       'under bust girth + 4"
        ' CInt rounds halves to even, so a gap of 2.5 gives 2, not 3.
        cupdiff = CInt(udtMeas.ChestCir - Diff)
        Select Case cupdiff
            Case -1 : BustAdj = -0.375
            Case 0 : BustAdj = -0.25
            Case 1 : BustAdj = -0.1875
            Case 2 : BustAdj = 0.0#
            ' Covers gaps above 2 and below -1. A gap of 4 gives 0.375, and a gap of -3 gives
            ' -0.9375.
            Case Else : BustAdj = (cupdiff - 2) * 0.375 / 2
        End Select
        udtSetting.BustCupAdj = BustAdj
    End Sub



    Friend Sub SetNewFitDefaultsGlobals()

        'Set Settings file equal to the desired fit default values
        'That way when these defaults are recalled they will open the defaults during opening
        udtSetting.ChestEase = udtDefault.ChestEase
        udtSetting.WaistEase = udtDefault.WaistEase
        udtSetting.HipEase = udtDefault.HipEase
        udtSetting.CrotchEase = udtDefault.CrotchEase
        udtSetting.SideArmPoint = udtDefault.SideArmPoint
        udtSetting.SideWaistPoint = udtDefault.SideWaistPoint
        udtSetting.SideHipPoint = udtDefault.SideHipPoint
        ' Armdrop and ArmDropSetting both receive the same value here. OpenFitDefaultsWithSettings
        ' reads back ArmDropSetting.
        udtSetting.Armdrop = udtDefault.ArmDrop

        'the difference between the following two values are
        'the armDropSetting is degree of steepness set in the settings file
        'Armdrop is the actual value captured by the user when altering the sloper drawing
        udtSetting.ArmDropSetting = udtDefault.ArmDrop
        udtSetting.TummyAdj = udtDefault.TummyAdj
        udtSetting.ShoulderHeight = udtDefault.ShoulderHeight
        udtSetting.ShoulderLength = udtDefault.ShoulderLength
        udtSetting.ShoulderPoint = udtDefault.ShoulderPoint
        ' The slopes are recomputed from the current measurements plus the shoulder height. For
        ' example, FSlope 1.75 plus ShoulderHeight 0.25 gives gdFSlope 2.0. They are stale if
        ' udtMeas changes after this call.
        gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
        gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight
        udtSetting.FNeckDepth = udtDefault.FNeckDepth
        udtSetting.BNeckDepth = udtDefault.BNeckDepth
        udtSetting.NeckWidth = udtDefault.NeckWidth
        udtSetting.NeckSplit = udtDefault.NeckSplit
        udtSetting.NeckPoint = udtDefault.NeckPoint

        'set the front and Back neck points
        If udtSetting.NeckPoint = 0 Then
            ' The front takes the opposite sign and the back keeps it. NeckPoint 0.25 gives F
            ' -0.25 and B 0.25; -0.25 gives F 0.25 and B -0.25; 0 gives both 0.
            udtSetting.FNeckPoint = 0
            udtSetting.BNeckPoint = 0
        ElseIf udtSetting.NeckPoint > 0 Then
            udtSetting.FNeckPoint = -(udtSetting.NeckPoint)
            udtSetting.BNeckPoint = udtSetting.NeckPoint
        ElseIf udtSetting.NeckPoint < 0 Then
            udtSetting.FNeckPoint = Math.Abs(udtSetting.NeckPoint)
            udtSetting.BNeckPoint = udtSetting.NeckPoint
        End If

        'set the front and back Shoulder points
        If udtSetting.ShoulderPoint = 0 Then
            ' The shoulder point follows the same mirror rule: 0.125 gives F -0.125 and B 0.125.
            udtSetting.FShoulderPoint = 0
            udtSetting.BShoulderPoint = 0
        ElseIf udtSetting.ShoulderPoint > 0 Then
            udtSetting.FShoulderPoint = -(udtSetting.ShoulderPoint)
            udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
        ElseIf udtSetting.ShoulderPoint < 0 Then
            udtSetting.FShoulderPoint = Math.Abs(udtSetting.ShoulderPoint)
            udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
        End If

        If udtSetting.NeckSplit = 0 Then
            ' NeckSplit is split the same way. The negative branch writes -(Abs), which equals the
            ' value itself, so -0.5 gives F 0.5 and B -0.5.
            udtSetting.FNeckSplit = 0
            udtSetting.BNeckSplit = 0
        ElseIf udtSetting.NeckSplit > 0 Then
            udtSetting.FNeckSplit = -(udtSetting.NeckSplit)
            udtSetting.BNeckSplit = udtSetting.NeckSplit
        ElseIf udtSetting.NeckSplit < 0 Then
            udtSetting.FNeckSplit = Math.Abs(udtSetting.NeckSplit)
            udtSetting.BNeckSplit = -(Math.Abs(udtSetting.NeckSplit))
        End If

        udtSetting.UFDartLength = udtDefault.UFDartLength
        udtSetting.UBDartLength = udtDefault.UBDartLength
        udtSetting.LFDartLength = udtDefault.LFDartLength
        udtSetting.LBDartLength = udtDefault.LBDartLength
        udtSetting.BShoulderDartLength = udtDefault.BShoulderDartLength
        udtSetting.DartOverride = udtDefault.DartOverride

        'the biggest difference here is that only when the dartPts are stored in the settings file ***and***
        'when a user selects this check box in the settings file do the dartPts get accessed when opening
        'a new sloper drawing.
        udtSetting.DartPtVert = udtDefault.ShldBust
        udtSetting.DartPtHorz = udtDefault.BustApex

        udtSetting.FDartPosition = udtDefault.FDartPosition
        udtSetting.BDartPosition = udtDefault.BDartPosition
        udtSetting.BTorsoDartPosition = udtDefault.BTorsoDartPosition
        ' SaveFitDefaultGlobals does not read these counts from the form, so they carry whatever
        ' udtDefault held before the save.
        udtStyle.NumFWaistDarts = udtDefault.NumFWaistDarts
        udtStyle.NumBWaistDarts = udtDefault.NumBWaistDarts
        udtStyle.NumFTorsoDarts = udtDefault.NumFTorsoDarts
        udtStyle.NumBTorsoDarts = udtDefault.NumBTorsoDarts
        udtStyle.BDarts = udtDefault.BDarts

        'set the sloper styling control values
        udtSetting.SSMove = udtDefault.SSMove
        udtSetting.PantHemMove = udtDefault.PantHemMove
        udtSetting.PantHemCir = udtDefault.PantHemCir
        udtSetting.CfDrop = udtDefault.CfDrop
        udtSetting.CbDrop = udtDefault.CbDrop
        udtSetting.SsDrop = udtDefault.SsDrop
        udtSetting.FCrotchExt = udtDefault.FCrotchExt
        udtSetting.BCrotchExt = udtDefault.BCrotchExt
        udtSetting.LowWaist = udtDefault.LowWaist

        '*************************************************************  added 10/11/04 due to bug
        'this condition blow should not happen because the program defaults to startup values

        udtSetting.HipShape = udtDefault.HipShape
        ' A zero hip depth is treated as unset and becomes 8 internal units. It is written back
        ' into udtDefault as well, so the stored record also gets 8.
        If udtDefault.HipDepth = 0 Then
            udtDefault.HipDepth = 8
        End If
        udtSetting.HipDepth = udtDefault.HipDepth
        udtStyle.WildCut = udtDefault.WildCut
        udtSetting.FChestLevel = udtDefault.FChestLevel
        udtSetting.BChestLevel = udtDefault.BChestLevel
        udtSetting.FChestWidth = udtDefault.FChestWidth
        udtSetting.BChestWidth = udtDefault.BChestWidth
        udtSetting.FCrotchHeight = udtDefault.FCrotchHeight
        udtSetting.BCrotchHeight = udtDefault.BCrotchHeight
        udtSetting.FCrotchWidth = udtDefault.FCrotchWidth
        udtSetting.BCrotchWidth = udtDefault.BCrotchWidth


    End Sub
End Module
