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


End Module
