' Works out the hem allowance and four hem length offsets (front, side front, back, side back) for
' the garment currently selected. Both subs read shared globals: giGarmentType, giComponentFlag,
' udtStyle and udtStyleText choose the branch, and udtSetting supplies the amounts. Nested Select
' Case blocks pick the values by garment type, length, hem shape, style name and component.
' GetSkirtFinLength writes its four offsets into the caller's ByRef variables and then calls
' GetHemAllowance on this module's HemAllowance field, so one call refreshes both. The globals
' must be set before either sub runs, and where no branch matches, the target keeps whatever value
' it already held.
Imports CalvaNia.modStructures
Imports CalvaNia.modGlobals
Imports CalvaNia.modCalculations
Imports CalvaNia.modDartCalculations
Imports CalvaNia.modUtilties

Module modCalcSkirtLengths

    ''' <summary>
    ''' Inside GetSkirtFinLength a parameter of the same name hides this field, as it does for the
    ''' side front, side back and back fields below, so that method fills the caller's variables and
    ''' never writes these four fields.
    ''' </summary>
    Dim FrontFinLength As Double = 0

    Dim SideFrontFinLength As Double = 0

    Dim SideBackFinLength As Double = 0

    Dim BackFinLength As Double = 0

    ''' <summary>
    ''' Unlike the fin length fields, this one is not hidden in GetSkirtFinLength: the call at the
    ''' end of that method passes this field ByRef, so the hem allowance chosen there is stored
    ''' here.
    ''' </summary>
    Dim HemAllowance As Double = 0

    Dim LegLength As Double = 0

    Dim dStepWidth As Double = 0

    Dim dpP0 As Point2d = New Point2d

    Dim FHip As Double = 0

    Dim BHip As Double = 0

    ''' <summary>
    ''' Writes udtSetting.HemWidth, udtSetting.SeamAll or, for a few styles, 0 to the ByRef
    ''' argument. The first big Select gives a value by garment type, and the blocks after it
    ''' override that value for kaftan lower styles, wrap and other lower styles, some trouser
    ''' darts, trains, wrap dresses, hemline treatments and component flag 7, so the last matching
    ''' rule wins. Some combinations match no branch, and then the argument keeps the value it came
    ''' in with, so callers should not rely on it being reset.
    ''' </summary>
    Friend Sub GetHemAllowance(ByRef HemAllowance As Double)

        Select Case giGarmentType
            ' Within this group the length setting picks the rules, and a ULength outside 0 to 4
            ' assigns nothing here.
            Case 3, 16, 19, 20 ' dresses and skirts
                Select Case udtStyle.ULength
                    Case 0 ' ankle length
                        ' Named upper styles are matched first by exact text of
                        ' udtStyleText.UStyle, and any other text falls through to the hem-shape
                        ' rule under Case Else.
                        Select Case udtStyleText.UStyle
                            Case "Oversized Kimono"
                                ' The godet insert gets the full hem width, and every other
                                ' component of this style gets only a seam allowance.
                                If giComponentFlag = 5 Then ' godet insert
                                    HemAllowance = udtSetting.HemWidth
                                Else
                                    HemAllowance = udtSetting.SeamAll
                                End If
                            ' These two styles take no hem allowance at all unless one of the
                            ' overrides after this Select applies.
                            Case "Kaftan Asymmetrical", "Kaftan One Shoulder"
                                HemAllowance = 0
                            Case "Kaftan 1", "Kaftan 2", "Kameez Tunic", "Asymmetry 3", "Circles 1", _
                                "Crossover 1", "Crossover 2", "Curved Yokes", "Princess with Inset Panel", _
                                "Princess Pleats", "X Yoke", "Square Hemline Top", "Belissima Cape", "Diamond Chemise"
                                HemAllowance = udtSetting.SeamAll
                            Case Else
                                ' For any other ankle-length style, hem shapes 1 and 6 get the
                                ' turned-up hem width and all other shapes get a seam allowance.
                                ' The same 1-or-6 test recurs in most branches below.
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
                                ' With hem shape 1 or 6, only component flags 1, 2, 3 and 5 are
                                ' covered, and any other flag leaves the allowance as passed in.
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
                        Select Case giComponentFlag
                            Case 1, 2, 3 ' standard body block
                            ' Standard body blocks get nothing assigned at this length, so the
                            ' incoming value is kept unless a later override changes it.
                            Case Else
                                Select Case udtStyle.HemShape
                                    Case 1, 6
                                        HemAllowance = udtSetting.HemWidth
                                    Case Else
                                        HemAllowance = udtSetting.SeamAll
                                End Select
                        End Select
                    Case 3 ' above knee
                        ' Same layout as the bermuda case, except that body blocks 1, 2 and 3 now
                        ' take the seam allowance.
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
                        ' Only flags 1, 2, 3 and 5 are handled here, and other component flags
                        ' keep the incoming value.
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
                ' For garment types 8 and 18 a hemline treatment takes precedence, giving a plain
                ' seam allowance even on shapes 1 and 6.
                Select Case udtStyle.HemShape
                    Case 1, 6
                        If udtStyle.HemlineTreatment > 0 Then
                            HemAllowance = udtSetting.SeamAll
                        Else
                            Select Case udtStyleText.LStyle
                                Case "Scarf Hem"
                                    ' Scarf Hem with a FlareDepth of exactly 0 gets a seam
                                    ' allowance, and any nonzero flare depth gets the hem width.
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
            ' All remaining garment types are decided mostly by the upper style name, with hem
            ' shape as the fallback.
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
                    ' Tie Front is the only style in this branch given a zero allowance.
                    Case "Tie Front"
                        HemAllowance = 0
                    Case Else
                        Select Case udtStyle.HemShape
                            Case 3, 4, 7 ' flare, crossover, scallops
                                HemAllowance = udtSetting.SeamAll
                            Case 1, 6
                                ' Shapes 1 and 6 split by component: contour yokes get a seam
                                ' allowance, flags 1 and 5 get the hem width, and any other flag
                                ' keeps the incoming value.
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
            ' For garment types 16, 19 and 20 the lower style overrides whatever the first block
            ' chose. For Stepped Yoke and W Overlay only the godet insert keeps the hem width, and
            ' lower styles not listed leave the earlier choice alone.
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
            ' A wrap lower style overrides the result for every garment type: wrap shape 1 gets
            ' the hem width and any other shape gets a seam allowance.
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

        ' Dart styles 3 or 16 drop these garments to a seam allowance. The four single-line checks
        ' after this block always run, in order: train style 1, Wrap Dress with shape 6, any
        ' hemline treatment on a shape other than 6, and component flag 7. Each one forces
        ' SeamAll, so they outrank every choice above.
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
    ''' Sets four length offsets for the front, side front, back and side back, mostly as negative
    ''' amounts built from udtSetting values. They are chosen by garment type, then by length, hem
    ''' shape, waist style and component. Results go only to the caller's ByRef variables. Any
    ''' output a branch does not assign keeps the caller's value. The method ends by refreshing the
    ''' module's HemAllowance field.
    ''' </summary>
    Friend Sub GetSkirtFinLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double, _
                                 ByRef SideFrontFinLength As Double, ByRef SideBackFinLength As Double)

        ' get lengths difference for front and back of skirt by style
        Select Case giGarmentType
            ' For garment type 20 the upper style alone decides, and all four outputs get the same
            ' value: zero for Lehenga Skirt, minus FinLength for the listed tunic and kaftan
            ' styles, and RaiseWaist otherwise.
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

            ' Garment types 3, 16 and 19 are split by length first. A ULength outside 0 to 4
            ' assigns nothing, leaving the four outputs as passed in.
            Case 19, 3, 16

                Select Case udtStyle.ULength
                    Case 1 ' mid thigh / micro mini
                        ' At mid thigh the offsets are relative amounts without FinLength. For
                        ' example, flare (shape 3) with FrontHemDepth 5 gives front -5 and 0
                        ' elsewhere, while shape 10 gives -5 at both front and back.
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
                            ' Scallops shift only the back by the front hem depth, the mirror of
                            ' the flare case.
                            Case 7, 9 ' scallops
                                FrontFinLength = 0
                                SideFrontFinLength = 0
                                BackFinLength = -udtSetting.FrontHemDepth
                                SideBackFinLength = 0
                            ' The sine wave outputs here are positive: with KneeDepth 10, front
                            ' and side front get 5 and back and side back get 10 - 3 = 7. The
                            ' above-knee, skirt-godet and ankle cases negate a different formula
                            ' instead.
                            Case 8 ' sine wave hem
                                FrontFinLength = udtSetting.KneeDepth / 2
                                SideFrontFinLength = udtSetting.KneeDepth / 2
                                BackFinLength = udtSetting.KneeDepth - 3
                                SideBackFinLength = udtSetting.KneeDepth - 3
                            Case Else
                                ' Body blocks are offset by minus the blousing amount on all four
                                ' sides, and the godet gets zero. Any other component flag leaves
                                ' the outputs unchanged.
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
                        ' At bermuda length the body blocks take RaiseWaist on all four sides.
                        ' Other components use relative hem-shape offsets like mid thigh, with
                        ' zero for unlisted shapes.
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
                        ' Above the knee, body blocks again take RaiseWaist, while other
                        ' components start from minus FinLength and subtract any hem-shape extra
                        ' on top.
                        Select Case giComponentFlag
                            Case 1, 2, 3 ' standard body block
                                FrontFinLength = udtSetting.RaiseWaist
                                SideFrontFinLength = udtSetting.RaiseWaist
                                BackFinLength = udtSetting.RaiseWaist
                                SideBackFinLength = udtSetting.RaiseWaist
                            Case Else
                                Select Case udtStyle.HemShape
                                    ' Flare lengthens only the front past FinLength. FinLength 4
                                    ' with FrontHemDepth 6 gives front -10 and -4 on the other
                                    ' three.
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
                                        ' KneeDepth - KneeDepth / 2 is half the knee depth. With
                                        ' KneeDepth 10 the front sides get -5 and the back sides
                                        ' get -(10 + 3) = -13.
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
                        ' At skirt length the body block offset comes from the gap between hip
                        ' depth and the raised waist, refined by front and back waist style. The
                        ' godet uses the same FinLength rules as the ankle case.
                        Select Case giComponentFlag
                            Case 1, 2, 3 ' standard body block
                                ' Only waist styles 1 to 3 are handled. Another FWaistStyle leaves
                                ' front and side front as passed in, though the clamp below still
                                ' applies to the front.
                                Select Case udtStyle.FWaistStyle
                                    Case 1 ' raised    
                                        FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                        SideFrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                    Case 2 ' flat
                                        ' A flat waist shortens the front offset by the waist
                                        ' depth and an overfitted one lengthens it, while the side
                                        ' keeps the raised value. With HipDepth 20, RaiseWaist 2
                                        ' and CfWaistDepth 1 the front gets raised -18, flat -17
                                        ' and overfitted -19, and the side gets -18 each time.
                                        FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist - udtSetting.CfWaistDepth)
                                        SideFrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                    Case 3 ' overfitted
                                        FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist + udtSetting.CfWaistDepth)
                                        SideFrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                End Select
                                ' The back repeats the front rules with CbWaistDepth in place of
                                ' CfWaistDepth, and an unhandled BWaistStyle leaves back and side
                                ' back unchanged.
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
                                ' Front and back are forced negative. A zero or positive result,
                                ' such as HipDepth 2 with RaiseWaist 3 giving +1 for a raised
                                ' waist, becomes -1. The side outputs are not clamped.
                                If FrontFinLength >= 0 Then
                                    FrontFinLength = -1
                                End If
                                If BackFinLength >= 0 Then
                                    BackFinLength = -1
                                End If
                            ' The godet insert repeats the ankle-length offsets shape by shape.
                            ' Component flags other than 1, 2, 3 and 5 assign nothing at this
                            ' length.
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
                    ' Ankle length ignores the component flag. Shape 2 and unlisted shapes give
                    ' minus FinLength on all four sides, the same as shapes 4 and 5.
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
                ' Garment types 8 and 18 use relative offsets without FinLength, like the
                ' mid-thigh dress rules for shapes 3, 10, 4, 5, 7, 9 and 8. Unlisted shapes give
                ' zero on all sides.
                Select Case udtStyle.HemShape
                    Case 3 ' flare
                        FrontFinLength = -udtSetting.FrontHemDepth
                        BackFinLength = 0
                        SideFrontFinLength = 0
                        SideBackFinLength = 0
                    ' Shape 10 lowers front and back equally by FrontHemDepth, and the sides stay
                    ' at 0.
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
                        ' As at mid thigh, sine wave values are positive here: KneeDepth 8 gives 4
                        ' at the front sides and 8 - 3 = 5 at the back sides.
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
                ' Garment type 5 depends on length only. Mid thigh uses minus the blousing amount,
                ' and lengths 2 and 3 use RaiseWaist on all four sides.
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
                        ' For any other length only front and back are set, each to minus half the
                        ' hip depth, so HipDepth 20 gives -10. The side outputs keep their
                        ' incoming values.
                        FrontFinLength = -(udtSetting.HipDepth / 2)
                        BackFinLength = -(udtSetting.HipDepth / 2)
                End Select
            ' Garment type 14 lengthens only the back by the train. FinLength 4 and TrainLength 30
            ' give back -34 and -4 on the other three.
            Case 14
                FrontFinLength = -(udtSetting.FinLength)
                SideFrontFinLength = -(udtSetting.FinLength)
                BackFinLength = -(udtSetting.FinLength + udtSetting.TrainLength)
                SideBackFinLength = -(udtSetting.FinLength)
            Case Else
                ' Every other garment type uses the same FinLength-based rules as the ankle-length
                ' dress case, shape by shape.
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
        ' HemAllowance here is the module field, since this method has no parameter of that name,
        ' so each fin length calculation also refreshes the stored hem allowance from the same
        ' globals. Where GetHemAllowance covers no combination, the field keeps its value from the
        ' previous call, or its initial 0.
        Call GetHemAllowance(HemAllowance)
    End Sub

End Module
