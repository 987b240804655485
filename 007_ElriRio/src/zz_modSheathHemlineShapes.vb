Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Module modSheathHemlineShapes

    Dim FExtension As Double

    Dim BExtension As Double

    Dim FCenterHem As modStructures.Point2d

    Dim BCenterHem As modStructures.Point2d

    Dim SideFrontHem As modStructures.Point2d

    Dim SideBackHem As modStructures.Point2d

    Dim SideFrontFinLength As Double

    Dim SideBackFinLength As Double

    Dim FSideWaist As modStructures.Point2d

    Dim dpP0 As modStructures.Point2d

    Dim dpP1 As modStructures.Point2d

    Dim dpP2 As modStructures.Point2d

    Dim FLDartPoint As modStructures.Point2d

    Dim BLDartPoint As modStructures.Point2d

    Dim FMidHip As modStructures.Point2d

    Dim BMidHip As modStructures.Point2d

    Dim FSideHip As modStructures.Point2d

    Dim BackFinLength As Double

    Dim BArmDepth As modStructures.Point2d

    Dim UDartPoint As modStructures.Point2d

    Dim RDartPoint As modStructures.Point2d

    Dim LDartPoint As modStructures.Point2d

    Dim DartPoint As modStructures.Point2d

    Dim HemAllowance As Double

    Dim lReturnVal As Long

    Dim dFlareAngle As Double

    Dim LegLength As Double

    Dim FWaist As Double

    Dim Dart As Double

    Dim Depth As Double

    Dim CfHem As modStructures.Point2d

    Dim CbHem As modStructures.Point2d

    Dim dAngle As Double

    Dim SideHem As modStructures.Point2d

    Dim FSideHem As modStructures.Point2d

    Dim SideHip As modStructures.Point2d

    Dim BSideHem As modStructures.Point2d

    Dim BSideHip As modStructures.Point2d

    Dim SideFlare As modStructures.Point2d

    Dim CenterHip As modStructures.Point2d

    Dim CenterHem As modStructures.Point2d

    Dim FWDart As Double

    Dim FWDart2 As Double

    Dim BWDart As Double

    Dim BWaistDart As Double

    Dim FArmDepth As modStructures.Point2d

    Dim FChest As Double

    Dim BChest As Double

    Dim ReturnVal As Boolean

    Dim BSideWaist As modStructures.Point2d

    Dim Int1 As modStructures.Point2d

    Dim P0 As modStructures.Point2d

    Dim P1 As modStructures.Point2d

    Dim P2 As modStructures.Point2d

    Dim P3 As modStructures.Point2d '  Inside Hip Point (on body)

    Dim P4 As modStructures.Point2d

    Dim P5 As modStructures.Point2d

    Dim FrontFinLength As Double

    '
    ' ***************************************************************************
    ' GetSkirtFinLength calculates skirt length - sets front and back fin lengths
    ' ***************************************************************************
    '
    Friend Sub GetSkirtFinLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double, ByRef SideFrontFinLength As Double, ByRef SideBackFinLength As Double, ByRef HemAllowance As Double)

        ' Lengths are Y offsets. Negative values put the hem below Y = 0 and positive ones above
        ' it. All five parameters are ByRef and hide the module fields of the same names, so
        ' writes go to the caller's variables. Any output a branch does not assign keeps the value
        ' the caller passed in.
        Select Case giGarmentType
            Case 14
                Select Case udtStyleText.UStyle
                    Case "Jumpsuit"
                        FrontFinLength = -udtSetting.HipDepth
                        BackFinLength = -udtSetting.HipDepth
                        HemAllowance = udtSetting.SeamAll
                    Case "Skirt"
                        FrontFinLength = 0
                        SideFrontFinLength = 0
                        BackFinLength = 0
                        SideBackFinLength = 0
                        HemAllowance = udtSetting.HemWidth
                    Case Else
                        FrontFinLength = -udtSetting.FinLength
                        SideFrontFinLength = -udtSetting.FinLength
                        BackFinLength = -udtSetting.FinLength
                        SideBackFinLength = -udtSetting.FinLength

                        Select Case udtStyleText.UStyle
                            Case "Sweatshirt"
                                HemAllowance = udtSetting.SeamAll
                            Case Else
                                ' With any hemline treatment only the seam allowance is added; an
                                ' untreated hem gets the full HemWidth.
                                If (udtStyle.HemlineTreatment > CONST_NONE) Then
                                    HemAllowance = udtSetting.SeamAll
                                Else
                                    HemAllowance = udtSetting.HemWidth
                                End If

                        End Select
                End Select

            Case 3
                Select Case udtStyle.ULength
                    Case 0
                        Select Case udtStyle.HemShape
                            Case CONST_FRONTBACKPOINT
                                ' A pointed front-and-back hem drops both centres by FrontHemDepth
                                ' while the sides stay at FinLength. With FinLength 24 and
                                ' FrontHemDepth 3 the centres sit at -27 and the sides at -24.
                                FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                SideFrontFinLength = -udtSetting.FinLength
                                HemAllowance = udtSetting.SeamAll
                                BackFinLength = FrontFinLength
                                SideBackFinLength = -udtSetting.FinLength
                            Case CONST_FREEFRONTHEM
                                FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                SideFrontFinLength = -udtSetting.FinLength
                                HemAllowance = udtSetting.SeamAll
                                BackFinLength = -udtSetting.FinLength
                                SideBackFinLength = -udtSetting.FinLength
                            Case CONST_CFCBCURVED, CONST_CFCBSQUARE
                                FrontFinLength = -udtSetting.FinLength
                                SideFrontFinLength = -udtSetting.FinLength
                                HemAllowance = udtSetting.SeamAll
                                BackFinLength = -udtSetting.FinLength
                                SideBackFinLength = -udtSetting.FinLength
                            ' The back-point styles reuse FrontHemDepth as the extra drop at
                            ' centre back.
                            Case CONST_BACKPOINT, CONST_BACKFREEHEM
                                FrontFinLength = -udtSetting.FinLength
                                SideFrontFinLength = -udtSetting.FinLength
                                HemAllowance = udtSetting.SeamAll
                                BackFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                SideBackFinLength = -udtSetting.FinLength
                            Case Else
                                FrontFinLength = -udtSetting.FinLength
                                SideFrontFinLength = -udtSetting.FinLength
                                BackFinLength = -udtSetting.FinLength
                                SideBackFinLength = -udtSetting.FinLength
                                HemAllowance = udtSetting.HemWidth
                        End Select
                    Case 1
                        Select Case udtStyle.HemShape
                            Case CONST_FRONTBACKPOINT
                                FrontFinLength = -(udtSetting.FrontHemDepth)
                                SideFrontFinLength = 0
                                HemAllowance = udtSetting.SeamAll
                                BackFinLength = FrontFinLength
                                SideBackFinLength = 0
                            Case CONST_FREEFRONTHEM
                                FrontFinLength = -(udtSetting.FrontHemDepth)
                                SideFrontFinLength = 0
                                HemAllowance = udtSetting.SeamAll
                                BackFinLength = 0
                                SideBackFinLength = 0
                            Case CONST_CFCBCURVED, CONST_CFCBSQUARE
                                FrontFinLength = 0
                                SideFrontFinLength = 0
                                HemAllowance = udtSetting.SeamAll
                                BackFinLength = 0
                                SideBackFinLength = 0
                            Case Else
                                Select Case giComponentFlag
                                    Case CONST_UNDERARMFRONTPIECE, CONST_UNDERARMSIDEPIECE, CONST_UNDERARMBACKPIECE
                                        FrontFinLength = -(udtSetting.Blousing)
                                        SideFrontFinLength = -(udtSetting.Blousing)
                                        BackFinLength = -(udtSetting.Blousing)
                                        SideBackFinLength = -(udtSetting.Blousing)
                                        HemAllowance = udtSetting.SeamAll
                                    Case CONST_UNDERARMPLEATPIECE
                                        FrontFinLength = 0
                                        SideFrontFinLength = 0
                                        BackFinLength = 0
                                        SideBackFinLength = 0
                                        HemAllowance = udtSetting.HemWidth
                                End Select

                        End Select
                    ' Underarm pieces at this length sit RaiseWaist above Y = 0 rather than below
                    ' it.
                    Case 3
                        Select Case giComponentFlag
                            Case CONST_UNDERARMFRONTPIECE, CONST_UNDERARMSIDEPIECE, CONST_UNDERARMBACKPIECE

                                FrontFinLength = udtSetting.RaiseWaist
                                SideFrontFinLength = udtSetting.RaiseWaist
                                BackFinLength = udtSetting.RaiseWaist
                                SideBackFinLength = udtSetting.RaiseWaist
                            Case Else
                                Select Case udtStyle.HemShape
                                    Case CONST_FRONTBACKPOINT
                                        FrontFinLength = -(udtSetting.SkirtFinLength + udtSetting.FrontHemDepth)
                                        SideFrontFinLength = -udtSetting.SkirtFinLength
                                        HemAllowance = udtSetting.SeamAll
                                        BackFinLength = FrontFinLength
                                        SideBackFinLength = -udtSetting.SkirtFinLength
                                    Case CONST_FREEFRONTHEM
                                        FrontFinLength = -(udtSetting.SkirtFinLength + udtSetting.FrontHemDepth)
                                        SideFrontFinLength = -udtSetting.SkirtFinLength
                                        HemAllowance = udtSetting.SeamAll
                                        BackFinLength = -udtSetting.SkirtFinLength
                                        SideBackFinLength = -udtSetting.SkirtFinLength
                                    Case CONST_CFCBCURVED
                                        FrontFinLength = -udtSetting.SkirtFinLength
                                        SideFrontFinLength = -udtSetting.SkirtFinLength
                                        HemAllowance = udtSetting.SeamAll
                                        BackFinLength = -udtSetting.SkirtFinLength
                                        SideBackFinLength = -udtSetting.SkirtFinLength
                                    Case CONST_BACKPOINT, CONST_BACKFREEHEM
                                        FrontFinLength = -udtSetting.SkirtFinLength
                                        SideFrontFinLength = -udtSetting.SkirtFinLength
                                        HemAllowance = udtSetting.SeamAll
                                        BackFinLength = -(udtSetting.SkirtFinLength + udtSetting.FrontHemDepth)
                                        SideBackFinLength = -udtSetting.SkirtFinLength
                                    Case Else
                                        FrontFinLength = -udtSetting.SkirtFinLength
                                        SideFrontFinLength = -udtSetting.SkirtFinLength
                                        HemAllowance = udtSetting.HemWidth
                                        BackFinLength = -udtSetting.SkirtFinLength
                                        SideBackFinLength = -udtSetting.SkirtFinLength
                                End Select
                        End Select

                    Case 4
                        Select Case giComponentFlag
                            Case CONST_UNDERARMFRONTPIECE, CONST_UNDERARMSIDEPIECE, CONST_UNDERARMBACKPIECE
                                Select Case udtStyle.FWaistStyle
                                    Case 1
                                        ' Waist style 2 takes the waist depth off the
                                        ' hip-to-raised-waist distance and style 3 adds it. Only
                                        ' the centre length changes; the side keeps HipDepth minus
                                        ' RaiseWaist.
                                        FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                        SideFrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                    Case 2
                                        FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist - udtSetting.CfWaistDepth)
                                        SideFrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                    Case 3
                                        FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist + udtSetting.CfWaistDepth)
                                        SideFrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                End Select
                                Select Case udtStyle.BWaistStyle
                                    Case 1
                                        BackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                        SideBackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                    Case 2
                                        BackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist - udtSetting.CbWaistDepth)
                                        SideBackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                    Case 3
                                        BackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist + udtSetting.CbWaistDepth)
                                        SideBackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                End Select
                                ' A centre length at or above Y = 0 is forced to -0.5 so the piece
                                ' keeps some depth below the line. Example: HipDepth 8, RaiseWaist
                                ' 2 and CfWaistDepth 7 with style 2 give +1, which becomes -0.5.
                                ' Side lengths are not forced.
                                If FrontFinLength >= 0 Then FrontFinLength = -0.5
                                If BackFinLength >= 0 Then BackFinLength = -0.5
                                HemAllowance = udtSetting.SeamAll
                            Case CONST_UNDERARMPLEATPIECE
                                Select Case udtStyle.HemShape
                                    Case CONST_FRONTBACKPOINT
                                        FrontFinLength = -(udtSetting.SkirtFinLength + udtSetting.FrontHemDepth)
                                        SideFrontFinLength = -udtSetting.SkirtFinLength
                                        HemAllowance = udtSetting.SeamAll
                                        BackFinLength = FrontFinLength
                                        SideBackFinLength = -udtSetting.SkirtFinLength
                                    Case CONST_FREEFRONTHEM
                                        FrontFinLength = -(udtSetting.SkirtFinLength + udtSetting.FrontHemDepth)
                                        SideFrontFinLength = -udtSetting.SkirtFinLength
                                        HemAllowance = udtSetting.SeamAll
                                        BackFinLength = -udtSetting.SkirtFinLength
                                        SideBackFinLength = -udtSetting.SkirtFinLength
                                    Case CONST_CFCBCURVED, CONST_CFCBSQUARE
                                        FrontFinLength = -udtSetting.SkirtFinLength
                                        SideFrontFinLength = -udtSetting.SkirtFinLength
                                        HemAllowance = udtSetting.SeamAll
                                        BackFinLength = -udtSetting.SkirtFinLength
                                        SideBackFinLength = -udtSetting.SkirtFinLength
                                    Case CONST_BACKPOINT, CONST_BACKFREEHEM
                                        FrontFinLength = -udtSetting.SkirtFinLength
                                        SideFrontFinLength = -udtSetting.SkirtFinLength
                                        BackFinLength = -(udtSetting.SkirtFinLength + udtSetting.FrontHemDepth)
                                        SideBackFinLength = -udtSetting.SkirtFinLength
                                        HemAllowance = udtSetting.SeamAll
                                    Case Else
                                        FrontFinLength = -udtSetting.SkirtFinLength
                                        SideFrontFinLength = -udtSetting.SkirtFinLength
                                        BackFinLength = -udtSetting.SkirtFinLength
                                        SideBackFinLength = -udtSetting.SkirtFinLength
                                        HemAllowance = udtSetting.HemWidth
                                End Select
                        End Select

                End Select

            ' Type 8 drops only the pointed or free centres, by FrontHemDepth; every other shape
            ' keeps all four lengths at Y = 0.
            Case 8
                Select Case udtStyle.HemShape
                    Case CONST_FRONTBACKPOINT
                        FrontFinLength = -(udtSetting.FrontHemDepth)
                        SideFrontFinLength = 0
                        HemAllowance = udtSetting.SeamAll
                        BackFinLength = FrontFinLength
                        SideBackFinLength = 0
                    Case CONST_FREEFRONTHEM
                        FrontFinLength = -(udtSetting.FrontHemDepth)
                        SideFrontFinLength = 0
                        HemAllowance = udtSetting.SeamAll
                        BackFinLength = 0
                        SideBackFinLength = 0
                    Case CONST_CFCBCURVED, CONST_CFCBSQUARE
                        FrontFinLength = 0
                        SideFrontFinLength = 0
                        HemAllowance = udtSetting.SeamAll
                        BackFinLength = 0
                        SideBackFinLength = 0
                    Case CONST_BACKPOINT, CONST_BACKFREEHEM
                        FrontFinLength = 0
                        SideFrontFinLength = 0
                        HemAllowance = udtSetting.SeamAll
                        BackFinLength = -(udtSetting.FrontHemDepth)
                        SideBackFinLength = 0
                    Case Else
                        FrontFinLength = 0
                        SideFrontFinLength = 0
                        BackFinLength = 0
                        SideBackFinLength = 0
                        HemAllowance = udtSetting.HemWidth
                End Select

            Case 5
                Select Case udtStyle.ULength
                    Case 1
                        FrontFinLength = -(udtSetting.Blousing)
                        SideFrontFinLength = -(udtSetting.Blousing)
                        BackFinLength = -(udtSetting.Blousing)
                        SideBackFinLength = -(udtSetting.Blousing)
                    Case 2, 3
                        FrontFinLength = udtSetting.RaiseWaist
                        SideFrontFinLength = udtSetting.RaiseWaist
                        BackFinLength = udtSetting.RaiseWaist
                        SideBackFinLength = udtSetting.RaiseWaist
                    Case Else
                        ' Half the hip depth: HipDepth 8 gives -4 for front and back.
                        FrontFinLength = -(udtSetting.HipDepth / 2)
                        BackFinLength = -(udtSetting.HipDepth / 2)
                End Select
                ' Every type 5 length takes the seam allowance, never HemWidth.
                HemAllowance = udtSetting.SeamAll

                '
            Case Else
                Select Case udtStyle.HemShape
                    Case 2
                        FrontFinLength = -udtSetting.FinLength
                        SideFrontFinLength = -udtSetting.FinLength
                        HemAllowance = udtSetting.SeamAll
                        BackFinLength = -udtSetting.FinLength
                        SideBackFinLength = -udtSetting.FinLength
                    Case CONST_FRONTBACKPOINT
                        FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                        SideFrontFinLength = -udtSetting.FinLength
                        HemAllowance = udtSetting.SeamAll
                        BackFinLength = FrontFinLength
                        SideBackFinLength = -udtSetting.FinLength

                    Case CONST_FREEFRONTHEM
                        FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                        SideFrontFinLength = -udtSetting.FinLength
                        HemAllowance = udtSetting.SeamAll
                        BackFinLength = -udtSetting.FinLength
                        SideBackFinLength = -udtSetting.FinLength
                    Case CONST_CFCBCURVED, CONST_CFCBSQUARE
                        FrontFinLength = -udtSetting.FinLength
                        SideFrontFinLength = -udtSetting.FinLength
                        HemAllowance = udtSetting.SeamAll
                        BackFinLength = -udtSetting.FinLength
                        SideBackFinLength = -udtSetting.FinLength
                    Case CONST_BACKPOINT, CONST_BACKFREEHEM
                        FrontFinLength = -udtSetting.FinLength
                        SideFrontFinLength = -udtSetting.FinLength
                        HemAllowance = udtSetting.SeamAll
                        BackFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                        SideBackFinLength = -udtSetting.FinLength
                    Case Else
                        FrontFinLength = -udtSetting.FinLength
                        SideFrontFinLength = -udtSetting.FinLength
                        BackFinLength = -udtSetting.FinLength
                        SideBackFinLength = -udtSetting.FinLength
                        Select Case udtStyleText.UStyle
                            Case "Sweatshirt"
                                HemAllowance = udtSetting.SeamAll
                            Case Else
                                If (udtStyle.HemlineTreatment > CONST_NONE) Then
                                    HemAllowance = udtSetting.SeamAll
                                Else
                                    HemAllowance = udtSetting.HemWidth
                                End If
                        End Select
                End Select
        End Select

        ' This runs after the switch, so for Weskit the seam allowance replaces whatever allowance
        ' any branch chose.
        If udtStyleText.UStyle = "Weskit" Then
            HemAllowance = udtSetting.SeamAll
        End If

        ' The casing drop runs after the style switch, so every branch, Weskit included, is
        ' lowered by 2 plus the band width. With WaistbandWidth 1 all four lengths move down by 3.
        ' The armhole cap runs after this and sees the lowered values.
        If udtStyle.Casing = True Then
            FrontFinLength = FrontFinLength - (2 + udtSetting.WaistbandWidth)
            BackFinLength = BackFinLength - (2 + udtSetting.WaistbandWidth)
            SideFrontFinLength = SideFrontFinLength - (2 + udtSetting.WaistbandWidth)
            SideBackFinLength = SideBackFinLength - (2 + udtSetting.WaistbandWidth)
        End If

        ' Front and back lengths are capped 0.5 below FArmDepth.Y so a raised length never reaches
        ' the armhole; side lengths are not capped. Example: Cf 17, Cb 16 and Armdrop 1 give 17 -
        ' 7.04 - 1 = 8.96, so any front or back length above 8.96 becomes 8.46.
        FArmDepth.Y = udtMeas.Cf - (udtMeas.Cb * 0.44) - udtSetting.Armdrop
        If (FrontFinLength > FArmDepth.Y) Then
            FrontFinLength = FArmDepth.Y - 0.5
        End If
        If (BackFinLength > FArmDepth.Y) Then
            BackFinLength = FArmDepth.Y - 0.5
        End If

    End Sub

End Module
