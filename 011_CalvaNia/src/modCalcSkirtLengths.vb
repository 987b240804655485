Imports CalvaNia.modStructures
Imports CalvaNia.modGlobals
Imports CalvaNia.modCalculations
Imports CalvaNia.modDartCalculations
Imports CalvaNia.modUtilties


''' <summary>
''' Works out hem depths, hem allowance and hem point positions. It reads the shared style and
''' setting records and writes its results into caller variables or into the module-level fields
''' below.
''' </summary>
Module modCalcSkirtLengths

    ''' <summary>
    ''' These module-level values hold the results of the most recent GetSkirtFinLength call made by
    ''' the hemline routines below. A branch that does not assign one of them leaves the value from
    ''' an earlier call in place, so the same style can give different points depending on what was
    ''' calculated before it.
    ''' </summary>
    Dim FrontFinLength As Double = 0
    Dim SideFrontFinLength As Double = 0
    Dim SideBackFinLength As Double = 0
    Dim BackFinLength As Double = 0
    Dim HemAllowance As Double = 0
    Dim LegLength As Double = 0
    Dim dStepWidth As Double = 0
    ''' <summary>
    ''' This scratch point is shared by the Flounced and Stepped Yoke branches of
    ''' GetFinLengthByStyle. Each of those branches overwrites it, and it keeps the last value after
    ''' the call returns.
    ''' </summary>
    Dim dpP0 As Point2d = New Point2d
    Dim FHip As Double = 0
    Dim BHip As Double = 0
    
    ''' <summary>
    ''' Returns the front and back hem depths for the lower style named in LStyle. Values are
    ''' negative when the hem sits below the waist (Y = 0). The parameter names hide the module
    ''' fields of the same name, so only the caller's variables are written. A style not listed here
    ''' leaves both outputs as passed in.
    ''' </summary>
    Friend Sub GetFinLengthByStyle(ByRef FrontFinLength As Double, ByRef BackFinLength As Double)
        Dim dpSideHip As Point2d = New Point2d
        ' FHip and BHip must be filled before the Select. The Flounced, Stepped Yoke and Eight
        ' Panel branches read them.
        Call GetHip(FHip, BHip)
        ' get lengths difference for front and back of skirt by style
        Select Case udtStyleText.LStyle
            Case "Classic", "Gathered Side", "Godet Insert", "Side Inset Panel", "Side Drape", _
            "Trimmed"
                Select Case udtStyle.ULength
                    ' At ULength 4 the hem is set at hip depth instead of at FinLength.
                    Case 4
                        FrontFinLength = -udtSetting.HipDepth
                        BackFinLength = FrontFinLength
                    Case Else
                        FrontFinLength = -udtSetting.FinLength
                        BackFinLength = FrontFinLength
                End Select
            Case "Chevron"
                ' The hem is placed 4 below hip depth. For example, HipDepth 20 gives -24.
                FrontFinLength = -(udtSetting.HipDepth + 4)
                BackFinLength = FrontFinLength
            Case "Zig Zag Yoke"
                FrontFinLength = 0
                BackFinLength = FrontFinLength
            Case "Flounced"
                Dim dSkirtLength As Double = 0
                Dim dpCF As Point2d = New Point2d
                Dim dpCFHip As Point2d = New Point2d
                Dim dpCB As Point2d = New Point2d
                Dim dpSideHem As Point2d = New Point2d
                Dim dpCFHem As Point2d = New Point2d
                Dim dpThird As Point2d = New Point2d
                Select Case udtStyle.ULength
                    Case 4
                        FrontFinLength = -udtSetting.HipDepth
                        BackFinLength = FrontFinLength
                    Case Else
                        dpCF.X = 0
                        dpCF.Y = 0
                        ' The side hem point lies FHip to the left of the centre front and
                        ' FinLength below the waist. LegLength is taken from the waist origin to
                        ' this point.
                        dpSideHem.X = -FHip
                        dpSideHem.Y = -udtSetting.FinLength
                        LegLength = LINELENGTH(dpCF, dpSideHem)
                        dpP0.X = 0
                        ' dpP0 sits on the centre front at hip depth plus the waist raise. For
                        ' example, HipDepth 20 and RaiseWaist 2 put it at Y = -22.
                        dpP0.Y = dpCF.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                        dpCFHem.X = 0
                        dpCFHem.Y = dpSideHem.Y
                        Select Case udtStyle.NumTiers
                            Case 3
                                ' With three tiers the remaining length is split into fifths and
                                ' the hem sits four of them down. For example, LegLength 60,
                                ' HipDepth 20 and RaiseWaist 2 give 42 / 5 = 8.4, so
                                ' FrontFinLength is -33.6.
                                dSkirtLength = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 5
                                FrontFinLength = -(dSkirtLength * 4)
                            Case 2
                                ' With two tiers the remaining length is split into quarters and
                                ' the hem sits three down. The same figures give 42 / 4 = 10.5 and
                                ' a FrontFinLength of -31.5.
                                dSkirtLength = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 4
                                FrontFinLength = -(dSkirtLength * 3)
                            Case Else
                                dSkirtLength = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 3
                                ' Any other tier count splits the length into thirds. Locate is
                                ' given dpP0, dpCFHem and twice that third, and the Y of the point
                                ' it returns becomes the front length. That length is measured
                                ' from the waist, not from dpP0.
                                Call Locate(dpP0, dpCFHem, dSkirtLength * 2, dpThird)
                                FrontFinLength = dpThird.Y
                        End Select
                        BackFinLength = FrontFinLength
                End Select
            Case "Flared Hip Yoke"
                ' For example, LYokeDepth 10 gives -5.
                FrontFinLength = -(udtSetting.LYokeDepth / 2)
                BackFinLength = FrontFinLength
            Case "Front Inset Panel"
                FrontFinLength = -udtSetting.LYokeDepth
                ' The front and back differ here. The front stops at the yoke depth and the back
                ' runs to the full FinLength.
                BackFinLength = -udtSetting.FinLength
            Case "Stepped Yoke"
                ' The Stepped Yoke takes a yoke depth of 8 of its own; the shared LYokeDepth is
                ' left as it is.
                Dim dYokeDepth As Double = 8
                dpP0.X = 0
                dpP0.Y = gdpFSideWaist.Y
                ' Both points share gdpFSideWaist.Y, so they differ only in X. LegLength is
                ' therefore measured across the front from the centre line (X = 0) to the side
                ' waist.
                LegLength = LINELENGTH(dpP0, gdpFSideWaist)
                dStepWidth = LegLength / 6
                ' With a yoke depth of 8, this reduces to -4 + 4 × dStepWidth. For example, a
                ' LegLength of 18 gives a step of 3 and a FrontFinLength of -4 + 12 = 8.
                FrontFinLength = (-dYokeDepth) + (dYokeDepth / 2) + (dStepWidth * 4)
                Select Case udtStyle.WaistFit
                    Case 1
                        ' With WaistFit 1 the side hip point sits 0.75 closer to the centre back,
                        ' so the back LegLength below is BHip - 0.75 instead of BHip.
                        dpSideHip.X = -(gdBodyWidth - (BHip - 0.75))
                    Case Else
                        dpSideHip.X = -(gdBodyWidth - BHip)

                End Select
                dpSideHip.Y = gdpBSideWaist.Y
                dpP0.X = -gdBodyWidth
                dpP0.Y = gdpBSideWaist.Y
                ' dpP0 is on the centre back (X = -gdBodyWidth) and dpSideHip is on the same Y.
                ' The two points are BHip apart, or BHip - 0.75 with WaistFit 1. For example, BHip
                ' 24 gives a step of 4 and a BackFinLength of -4 + 16 = 12.
                LegLength = LINELENGTH(dpP0, dpSideHip)
                dStepWidth = LegLength / 6
                BackFinLength = (-dYokeDepth) + (dYokeDepth / 2) + (dStepWidth * 4)
            Case "Eight Panel", "Yoked Eight Panel"
                ' The yoke depth is reduced by a sixth of the hip measure for each face. For
                ' example, LYokeDepth 10 and FHip 24 give -(10 - 4) = -6 at the front.
                FrontFinLength = -(udtSetting.LYokeDepth - (FHip / 6))
                BackFinLength = -(udtSetting.LYokeDepth - (BHip / 6))
            Case "Yoked with Side Pleats", "Side Pleats"
                ' This is the only branch where the front uses a fixed depth and the back a
                ' measured one. For example, HipDepth 20 gives -2 at the front and -22 at the
                ' back.
                FrontFinLength = -2
                BackFinLength = -(udtSetting.HipDepth + 2)
            Case "Yoked with Side Train", "Side Train"
                FrontFinLength = -udtSetting.LYokeDepth
                BackFinLength = FrontFinLength
            Case "W Overlay"
                ' For example, LYokeDepth 10 gives -7.
                FrontFinLength = -(udtSetting.LYokeDepth - 3)
                BackFinLength = FrontFinLength
        End Select
    End Sub

    ''' <summary>
    ''' Sets the centre and side hem depths for the front and back from garment type, length, hem
    ''' shape and component. Zero means level with the waist or drop, and negative means below it.
    ''' An output not assigned by the matching branch keeps the value it was passed. The call at the
    ''' end also refreshes the module-level HemAllowance.
    ''' </summary>
    Friend Sub GetSkirtFinLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double, _
                                 ByRef SideFrontFinLength As Double, ByRef SideBackFinLength As Double)

        ' get lengths difference for front and back of skirt by style
        Select Case giGarmentType
            Case 20
                Select Case udtStyleText.UStyle
                    Case "Lehenga Skirt"
                        FrontFinLength = 0
                        SideFrontFinLength = 0
                        BackFinLength = 0
                        SideBackFinLength = 0
                    Case "Anarkali", "Kaftan 1", "Kaftan 2", "Kurti", "Kameez Tunic", "Kaftan Asymmetrical", _
                        "Kaftan One Shoulder"
                        FrontFinLength = -udtSetting.FinLength
                        SideFrontFinLength = -udtSetting.FinLength
                        BackFinLength = -udtSetting.FinLength
                        SideBackFinLength = -udtSetting.FinLength
                    Case Else
                        FrontFinLength = udtSetting.RaiseWaist
                        SideFrontFinLength = udtSetting.RaiseWaist
                        BackFinLength = udtSetting.RaiseWaist
                        SideBackFinLength = udtSetting.RaiseWaist
                End Select

            Case 19, 3, 16

                ' A ULength outside 0 to 4 leaves all four outputs unchanged.
                Select Case udtStyle.ULength
                    Case 1 ' mid thigh / micro mini
                        Select Case udtStyle.HemShape
                            Case 3
                                FrontFinLength = -udtSetting.FrontHemDepth
                                SideFrontFinLength = 0
                                BackFinLength = 0
                                SideBackFinLength = 0
                            Case 10 ' asymmetrical at front
                                FrontFinLength = -udtSetting.FrontHemDepth
                                BackFinLength = FrontFinLength
                                SideFrontFinLength = 0
                                SideBackFinLength = 0
                            Case 4, 5
                                FrontFinLength = 0
                                SideFrontFinLength = 0
                                BackFinLength = 0
                                SideBackFinLength = 0
                            Case 7, 9 ' scallops
                                FrontFinLength = 0
                                SideFrontFinLength = 0
                                BackFinLength = -udtSetting.FrontHemDepth
                                SideBackFinLength = 0
                            Case 8 ' sine wave hem
                                ' These sine-wave lengths are positive, unlike the negative
                                ' lengths used for the same shape at other lengths. For example,
                                ' KneeDepth 22 gives +11 at the front and +19 at the back, while
                                ' the ankle branch gives -11 and -25.
                                FrontFinLength = udtSetting.KneeDepth / 2
                                SideFrontFinLength = udtSetting.KneeDepth / 2
                                BackFinLength = udtSetting.KneeDepth - 3
                                SideBackFinLength = udtSetting.KneeDepth - 3
                            Case Else
                                ' A giComponentFlag other than 1, 2, 3 or 5 leaves all four
                                ' outputs as passed in.
                                Select Case giComponentFlag
                                    Case 1, 2, 3 ' standard body block
                                        FrontFinLength = -udtSetting.Blousing
                                        SideFrontFinLength = -udtSetting.Blousing
                                        BackFinLength = -udtSetting.Blousing
                                        SideBackFinLength = -udtSetting.Blousing
                                    Case 5 ' godet insert
                                        FrontFinLength = 0
                                        SideFrontFinLength = 0
                                        BackFinLength = 0
                                        SideBackFinLength = 0
                                End Select
                        End Select
                    Case 2 ' bermuda 
                        Select Case giComponentFlag
                            Case 1, 2, 3 ' standard body block
                                FrontFinLength = udtSetting.RaiseWaist
                                SideFrontFinLength = udtSetting.RaiseWaist
                                BackFinLength = udtSetting.RaiseWaist
                                SideBackFinLength = udtSetting.RaiseWaist
                            Case Else
                                Select Case udtStyle.HemShape
                                    Case 3
                                        FrontFinLength = -udtSetting.FrontHemDepth
                                        SideFrontFinLength = 0
                                        BackFinLength = 0
                                        SideBackFinLength = 0
                                    Case 9 ' scallops
                                        FrontFinLength = 0
                                        SideFrontFinLength = 0
                                        BackFinLength = -udtSetting.FrontHemDepth
                                        SideBackFinLength = 0
                                    Case 4, 5 ' crossover wrap and button fly
                                        FrontFinLength = 0
                                        SideFrontFinLength = 0
                                        BackFinLength = 0
                                        SideBackFinLength = 0
                                    Case 8 ' sine wave hem
                                        FrontFinLength = udtSetting.KneeDepth / 2
                                        SideFrontFinLength = udtSetting.KneeDepth / 2
                                        BackFinLength = udtSetting.KneeDepth - 3
                                        SideBackFinLength = udtSetting.KneeDepth - 3
                                    Case Else
                                        FrontFinLength = 0
                                        SideFrontFinLength = 0
                                        BackFinLength = 0
                                        SideBackFinLength = 0
                                End Select
                        End Select
                    Case 3 ' above knee
                        Select Case giComponentFlag
                            Case 1, 2, 3 ' standard body block
                                FrontFinLength = udtSetting.RaiseWaist
                                SideFrontFinLength = udtSetting.RaiseWaist
                                BackFinLength = udtSetting.RaiseWaist
                                SideBackFinLength = udtSetting.RaiseWaist
                            Case Else
                                Select Case udtStyle.HemShape
                                    Case 3 ' flare
                                        FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                        BackFinLength = -udtSetting.FinLength
                                        SideFrontFinLength = -udtSetting.FinLength
                                        SideBackFinLength = -udtSetting.FinLength
                                    Case 10 ' asymmetrical at front
                                        FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                        BackFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                        SideFrontFinLength = -udtSetting.FinLength
                                        SideBackFinLength = -udtSetting.FinLength
                                    Case 4, 5 ' crossover wrap and button fly
                                        FrontFinLength = -udtSetting.FinLength
                                        SideFrontFinLength = -udtSetting.FinLength
                                        BackFinLength = -udtSetting.FinLength
                                        SideBackFinLength = -udtSetting.FinLength
                                    Case 7, 9 ' scallops
                                        FrontFinLength = -udtSetting.FinLength
                                        SideFrontFinLength = -udtSetting.FinLength
                                        BackFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                        SideBackFinLength = -udtSetting.FinLength
                                    Case 8 ' sine wave hem
                                        FrontFinLength = -(udtSetting.KneeDepth - (udtSetting.KneeDepth / 2))
                                        SideFrontFinLength = -(udtSetting.KneeDepth - (udtSetting.KneeDepth / 2))
                                        BackFinLength = -(udtSetting.KneeDepth + 3)
                                        SideBackFinLength = -(udtSetting.KneeDepth + 3)
                                    Case Else
                                        FrontFinLength = -udtSetting.FinLength
                                        SideFrontFinLength = -udtSetting.FinLength
                                        BackFinLength = -udtSetting.FinLength
                                        SideBackFinLength = -udtSetting.FinLength
                                End Select
                        End Select
                    Case 4 ' skirt
                        Select Case giComponentFlag
                            Case 1, 2, 3 ' standard body block
                                Select Case udtStyle.FWaistStyle
                                    Case 1 ' raised    
                                        ' For example, HipDepth 20, RaiseWaist 2 and CfWaistDepth
                                        ' 1 give -18 for raised, -17 for flat and -19 for
                                        ' overfitted. The side front stays at -18 in all three
                                        ' cases.
                                        FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                        SideFrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                    Case 2 ' flat
                                        FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist - udtSetting.CfWaistDepth)
                                        SideFrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                    Case 3 ' overfitted
                                        FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist + udtSetting.CfWaistDepth)
                                        SideFrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                End Select
                                Select Case udtStyle.BWaistStyle
                                    Case 1 ' raised
                                        BackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                        SideBackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                    Case 2 ' flat     
                                        BackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist - udtSetting.CbWaistDepth)
                                        SideBackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                    Case 3 ' overfitted
                                        BackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist + udtSetting.CbWaistDepth)
                                        SideBackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                End Select
                                ' For the standard body block at skirt length, the centre front
                                ' and centre back are forced at least 1 below the waist. For
                                ' example, a computed 0 or +0.5 becomes -1. The side lengths are
                                ' not clamped. An FWaistStyle or BWaistStyle outside 1 to 3 leaves
                                ' that face's value as passed in, but the clamp still runs.
                                If FrontFinLength >= 0 Then
                                    FrontFinLength = -1
                                End If
                                If BackFinLength >= 0 Then
                                    BackFinLength = -1
                                End If
                            Case 5 ' godet insert
                                Select Case udtStyle.HemShape
                                    Case 3
                                        FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                        SideFrontFinLength = -udtSetting.FinLength
                                        BackFinLength = -udtSetting.FinLength
                                        SideBackFinLength = -udtSetting.FinLength
                                    Case 10
                                        FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                        BackFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                        SideFrontFinLength = -udtSetting.FinLength
                                        SideBackFinLength = -udtSetting.FinLength
                                    Case 4, 5
                                        FrontFinLength = -udtSetting.FinLength
                                        SideFrontFinLength = -udtSetting.FinLength
                                        BackFinLength = -udtSetting.FinLength
                                        SideBackFinLength = -udtSetting.FinLength
                                    Case 7, 9 ' scallops
                                        FrontFinLength = -udtSetting.FinLength
                                        SideFrontFinLength = -udtSetting.FinLength
                                        BackFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                        SideBackFinLength = -udtSetting.FinLength
                                    Case 8 ' sine wave hem
                                        FrontFinLength = -(udtSetting.KneeDepth - (udtSetting.KneeDepth / 2))
                                        SideFrontFinLength = -(udtSetting.KneeDepth - (udtSetting.KneeDepth / 2))
                                        BackFinLength = -(udtSetting.KneeDepth + 3)
                                        SideBackFinLength = -(udtSetting.KneeDepth + 3)
                                    Case Else
                                        FrontFinLength = -udtSetting.FinLength
                                        SideFrontFinLength = -udtSetting.FinLength
                                        BackFinLength = -udtSetting.FinLength
                                        SideBackFinLength = -udtSetting.FinLength
                                End Select
                        End Select
                    Case 0 ' ankle       
                        Select Case udtStyle.HemShape
                            Case 3
                                FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                BackFinLength = -udtSetting.FinLength
                                SideFrontFinLength = -udtSetting.FinLength
                                SideBackFinLength = -udtSetting.FinLength
                            Case 10 ' asymmetrical at cf
                                FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                BackFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                SideFrontFinLength = -udtSetting.FinLength
                                SideBackFinLength = -udtSetting.FinLength
                            Case 4, 5
                                FrontFinLength = -udtSetting.FinLength
                                SideFrontFinLength = -udtSetting.FinLength
                                BackFinLength = -udtSetting.FinLength
                                SideBackFinLength = -udtSetting.FinLength
                            Case 7, 9 ' scallops
                                FrontFinLength = -udtSetting.FinLength
                                SideFrontFinLength = -udtSetting.FinLength
                                BackFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                SideBackFinLength = -udtSetting.FinLength
                            Case 8 ' sine wave hem
                                FrontFinLength = -(udtSetting.KneeDepth - (udtSetting.KneeDepth / 2))
                                SideFrontFinLength = -(udtSetting.KneeDepth - (udtSetting.KneeDepth / 2))
                                BackFinLength = -(udtSetting.KneeDepth + 3)
                                SideBackFinLength = -(udtSetting.KneeDepth + 3)
                            Case 2 ' hihg low hem
                                FrontFinLength = -udtSetting.FinLength
                                SideFrontFinLength = -udtSetting.FinLength
                                BackFinLength = -udtSetting.FinLength
                                SideBackFinLength = -udtSetting.FinLength
                            Case Else
                                FrontFinLength = -udtSetting.FinLength
                                SideFrontFinLength = -udtSetting.FinLength
                                BackFinLength = -udtSetting.FinLength
                                SideBackFinLength = -udtSetting.FinLength
                        End Select
                End Select
                '(for Folded / Flounced style)
                'f the front face and back face of the test garment have a difference of length that is only needed on the side body 
                'of the pattern, in other words, if the test garment has the back face longer than the front face ONLY at the area
                'near the side seam, then that difference in length needs to be added to the sum. But if the test garment has the
                'back face longer than the front face along the entire length of the back face (as if the 'back face sweeps in at
                'the waist'), then there is no need to add any more difference.
            Case 8, 18
                ' For these garment types the lengths are offsets from the drop point, so most
                ' shapes give zero. Only flare, asymmetric, scallop and sine-wave shapes move the
                ' centre hem.
                Select Case udtStyle.HemShape
                    Case 3 ' flare
                        FrontFinLength = -udtSetting.FrontHemDepth
                        BackFinLength = 0
                        SideFrontFinLength = 0
                        SideBackFinLength = 0
                    Case 10
                        FrontFinLength = -udtSetting.FrontHemDepth
                        BackFinLength = -udtSetting.FrontHemDepth
                        SideFrontFinLength = 0
                        SideBackFinLength = 0
                    Case 4, 5
                        FrontFinLength = 0
                        SideFrontFinLength = 0
                        BackFinLength = 0
                        SideBackFinLength = 0
                    Case 7, 9 ' scallops
                        FrontFinLength = 0
                        SideFrontFinLength = 0
                        BackFinLength = -udtSetting.FrontHemDepth
                        SideBackFinLength = 0
                    Case 8 'sine wave
                        FrontFinLength = udtSetting.KneeDepth / 2
                        SideFrontFinLength = udtSetting.KneeDepth / 2
                        BackFinLength = udtSetting.KneeDepth - 3
                        SideBackFinLength = udtSetting.KneeDepth - 3
                    Case Else
                        FrontFinLength = 0
                        SideFrontFinLength = 0
                        BackFinLength = 0
                        SideBackFinLength = 0
                End Select
            Case 5
                Select Case udtStyle.ULength
                    Case 1 ' mid thigh / micro mini
                        FrontFinLength = -udtSetting.Blousing
                        SideFrontFinLength = -udtSetting.Blousing
                        BackFinLength = -udtSetting.Blousing
                        SideBackFinLength = -udtSetting.Blousing
                    Case 2, 3
                        FrontFinLength = udtSetting.RaiseWaist
                        SideFrontFinLength = udtSetting.RaiseWaist
                        BackFinLength = udtSetting.RaiseWaist
                        SideBackFinLength = udtSetting.RaiseWaist
                    Case Else
                        ' Only the centre lengths are set here, and the side lengths keep their
                        ' incoming values. For example, HipDepth 20 gives -10 for both front and
                        ' back.
                        FrontFinLength = -(udtSetting.HipDepth / 2)
                        BackFinLength = -(udtSetting.HipDepth / 2)
                End Select
            Case 14
                FrontFinLength = -(udtSetting.FinLength)
                SideFrontFinLength = -(udtSetting.FinLength)
                ' The back is longer by the train. For example, FinLength 30 and TrainLength 15
                ' give a back of -45 while the front and sides stay at -30.
                BackFinLength = -(udtSetting.FinLength + udtSetting.TrainLength)
                SideBackFinLength = -(udtSetting.FinLength)
            Case Else
                ' Any garment type not listed above falls through to these FinLength-based depths
                ' chosen by hem shape.
                Select Case udtStyle.HemShape
                    Case 3
                        FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                        SideFrontFinLength = -(udtSetting.FinLength)
                        BackFinLength = -udtSetting.FinLength
                        SideBackFinLength = -(udtSetting.FinLength)
                    Case 10
                        FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                        BackFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                        SideFrontFinLength = -(udtSetting.FinLength)
                        SideBackFinLength = -(udtSetting.FinLength)
                    Case 4, 5 ' crossover wrap and button fly
                        FrontFinLength = -udtSetting.FinLength
                        SideFrontFinLength = -udtSetting.FinLength
                        BackFinLength = -udtSetting.FinLength
                        SideBackFinLength = -udtSetting.FinLength
                    Case 7, 9 ' scallops
                        FrontFinLength = -udtSetting.FinLength
                        SideFrontFinLength = -udtSetting.FinLength
                        BackFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                        SideBackFinLength = -udtSetting.FinLength
                    Case 8 ' sine wave hem
                        FrontFinLength = -(udtSetting.KneeDepth - (udtSetting.KneeDepth / 2))
                        SideFrontFinLength = -(udtSetting.KneeDepth - (udtSetting.KneeDepth / 2))
                        BackFinLength = -(udtSetting.KneeDepth + 3)
                        SideBackFinLength = -(udtSetting.KneeDepth + 3)
                    Case 2
                        FrontFinLength = -udtSetting.FinLength
                        SideFrontFinLength = -udtSetting.FinLength
                        BackFinLength = -udtSetting.FinLength
                        SideBackFinLength = -udtSetting.FinLength
                    Case Else
                        FrontFinLength = -udtSetting.FinLength
                        SideFrontFinLength = -udtSetting.FinLength
                        BackFinLength = -udtSetting.FinLength
                        SideBackFinLength = -udtSetting.FinLength
                End Select
        End Select
        ' The module-level HemAllowance is refreshed every time the fin lengths are recalculated,
        ' so it always matches the current style settings.
        Call GetHemAllowance(HemAllowance)
    End Sub

    ''' <summary>
    ''' Sets the front and back length difference at the waist for dress bodices. Positive values
    ''' such as RaiseWaist or a belt width sit above the waist line. A ULength not matched inside a
    ''' branch leaves both outputs as passed in.
    ''' </summary>
    Friend Sub GetDressWaistLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double)

        '(for Folded / Flounced style)
        'f the front face and back face of the test garment have a difference of length that is only needed on the side body 
        'of the pattern, in other words, if the test garment has the back face longer than the front face ONLY at the area
        'near the side seam, then that difference in length needs to be added to the sum. But if the test garment has the
        'back face longer than the front face along the entire length of the back face (as if the 'back face sweeps in at
        'the waist'), then there is no need to add any more difference.
        '(for Control / No Control Waist styles)
        'be sure to add the Waist Control Values to the Sum, but ONLY if that Waist Control Value amount is not also noted
        'in the system. do not duplicate.
        Select Case giGarmentType
            Case 14
                Select Case udtStyle.ULength
                    Case 1 ' mid thigh / micro mini
                        FrontFinLength = 0
                        BackFinLength = 0
                    Case 2, 3
                        ' CInt rounds to the nearest whole number, with halves going to the even
                        ' number. For example, RaiseWaist 2.5 gives 2 and 3.5 gives 4.
                        FrontFinLength = CInt(udtSetting.RaiseWaist)
                        BackFinLength = CInt(udtSetting.RaiseWaist)
                End Select
            Case 19, 16
                Select Case udtStyle.ULength
                    Case 0 ' ankle
                        FrontFinLength = -udtSetting.Blousing
                        BackFinLength = FrontFinLength
                    Case 4 ' skirt
                        FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        BackFinLength = FrontFinLength
                    Case 1 ' mid thigh / micro mini
                        FrontFinLength = -udtSetting.Blousing
                        BackFinLength = FrontFinLength
                    Case 2, 3 ' Bermuda
                        FrontFinLength = udtSetting.RaiseWaist
                        BackFinLength = FrontFinLength
                End Select
            Case 20 ' Lehengas
                Select Case udtStyle.ULength
                    Case 0
                        FrontFinLength = -udtSetting.Blousing
                        BackFinLength = FrontFinLength
                    Case 4 ' skirt
                        FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                        BackFinLength = FrontFinLength
                    Case 1
                        FrontFinLength = -udtSetting.Blousing
                        BackFinLength = FrontFinLength
                    Case 2, 3
                        FrontFinLength = udtSetting.RaiseWaist
                        BackFinLength = FrontFinLength
                End Select
            Case 3, 5
                Select Case udtStyle.ULength
                    Case 1 ' mid thigh / micro mini
                        FrontFinLength = -udtSetting.Blousing
                        BackFinLength = -udtSetting.Blousing
                    Case 2, 3 ' bermuda and above knee
                        FrontFinLength = udtSetting.RaiseWaist
                        BackFinLength = udtSetting.RaiseWaist
                End Select
            Case Else
                ' For example, BeltWidth 4 and RaiseWaist 1.5 give 5.5. A belt takes priority over
                ' the crop-top zero.
                If udtStyle.BeltedFront = True Then
                    FrontFinLength = udtSetting.BeltWidth + udtSetting.RaiseWaist
                Else
                    Select Case udtStyleText.UStyle
                        Case "Crop Top", "Cropped"
                            FrontFinLength = 0
                        Case Else
                            FrontFinLength = udtSetting.RaiseWaist
                    End Select
                End If
                If udtStyle.BeltedBack = True Then
                    BackFinLength = udtSetting.BeltWidth + udtSetting.RaiseWaist
                Else
                    Select Case udtStyleText.UStyle
                        Case "Crop Top", "Cropped"
                            BackFinLength = 0
                        Case Else
                            BackFinLength = udtSetting.RaiseWaist
                    End Select
                End If
        End Select
        ' This runs after every branch, including belted ones. At bermuda and above-knee length
        ' the front is capped and the back is then made equal to the front, whatever value the
        ' back had. For example, Cf 40 and BustDepth 25 give 40 + 2.75 - 25 - 3 = 14.75 before
        ' RoundQtr.
        If udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
            Dim dLength As Double = RoundQtr(udtMeas.Cf + 2.75 - udtMeas.BustDepth - 3)
            If FrontFinLength > dLength Then FrontFinLength = dLength
            BackFinLength = FrontFinLength
        End If
  End Sub

    ''' <summary>
    ''' Chooses the hem allowance. The result is always SeamAll, HemWidth or 0, or the incoming
    ''' value when no branch assigns it. The first Select sets a value by garment type, and the
    ''' later blocks override it in order, so the last rule that matches wins.
    ''' </summary>
    Friend Sub GetHemAllowance(ByRef HemAllowance As Double)

        Select Case giGarmentType
            Case 3, 16, 19, 20 ' dresses and skirts
                Select Case udtStyle.ULength
                    Case 0 ' ankle length
                        Select Case udtStyleText.UStyle
                            Case "Oversized Kimono"
                                If giComponentFlag = 5 Then ' godet insert
                                    HemAllowance = udtSetting.HemWidth
                                Else
                                    HemAllowance = udtSetting.SeamAll
                                End If
                            Case "Kaftan Asymmetrical", "Kaftan One Shoulder"
                                ' A zero allowance here can still be replaced by the lower-style,
                                ' train, treatment and component overrides that follow.
                                HemAllowance = 0
                            Case "Kaftan 1", "Kaftan 2", "Kameez Tunic", "Asymmetry 3", "Circles 1", _
                                "Crossover 1", "Crossover 2", "Curved Yokes", "Princess with Inset Panel", _
                                "Princess Pleats", "X Yoke", "Square Hemline Top", "Belissima Cape", "Diamond Chemise"
                                HemAllowance = udtSetting.SeamAll
                            Case Else
                                Select Case udtStyle.HemShape
                                    Case 1, 6
                                        HemAllowance = udtSetting.HemWidth
                                    Case Else
                                        HemAllowance = udtSetting.SeamAll
                                End Select
                        End Select
                    Case 1 ' mid thigh / micro mini
                        Select Case udtStyle.HemShape
                            Case 1, 6
                                ' Any giComponentFlag other than 1, 2, 3 or 5 leaves HemAllowance
                                ' unchanged.
                                Select Case giComponentFlag
                                    Case 1, 2, 3 ' standard body block
                                        HemAllowance = udtSetting.SeamAll
                                    Case 5 ' godet insert
                                        HemAllowance = udtSetting.HemWidth
                                End Select
                            Case Else
                                HemAllowance = udtSetting.SeamAll
                        End Select
                    Case 2 ' bermuda
                        ' The standard body block at bermuda length assigns nothing, so
                        ' HemAllowance keeps the value it was passed.
                        Select Case giComponentFlag
                            Case 1, 2, 3 ' standard body block
                            Case Else
                                Select Case udtStyle.HemShape
                                    Case 1, 6
                                        HemAllowance = udtSetting.HemWidth
                                    Case Else
                                        HemAllowance = udtSetting.SeamAll
                                End Select
                        End Select
                    Case 3 ' above knee
                        Select Case giComponentFlag
                            Case 1, 2, 3 ' standard body
                                HemAllowance = udtSetting.SeamAll
                            Case Else
                                Select Case udtStyle.HemShape
                                    Case 1, 6
                                        HemAllowance = udtSetting.HemWidth
                                    Case Else
                                        HemAllowance = udtSetting.SeamAll
                                End Select
                        End Select
                    Case 4 ' skirt
                        ' Any giComponentFlag other than 1, 2, 3 or 5 leaves HemAllowance
                        ' unchanged at skirt length.
                        Select Case giComponentFlag
                            Case 1, 2, 3 ' standard body block
                                HemAllowance = udtSetting.SeamAll
                            Case 5 ' godet insert
                                Select Case udtStyle.HemShape
                                    Case 1, 6
                                        HemAllowance = udtSetting.HemWidth
                                    Case Else
                                        HemAllowance = udtSetting.SeamAll
                                End Select
                        End Select
                End Select
            Case 8, 18 ' skirt
                Select Case udtStyle.HemShape
                    Case 1, 6
                        ' Any hemline treatment turns a straight or shape-6 hem into a plain seam
                        ' allowance for these skirts.
                        If udtStyle.HemlineTreatment > 0 Then
                            HemAllowance = udtSetting.SeamAll
                        Else
                            Select Case udtStyleText.LStyle
                                Case "Scarf Hem"
                                    If udtSetting.FlareDepth = 0 Then
                                        HemAllowance = udtSetting.SeamAll
                                    Else
                                        HemAllowance = udtSetting.HemWidth
                                    End If
                                Case Else
                                    HemAllowance = udtSetting.HemWidth
                            End Select
                        End If
                    Case Else
                        HemAllowance = udtSetting.SeamAll
                End Select
            Case 5
                HemAllowance = udtSetting.SeamAll
            Case Else
                ' set up for Dresses and Skirts
                Select Case udtStyleText.UStyle
                    Case "Victorian"
                        HemAllowance = udtSetting.SeamAll
                    Case "Hooded Wrap", "Hoodie", "Evening Cloak", "Poncho", "Peplum", "Weskit", _
                        "Waistband", "Caftan", "Oversized", "Oversized Shirt", "Classic Vest", _
                        "Crop Top", "Cropped", "Dress Shirt", "Bolero Vest", "Jeans", "Bolero"
                        ' the remaining Rev. 7 garments with no style options are: Victorian, Hoodie, 
                        ' Evening Cloak, Poncho, Classic Vest, Bolero Vest, Bolero
                        HemAllowance = udtSetting.SeamAll
                    Case "Tie Front"
                        HemAllowance = 0
                    Case Else
                        Select Case udtStyle.HemShape
                            Case 3, 4, 7 ' flare, crossover, scallops
                                HemAllowance = udtSetting.SeamAll
                            Case 1, 6
                                ' A giComponentFlag outside 1, 2, 3 and 5 leaves HemAllowance
                                ' unchanged.
                                Select Case giComponentFlag
                                    Case 2, 3 ' Contour yoke
                                        HemAllowance = udtSetting.SeamAll
                                    Case 1, 5 ' standard body block
                                        HemAllowance = udtSetting.HemWidth
                                End Select
                            Case Else
                                HemAllowance = udtSetting.SeamAll
                        End Select
                End Select
        End Select

        ' the hem style of the Kaftan skirts
        If giGarmentType = 16 Or giGarmentType = 19 Or giGarmentType = 20 Then
            ' For these garment types the lower style overrides whatever the first Select chose.
            ' Godet pieces of Stepped Yoke and W Overlay get the hem width, and everything else in
            ' this list gets the seam allowance.
            Select Case udtStyleText.LStyle
                Case "Stepped Yoke", "W Overlay"
                    Select Case giComponentFlag
                        Case 5
                            HemAllowance = udtSetting.HemWidth
                        Case Else
                            HemAllowance = udtSetting.SeamAll
                    End Select
                Case "Chevron", "Flared Hip Yoke", "Flounced", "Godet Insert", "Eight Panel", _
                    "Side Pleats", "Side Train"
                    HemAllowance = udtSetting.SeamAll
            End Select
        End If
        ' the hem style of the lower wrap skirt
        Select Case udtStyleText.LStyle
            ' The lower-style rules apply to every garment type. A wrap skirt gets the full hem
            ' width only when SkirtWrapShape is 1.
            Case "Wrap"
                Select Case udtStyle.SkirtWrapShape
                    Case 1
                        HemAllowance = udtSetting.HemWidth
                    Case Else
                        HemAllowance = udtSetting.SeamAll
                End Select
            Case "Scarf Hem", "Petticoat", "Side Drape"
                HemAllowance = udtSetting.SeamAll
        End Select

        ' The overrides from here to the end of the method run in this order, and the last one
        ' that matches wins. Trousers, knickers and shorts with blousing or short darts get a seam
        ' allowance, as do trains and wrap dresses with hem shape 6. Hemline treatments give a
        ' seam allowance except on hem shape 6. Component 7 always ends with SeamAll.
        Select Case giGarmentType
            Case 2, 4, 7 ' trouser, knicker, short
                Select Case udtStyle.FDarts
                    Case 3, 16 ' Blousing and Short Darts
                        HemAllowance = udtSetting.SeamAll
                End Select
        End Select
        ' adjust for trains
        If udtStyle.TrainStyle = 1 Then HemAllowance = udtSetting.SeamAll
        ' adjust for wrap dress because overlap is part of skirt
        If udtStyleText.UStyle = "Wrap Dress" And udtStyle.HemShape = 6 Then HemAllowance = udtSetting.SeamAll
        ' adjust for hem treatments
        If udtStyle.HemlineTreatment > 0 And udtStyle.HemShape <> 6 Then HemAllowance = udtSetting.SeamAll
        ' addjust for straight skirt overlap
        If giComponentFlag = 7 Then HemAllowance = udtSetting.SeamAll
 
    End Sub
    ''' <summary>
    ''' Places the centre front and side front hem points for dropped-waist garments. Y = 0 is the
    ''' waistline or drop and negative is below it, with the centre front at X = 0. A garment type
    ''' or ULength not handled here leaves CfHem and FSideHem as passed in.
    ''' </summary>
    Friend Sub CalcFrontDropSkirtHemline(ByRef CfHem As Point2d, ByVal FSideHip As Point2d, _
                                         ByRef FSideHem As Point2d)

        ' This call also refreshes the module-level HemAllowance. That matters even in branches
        ' below that do not read the fin lengths.
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        Select Case giGarmentType
            Case 16, 19, 20
                '+++ the hemlines of the desired garment relative to the waistline of the 
                'test garment/test garment + garment length difference.
                Select Case udtStyle.HemShape
                    Case 3
                        CfHem.X = 0
                        CfHem.Y = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                    Case Else
                        CfHem.X = 0
                        CfHem.Y = -(udtSetting.FinLength + udtSetting.CfExtension)
                End Select
                ' no difference in lengths except drop of test garment
                FSideHem.X = FSideHip.X
                FSideHem.Y = -udtSetting.FinLength
            Case 3
                Select Case udtStyle.ULength
                    Case 0, 1, 2
                        Select Case udtStyle.HemShape
                            Case 3
                                CfHem.X = 0
                                CfHem.Y = -udtSetting.FrontHemDepth
                            Case Else
                                CfHem.X = 0
                                CfHem.Y = -udtSetting.CfExtension
                        End Select
                        ' A HemlineSweep of 3 moves the side hem 1 unit in X. The direction
                        ' follows giFBodySide: +1 for side 0 and -1 for side 1. Any other side
                        ' value leaves FSideHem unchanged.
                        If udtStyle.HemlineSweep = 3 Then
                            Select Case giFBodySide
                                Case 0
                                    ' no difference in lengths except drop of test garment
                                    FSideHem.X = FSideHip.X + 1
                                    FSideHem.Y = 0
                                Case 1
                                    ' no difference in lengths except drop of test garment
                                    FSideHem.X = FSideHip.X - 1
                                    FSideHem.Y = 0
                            End Select
                        Else
                            ' no difference in lengths except drop of test garment
                            FSideHem.X = FSideHip.X
                            FSideHem.Y = 0
                        End If
                    Case 3 ' above knee
                        '+++ the hemlines of the desired garment relative to the waistline of the 
                        'test garment/test garment + garment length difference.
                        CfHem.X = 0
                        ' RaiseWaist is added here on top of the fin lengths. For example,
                        ' FrontFinLength -30, RaiseWaist 2 and CfExtension 1 give -29.
                        CfHem.Y = FrontFinLength + udtSetting.RaiseWaist - udtSetting.CfExtension
                        If udtStyle.HemlineSweep = 3 Then
                            Select Case giFBodySide
                                Case 0
                                    ' difference in length.
                                    FSideHem.X = FSideHip.X + 1
                                    FSideHem.Y = SideFrontFinLength + udtSetting.RaiseWaist
                                Case 1
                                    ' difference in length.
                                    FSideHem.X = FSideHip.X - 1
                                    FSideHem.Y = SideFrontFinLength + udtSetting.RaiseWaist
                            End Select
                        Else
                            ' difference in length.
                            FSideHem.X = FSideHip.X
                            FSideHem.Y = SideFrontFinLength + udtSetting.RaiseWaist
                        End If
                    Case 4 ' skirt
                        '+++ the hemlines of the desired garment relative to the waistline of the 
                        'test garment/test garment + garment length difference.
                        CfHem.X = 0
                        ' At skirt length the lengths are used without adding RaiseWaist, because
                        ' GetSkirtFinLength already takes it into account at this length.
                        CfHem.Y = FrontFinLength - udtSetting.CfExtension
                        If udtStyle.HemlineSweep = 3 Then
                            Select Case giFBodySide
                                Case 0
                                    ' difference in length.
                                    FSideHem.X = FSideHip.X + 1
                                    FSideHem.Y = SideFrontFinLength
                                Case 1
                                    ' difference in length.
                                    FSideHem.X = FSideHip.X - 1
                                    FSideHem.Y = SideFrontFinLength
                            End Select
                        Else
                            ' difference in length.
                            FSideHem.X = FSideHip.X
                            FSideHem.Y = SideFrontFinLength
                        End If
                End Select
            Case 8, 18
                '+++ the hemlines of the desired garment relative to the waistline of the 
                'test garment/test garment + garment length difference.
                CfHem.X = 0
                CfHem.Y = FrontFinLength - udtSetting.CfExtension
                If udtStyle.HemlineSweep = 3 Then
                    Select Case giFBodySide
                        Case 0
                            ' no differnece in length.
                            FSideHem.X = FSideHip.X + 1
                            FSideHem.Y = 0
                        Case 1
                            ' no differnece in length.
                            FSideHem.X = FSideHip.X - 1
                            FSideHem.Y = 0
                    End Select
                Else
                    ' no differnece in length.
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = 0
                End If
           Case 17
                ' covered by trouser bloxk
        End Select
    End Sub

    ''' <summary>
    ''' Places the centre back and side back hem points for dropped-waist garments, with the centre
    ''' back at X = -gdBodyWidth. For garment type 3, ULength 0 to 4 are handled, as on the front.
    ''' </summary>
    Friend Sub CalcBackDropSkirtHemline(ByRef CbHem As Point2d, ByVal BSideHip As Point2d, _
                                        ByRef BSideHem As Point2d)

        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        Select Case giGarmentType
            Case 16, 19, 20
                CbHem.X = -gdBodyWidth
                CbHem.Y = -(udtSetting.FinLength + udtSetting.CbExtension)
                BSideHem.X = BSideHip.X
                BSideHem.Y = -udtSetting.FinLength
            Case 3
                Select Case udtStyle.ULength
                    Case 0, 1, 2
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = -udtSetting.CbExtension
                        Select Case udtStyle.HemShape
                            Case 7 ' scallops
                                CbHem.X = -gdBodyWidth
                                CbHem.Y = -udtSetting.FrontHemDepth
                            Case Else
                                CbHem.X = -gdBodyWidth
                                CbHem.Y = -udtSetting.CbExtension
                        End Select
                        ' The back shifts by 1 in the opposite direction to the front for the same
                        ' side value: -1 for side 0 and +1 for side 1.
                        If udtStyle.HemlineSweep = 3 Then
                            Select Case giBBodySide
                                Case 0
                                    ' no difference in lengths except drop of test garment
                                    BSideHem.X = BSideHip.X - 1
                                    BSideHem.Y = 0
                                Case 1
                                    ' no difference in lengths except drop of test garment
                                    BSideHem.X = BSideHip.X + 1
                                    BSideHem.Y = 0
                            End Select
                        Else
                            ' no difference in lengths except drop of test garment
                            BSideHem.X = BSideHip.X
                            BSideHem.Y = 0
                        End If
                    Case 3 ' above knee
                        CbHem.X = -gdBodyWidth
                        ' For example, BackFinLength -30, RaiseWaist 2 and CbExtension 1 give -29.
                        CbHem.Y = BackFinLength + udtSetting.RaiseWaist - udtSetting.CbExtension
                        If udtStyle.HemlineSweep = 3 Then
                            Select Case giBBodySide
                                Case 0
                                    '+++ difference in length
                                    BSideHem.X = BSideHip.X - 1
                                    BSideHem.Y = SideBackFinLength + udtSetting.RaiseWaist
                                Case 1
                                    '+++ difference in length
                                    BSideHem.X = BSideHip.X + 1
                                    BSideHem.Y = SideBackFinLength + udtSetting.RaiseWaist
                            End Select
                        Else
                            '+++ difference in length
                            BSideHem.X = BSideHip.X
                            BSideHem.Y = SideBackFinLength + udtSetting.RaiseWaist
                        End If
                    Case 4
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = BackFinLength - udtSetting.CbExtension
                        If udtStyle.HemlineSweep = 3 Then
                            Select Case giBBodySide
                                Case 0 ' front body is the same shape as back body
                                    '+++ difference in length
                                    BSideHem.X = BSideHip.X - 1
                                    BSideHem.Y = SideBackFinLength
                                Case 1
                                    '+++ difference in length
                                    BSideHem.X = BSideHip.X + 1
                                    BSideHem.Y = SideBackFinLength
                            End Select
                        Else
                            '+++ difference in length
                            BSideHem.X = BSideHip.X
                            BSideHem.Y = SideBackFinLength
                        End If
                End Select
            Case 8, 18
                Select Case udtStyle.HemShape
                    Case 7, 9 ' scallops
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = -udtSetting.FrontHemDepth
                        '+++ the hemlines of the desired garment relative to the waistline of the 
                        'test garment. because it is a skirt or dress, there is no need to add
                        'the garment length difference to these new points, as no rise or drop is 
                        'expected from the test garment waistline (no blousing, ruching, or extensions)
                    Case Else
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = -udtSetting.CbExtension
                End Select
                If udtStyle.HemlineSweep = 3 Then
                    Select Case giBBodySide
                        Case 0
                            ' no added lengths necessary
                            BSideHem.X = BSideHip.X - 1
                            BSideHem.Y = 0
                        Case 1
                            ' no added lengths necessary
                            BSideHem.X = BSideHip.X + 1
                            BSideHem.Y = 0
                    End Select
                Else
                    ' no added lengths necessary
                    BSideHem.X = BSideHip.X
                    BSideHem.Y = 0
                End If
            Case 17
                ' covered by trouser block
        End Select
    End Sub

    ''' <summary>
    ''' Places the centre front and side front hem points measured from the waistline. Garment type
    ''' 14 takes its lengths from HistoricGetSkirtFinLength instead of GetSkirtFinLength. A
    ''' combination not handled leaves the points as passed in.
    ''' </summary>
    Friend Sub CalcFrontSkirtHemline(ByRef CfHem As Point2d, ByVal FSideHip As Point2d, _
                                     ByRef FSideHem As Point2d)
        ' calculate from waistline
        If giGarmentType = 14 Then
            Call HistoricGetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        Else
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        End If

        Select Case giGarmentType
            Case 1
                Select Case udtStyleText.UStyle
                    Case "Fitting Skirt"
                        CfHem.X = 0
                        CfHem.Y = 0
                        ' no difference in lengths except drop of test garment
                        FSideHem.X = FSideHip.X
                        FSideHem.Y = 0
                    Case "Fitting Dress", "Strapless Fitting Dress"
                        '+++ difference in lengths except drop of test garment
                        '+++ the hemlines of the desired garment relative to the waistline of the 
                        'test garment. because it is a skirt or dress, there is no need to add
                        'the garment length difference to these new points, as no rise or drop is 
                        'expected from the test garment waistline (no blousing, ruching, or extensions)
                        CfHem.X = 0
                        CfHem.Y = FrontFinLength - udtSetting.CfExtension
                        '+++ difference in lengths except drop of test garment
                        '+++ the hemlines of the desired garment relative to the waistline of the 
                        'test garment. because it is a skirt or dress, there is no need to add
                        'the garment length difference to these new points, as no rise or drop is 
                        'expected from the test garment waistline (no blousing, ruching, or extensions)
                        FSideHem.X = FSideHip.X
                        FSideHem.Y = SideFrontFinLength
                End Select

            Case 3, 16, 19, 20 ' dresses and skirt
                    Select Case udtStyle.ULength
                        Case 3 ' above the knee
                            Select Case udtStyleText.LStyle
                                Case "Yoked"
                                    ' dress with fitted body with separate looser fitting asymmetrical skirt
                                    '+++ the hemlines of the desired garment relative to the yoke line
                                    CfHem.X = 0
                                    ' The yoked style places both the centre and the side hem at
                                    ' the yoke depth, so the hem line runs level with the yoke.
                                    CfHem.Y = -udtSetting.FYokeDepth
                                    ' no difference in lengths except drop of test garment
                                    FSideHem.X = FSideHip.X
                                    FSideHem.Y = -udtSetting.FYokeDepth
                                Case Else
                                    '+++ difference in lengths except drop of test garment
                                    '+++ the hemlines of the desired garment relative to the waistline of the 
                                    'test garment. because it is a skirt or dress, there is no need to add
                                    'the garment length difference to these new points, as no rise or drop is 
                                    'expected from the test garment waistline (no blousing, ruching, or extensions)
                                    CfHem.X = 0
                                    ' For example, a flare hem with FinLength 20, FrontHemDepth 4
                                    ' and CfExtension 1 gives -(20 + 4) - 1 = -25.
                                    CfHem.Y = FrontFinLength - udtSetting.CfExtension
                                    '+++ difference in lengths except drop of test garment
                                    '+++ the hemlines of the desired garment relative to the waistline of the 
                                    'test garment. because it is a skirt or dress, there is no need to add
                                    'the garment length difference to these new points, as no rise or drop is 
                                    'expected from the test garment waistline (no blousing, ruching, or extensions)
                                    If udtStyle.HemlineSweep = 3 Then
                                        Select Case giFBodySide
                                            Case 0
                                                ' no added lengths necessary
                                                FSideHem.X = FSideHip.X + 1
                                                FSideHem.Y = SideFrontFinLength
                                            Case 1
                                                ' no added lengths necessary
                                                FSideHem.X = FSideHip.X - 1
                                                FSideHem.Y = SideFrontFinLength
                                        End Select
                                    Else
                                        ' no added lengths necessary
                                        FSideHem.X = FSideHip.X
                                        FSideHem.Y = SideFrontFinLength
                                    End If
                            End Select
                        Case 4 ' skirt
                            Select Case giComponentFlag
                                Case 1, 2, 3
                                    CfHem.X = 0
                                    ' The standard body block at skirt length does not subtract
                                    ' CfExtension. Only the godet branch below applies it.
                                    CfHem.Y = FrontFinLength '(finished body hem lngth) 
                                    FSideHem.X = FSideHip.X
                                    FSideHem.Y = SideFrontFinLength '(finished body hem length)
                                Case 5
                                    '+++ the hemlines of the desired garment relative to the yoke line/from yoke line
                                    CfHem.X = 0
                                    CfHem.Y = FrontFinLength - udtSetting.CfExtension
                                    '+++ the hemlines of the desired garment relative to the yoke line/from yoke line
                                    If udtStyle.HemlineSweep = 3 Then
                                        Select Case giFBodySide
                                            Case 0
                                                ' no added lengths necessary
                                                FSideHem.X = FSideHip.X + 1
                                                FSideHem.Y = SideFrontFinLength
                                            Case 1
                                                ' no added lengths necessary
                                                FSideHem.X = FSideHip.X - 1
                                                FSideHem.Y = SideFrontFinLength
                                        End Select
                                    Else
                                        ' no added lengths necessary
                                        FSideHem.X = FSideHip.X
                                        FSideHem.Y = SideFrontFinLength
                                    End If

                            End Select
                        ' At mid-thigh and bermuda lengths the side hem stays at Y = 0, and only
                        ' the centre front moves by the fin length and extension.
                        Case 1, 2 ' mid thigh and bermuda
                            '+++ the hemlines of the desired garment relative to the waistline of the 
                            'test garment. because it is a skirt or dress, there is no need to add
                            'the garment length difference to these new points, as no rise or drop is 
                            'expected from the test garment waistline (no blousing, ruching, or extensions)
                            CfHem.X = 0
                            CfHem.Y = FrontFinLength - udtSetting.CfExtension

                            If udtStyle.HemlineSweep = 3 Then
                                Select Case giFBodySide
                                    Case 0
                                        '+++ difference in length
                                        FSideHem.X = FSideHip.X + 1
                                        FSideHem.Y = 0
                                    Case 1
                                        '+++ difference in length
                                        FSideHem.X = FSideHip.X - 1
                                        FSideHem.Y = 0
                                End Select
                            Else
                                '+++ difference in length
                                FSideHem.X = FSideHip.X
                                FSideHem.Y = 0
                            End If
                        Case 0 ' ankle
                            '+++ the hemlines of the desired garment relative to the waistline of the 
                            'test garment. because it is a skirt or dress, there is no need to add
                            'the garment length difference to these new points, as no rise or drop is 
                            'expected from the test garment waistline (no blousing, ruching, or extensions)
                            CfHem.X = 0
                            CfHem.Y = FrontFinLength - udtSetting.CfExtension
                            If udtStyle.HemlineSweep = 3 Then
                                Select Case giFBodySide
                                    Case 0 ' skirt has different shape from body bloxk
                                        '+++ difference in length
                                        FSideHem.X = FSideHip.X + 1
                                        FSideHem.Y = SideFrontFinLength
                                    Case 1
                                        '+++ difference in length
                                        FSideHem.X = FSideHip.X - 1
                                        FSideHem.Y = SideFrontFinLength
                                End Select
                            Else
                                '+++ difference in length
                                FSideHem.X = FSideHip.X
                                FSideHem.Y = SideFrontFinLength
                            End If
                    End Select

            ' A giComponentFlag other than 1 or 5 leaves CfHem and FSideHem unchanged for this
            ' garment type.
            Case 14
                Select Case giComponentFlag
                    Case 1 ' dress standard body block
                        
                        '+++ difference in lengths except drop of test garment
                        '+++ the hemlines of the desired garment relative to the waistline of the 
                        'test garment. because it is a skirt or dress, there is no need to add
                        'the garment length difference to these new points, as no rise or drop is 
                        'expected from the test garment waistline (no blousing, ruching, or extensions)
                        CfHem.X = 0
                        CfHem.Y = FrontFinLength - udtSetting.CfExtension
                        If udtStyle.HemlineSweep = 3 Then
                            Select Case giFBodySide
                                Case 0
                                    '+++ difference in length
                                    FSideHem.X = FSideHip.X + 1
                                    FSideHem.Y = SideFrontFinLength
                                Case 1
                                    '+++ difference in length
                                    FSideHem.X = FSideHip.X - 1
                                    FSideHem.Y = SideFrontFinLength
                            End Select
                        Else
                            '+++ difference in length
                            FSideHem.X = FSideHip.X
                            FSideHem.Y = SideFrontFinLength
                        End If

                    Case 5
                        '+++ difference in lengths except drop of test garment
                        '+++ the hemlines of the desired garment relative to the waistline of the 
                        'test garment. because it is a skirt or dress, there is no need to add
                        'the garment length difference to these new points, as no rise or drop is 
                        'expected from the test garment waistline (no blousing, ruching, or extensions)
                        CfHem.X = 0
                        CfHem.Y = FrontFinLength - udtSetting.CfExtension
                        '+++ difference in length
                        FSideHem.X = FSideHip.X
                        FSideHem.Y = SideFrontFinLength
                End Select
            Case 2, 4, 7 ' trouser, knicker, short
                '+++ the hemlines of the desired garment relative to the waistline of the 
                'test garment. because it is a skirt or dress, there is no need to add
                'the garment length difference to these new points, as no rise or drop is 
                'expected from the test garment waistline (no blousing, ruching, or extensions)
                CfHem.X = 0
                CfHem.Y = FrontFinLength - udtSetting.CfExtension
                If udtStyle.HemlineSweep = 3 Then
                    Select Case giFBodySide
                        Case 0
                            '+++ difference in length 
                            FSideHem.X = FSideHip.X + 1
                            FSideHem.Y = SideFrontFinLength
                        Case 1
                            '+++ difference in length
                            FSideHem.X = FSideHip.X - 1
                            FSideHem.Y = SideFrontFinLength
                    End Select
                Else
                    '+++ difference in length
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = SideFrontFinLength
                End If
            ' For example, a flare hem with FrontHemDepth 5 and CfExtension 1 gives a centre front
            ' of -6 while the side stays at 0.
            Case 8, 18 ' skirt
                '+++ the hemlines of the desired garment relative to the waistline of the 
                'test garment. because it is a skirt or dress, there is no need to add
                'the garment length difference to these new points, as no rise or drop is 
                'expected from the test garment waistline (no blousing, ruching, or extensions)
                CfHem.X = 0
                CfHem.Y = FrontFinLength - udtSetting.CfExtension
                If udtStyle.HemlineSweep = 3 Then
                    Select Case giFBodySide
                        Case 0 ' skirt has different shape from body bloxk
                            '+++ difference in length
                            FSideHem.X = FSideHip.X + 1
                            FSideHem.Y = 0
                        Case 1
                            '+++ difference in length
                            FSideHem.X = FSideHip.X - 1
                            FSideHem.Y = 0
                    End Select
                Else
                    '+++ difference in length
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = 0
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Places the centre back and side back hem points measured from the waistline. BSideHip is
    ''' passed by reference but is only read here.
    ''' </summary>
    Friend Sub CalcBackSkirtHemline(ByRef CbHem As Point2d, ByRef BSideHip As Point2d, _
                                    ByRef BSideHem As Point2d)
        ' calculate new hemline position from finishing line
        If giGarmentType = 14 Then
            Call HistoricGetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        Else
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        End If

        Select Case giGarmentType
            Case 1
                Select Case udtStyleText.UStyle
                    Case "Fitting Skirt"
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = 0
                        ' no difference in lengths except drop of test garment
                        BSideHem.X = BSideHip.X
                        BSideHem.Y = 0
                    Case "Fitting Dress", "Strapless Fitting Dress"
                        '+++ the hemlines of the desired garment relative to the waistline of the 
                        'test garment. because it is a skirt or dress, there is no need to add
                        'the garment length difference to these new points, as no rise or drop is 
                        'expected from the test garment waistline (no blousing, ruching, or extensions)
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = BackFinLength - udtSetting.CbExtension
                        '+++ the hemlines of the desired garment relative to the waistline of the 
                        'test garment. because it is a skirt or dress, there is no need to add
                        'the garment length difference to these new points, as no rise or drop is 
                        'expected from the test garment waistline (no blousing, ruching, or extensions)
                        BSideHem.X = BSideHip.X
                        BSideHem.Y = SideBackFinLength

                End Select

            Case 3, 16, 19, 20 ' dresses and skirts
                    Select Case udtStyle.ULength
                        Case 3 ' above the knee
                            Select Case udtStyleText.LStyle
                                Case "Yoked"
                                    ' dress with fitted body with separate looser fitting asymmetrical skirt
                                    '+++ the hemlines of the desired garment relative to the yoke line
                                    CbHem.X = -gdBodyWidth
                                    ' The back uses the front yoke depth, FYokeDepth, for both of
                                    ' its points.
                                    CbHem.Y = -udtSetting.FYokeDepth
                                    '+++ the hemlines of the desired garment relative to the yoke line
                                    BSideHem.X = BSideHip.X
                                    BSideHem.Y = -udtSetting.FYokeDepth
                                Case Else
                                    '+++ difference in lengths except drop of test garment
                                    '+++ the hemlines of the desired garment relative to the waistline of the 
                                    'test garment. because it is a skirt or dress, there is no need to add
                                    'the garment length difference to these new points, as no rise or drop is 
                                    'expected from the test garment waistline (no blousing, ruching, or extensions)
                                    CbHem.X = -gdBodyWidth
                                    CbHem.Y = BackFinLength - udtSetting.CbExtension
                                    If udtStyle.HemlineSweep = 3 Then
                                        Select Case giBBodySide
                                            Case 0
                                                ' no added lengths necessary
                                                BSideHem.X = BSideHip.X - 1
                                                BSideHem.Y = SideBackFinLength
                                            Case 1
                                                ' no added lengths necessary
                                                BSideHem.X = BSideHip.X + 1
                                                BSideHem.Y = SideBackFinLength
                                        End Select
                                    Else
                                        ' no added lengths necessary
                                        BSideHem.X = BSideHip.X
                                        BSideHem.Y = SideBackFinLength
                                    End If
                            End Select
                        Case 4 ' skirt
                            Select Case giComponentFlag
                                Case 1, 2, 3
                                    '+++ finished body hem length
                                    CbHem.X = -gdBodyWidth
                                    ' As at the front, the standard body block at skirt length
                                    ' does not subtract CbExtension.
                                    CbHem.Y = BackFinLength
                                    BSideHem.X = BSideHip.X
                                    BSideHem.Y = SideBackFinLength
                                Case 5
                                    '+++ the hemlines of the desired garment relative to the yoke line
                                    CbHem.X = -gdBodyWidth
                                    CbHem.Y = BackFinLength - udtSetting.CbExtension
                                    '+++ the hemlines of the desired garment relative to the yoke line
                                    If udtStyle.HemlineSweep = 3 Then
                                        Select Case giBBodySide
                                            Case 0
                                                ' no added lengths necessary
                                                BSideHem.X = BSideHip.X - 1
                                                BSideHem.Y = SideBackFinLength
                                            Case 1
                                                ' no added lengths necessary
                                                BSideHem.X = BSideHip.X + 1
                                                BSideHem.Y = SideBackFinLength
                                        End Select
                                    Else
                                        ' no added lengths necessary
                                        BSideHem.X = BSideHip.X
                                        BSideHem.Y = SideBackFinLength
                                    End If
                            End Select
                        Case 1, 2 ' mid thigh and bermuda
                            '+++ the hemlines of the desired garment relative to the waistline of the 
                            'test garment. because it is a skirt or dress, there is no need to add
                            'the garment length difference to these new points, as no rise or drop is 
                            'expected from the test garment waistline (no blousing, ruching, or extensions)
                            CbHem.X = -gdBodyWidth
                            CbHem.Y = BackFinLength - udtSetting.CbExtension
                            If udtStyle.HemlineSweep = 3 Then
                                Select Case giBBodySide
                                    Case 0
                                        ' no added lengths necessary
                                        BSideHem.X = BSideHip.X - 1
                                        BSideHem.Y = 0
                                    Case 1
                                        ' no added lengths necessary
                                        BSideHem.X = BSideHip.X + 1
                                        BSideHem.Y = 0
                                End Select
                            Else
                                ' no added lengths necessary
                                BSideHem.X = BSideHip.X
                                BSideHem.Y = 0
                            End If
                        Case 0 ' ankle
                            '+++ the hemlines of the desired garment relative to the waistline of the 
                            'test garment. because it is a skirt or dress, there is no need to add
                            'the garment length difference to these new points, as no rise or drop is 
                            'expected from the test garment waistline (no blousing, ruching, or extensions)
                            CbHem.X = -gdBodyWidth
                            CbHem.Y = BackFinLength - udtSetting.CbExtension
                            If udtStyle.HemlineSweep = 3 Then
                                Select Case giBBodySide
                                    Case 0
                                        '+++ no added lengths necessary
                                        BSideHem.X = BSideHip.X - 1
                                        BSideHem.Y = SideBackFinLength
                                    Case 1
                                        '+++ no added lengths necessary
                                        BSideHem.X = BSideHip.X + 1
                                        BSideHem.Y = SideBackFinLength
                                End Select
                            Else
                                '+++ no added lengths necessary
                                BSideHem.X = BSideHip.X
                                BSideHem.Y = SideBackFinLength
                            End If
                    End Select
            ' Garment type 14 shares the trouser rule here, while the front splits type 14 by
            ' component flag.
            Case 2, 4, 7, 14 ' trouser, knicker, short
                '+++ the hemlines of the desired garment relative to the waistline of the 
                'test garment. because it is a skirt or dress, there is no need to add
                'the garment length difference to these new points, as no rise or drop is 
                'expected from the test garment waistline (no blousing, ruching, or extensions)
                CbHem.X = -gdBodyWidth
                CbHem.Y = BackFinLength - udtSetting.CbExtension
                If udtStyle.HemlineSweep = 3 Then
                    Select Case giBBodySide
                        Case 0
                            '+++ difference in length
                            BSideHem.X = BSideHip.X - 1
                            BSideHem.Y = SideBackFinLength
                        Case 1
                            '+++ difference in length
                            BSideHem.X = BSideHip.X + 1
                            BSideHem.Y = SideBackFinLength
                    End Select
                Else
                    '+++ difference in length
                    BSideHem.X = BSideHip.X
                    BSideHem.Y = SideBackFinLength
                End If
            Case 8, 18 ' skirt
                '+++ the hemlines of the desired garment relative to the waistline of the 
                'test garment. because it is a skirt or dress, there is no need to add
                'the garment length difference to these new points, as no rise or drop is 
                'expected from the test garment waistline (no blousing, ruching, or extensions)
                CbHem.X = -gdBodyWidth
                CbHem.Y = BackFinLength - udtSetting.CbExtension
                If udtStyle.HemlineSweep = 3 Then
                    Select Case giBBodySide
                        Case 0
                            '+++ no added lengths necessary
                            BSideHem.X = BSideHip.X - 1
                            BSideHem.Y = 0
                        Case 1
                            '+++ no added lengths necessary
                            BSideHem.X = BSideHip.X + 1
                            BSideHem.Y = 0
                    End Select
                Else
                    '+++ no added lengths necessary
                    BSideHem.X = BSideHip.X
                    BSideHem.Y = 0
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Places the centre back and side back points where the fishtail flare starts. The side point
    ''' is set 2 in from the back hip width toward the centre back. For example, gdBodyWidth 50 and
    ''' BackHip 24 give X = -(50 - 22) = -28.
    ''' </summary>
    Friend Sub GetBackFishTailHem(ByRef CbHem As Point2d, ByRef BSideHem As Point2d)
        Dim FrontHip As Double
        Dim BackHip As Double

        Call GetHip(FrontHip, BackHip)

        Select Case giGarmentType
            Case 8, 18
                ' knee is drop down from waist
                ' move from drop to the knee in CBHem and get BSideHem
                ' required move is left 2 cm
                CbHem.X = -gdBodyWidth
                ' FinLength is added here without being negated. For example, FinLength 10 and
                ' KneeDepth 22 give a centre back of -18 and a side of -14, so the centre back
                ' sits 4 lower.
                CbHem.Y = udtSetting.FinLength - (udtSetting.KneeDepth + 6)
                'get new side seam point for back at knee
                BSideHem.X = -(gdBodyWidth - (BackHip - 2))
                BSideHem.Y = udtSetting.FinLength - (udtSetting.KneeDepth + 2)

            Case 3, 16, 19, 20
                Select Case udtStyle.ULength
                    Case 1, 2    ' mid thigh and bermuda
                        ' knee is drop down from waist
                        ' move from drop to the knee in CBHem and get BSideHem
                        ' required move is left 2 cm
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = udtSetting.FinLength - (udtSetting.KneeDepth + 6)
                        'get new side seam point for back at knee
                        BSideHem.X = -(gdBodyWidth - (BackHip - 2))
                        BSideHem.Y = udtSetting.FinLength - (udtSetting.KneeDepth + 2)
                    Case 3, 4    ' above knee and skirt
                        CbHem.X = -gdBodyWidth
                        ' Here the centre back is 5 lower than the side. For example, KneeDepth 22
                        ' gives -25 at the centre back and -20 at the side.
                        CbHem.Y = -(udtSetting.KneeDepth + 3)
                        BSideHem.X = -(gdBodyWidth - (BackHip - 2))
                        BSideHem.Y = -(udtSetting.KneeDepth - 2)
                End Select
            Case Else
                CbHem.X = -gdBodyWidth
                CbHem.Y = -(udtSetting.KneeDepth + 3)
                ' A giBBodySide other than 0 or 1 leaves BSideHem unchanged.
                Select Case giBBodySide
                    Case 0
                        BSideHem.X = -(gdBodyWidth - (BackHip - 2))
                        BSideHem.Y = -(udtSetting.KneeDepth - 2)
                    Case 1
                        ' Side 1 mirrors the point past the centre back. For example, gdBodyWidth
                        ' 50 and BackHip 24 give -(50 + 22) = -72.
                        BSideHem.X = -(gdBodyWidth + (BackHip - 2))
                        BSideHem.Y = -(udtSetting.KneeDepth - 2)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Returns the fin lengths used for fishtail hems. A garment type not listed, or a ULength
    ''' outside 1 to 4, leaves both outputs as passed in.
    ''' </summary>
    Friend Sub GetFishTailFinLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double)

        Select Case giGarmentType
            Case 7 ' short
                FrontFinLength = -udtSetting.FinLength
                BackFinLength = -udtSetting.FinLength

            Case 8, 18 ' skirt
                FrontFinLength = 0
                BackFinLength = 0

            Case 3, 16, 19, 20
                Select Case udtStyle.ULength
                    Case 1, 2  ' mid thigh and bermuda
                        FrontFinLength = 0
                        BackFinLength = 0
                    Case 3, 4  ' above knee and skirt
                        FrontFinLength = -udtSetting.FinLength
                        BackFinLength = -udtSetting.FinLength
                End Select

        End Select

    End Sub
End Module
