' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports AltaTia.modCalculations
Imports AltaTia.modDartCalculations
Imports AltaTia.modGlobals
Imports AltaTia.modStructures
Imports AltaTia.modUtilties

Partial Module modCalcSkirtLengths

    Dim dpP0 As Point2d = New Point2d
    Dim LegLength As Double = 0
    Dim FrontFinLength As Double = 0
    Dim BackFinLength As Double = 0
    Dim SideFrontFinLength As Double = 0
    Dim SideBackFinLength As Double = 0
    Dim HemAllowance As Double = 0
    Dim FHip As Double = 0
    Dim BHip As Double = 0
    Dim dStepWidth As Double = 0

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

End Module
