' Works out how far hems and waistlines sit from the waist for skirts, dresses and tops, and draws
' hemlines, dart legs, side seams and casing markings into the active CAD drawing. The values come
' from the global style, setting and measurement records. GetSkirtFinLength and
' GetDressWaistLength turn garment type, length, hem shape and component flag into signed Y
' offsets from the waist, negative below it, and cap them just under the armhole depth. The
' drop-skirt routines call GetSkirtFinLength and then place the centre and side hem points from
' those offsets. Each drawing routine sets its own fin length and hem allowance, switches layer
' and colour before each pass, and builds its curves from points placed with Locate, LinePt and
' FindInt. All routines share the module-level point and length fields as scratch space, so a
' value left by one call is still there for the next, and the panel routines add up hemline
' lengths in gdFHemline and gdBHemline.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module modSheathHemlineShapes
    ''' <summary>
    ''' Module-level scratch fields shared by every routine below; most are overwritten near the
    ''' start of each routine, and parameters or locals with the same name (FrontFinLength,
    ''' FArmDepth, P0, BackFinLength) hide them inside the routines that declare them.
    ''' </summary>
    Dim FExtension As Double
    Dim BExtension As Double
    Dim FCenterHem As modStructures.Point2d
    Dim BCenterHem As modStructures.Point2d
    Dim SideFrontHem As modStructures.Point2d
    Dim SideBackHem As modStructures.Point2d
    Dim SideFrontFinLength As Double
    Dim SideBackFinLength As Double
    Dim FSideWaist As modStructures.Point2d
    ''' <summary>
    ''' dpP0, dpP1 and dpP2 are reused as throwaway endpoints for nearly every line, arc and hemline
    ''' call, so their values only matter between one assignment and the drawing call that follows
    ''' it.
    ''' </summary>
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
    ''' <summary>
    ''' Lower dart point; each dart-drawing routine rebuilds it from the caller's upper dart point X
    ''' and the lower dart length, as a negative Y below the waist.
    ''' </summary>
    Dim LDartPoint As modStructures.Point2d
    Dim DartPoint As modStructures.Point2d
    ''' <summary>
    ''' Set by GetSkirtFinLength or directly by the drawing routines, to either SeamAll or HemWidth;
    ''' it is the depth of the hem allowance box drawn under the hemline.
    ''' </summary>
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
    ''' <summary>
    ''' Written by GetSkirtFinLength when the drop-skirt routines pass it by reference, and assigned
    ''' outright by most drawing routines, so whichever ran last decides its value.
    ''' </summary>
    Dim FrontFinLength As Double
    '
    ' ***************************************************************************
    ' GetSkirtFinLength calculates skirt length - sets front and back fin lengths
    ' ***************************************************************************
    '
    Friend Sub GetSkirtFinLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double, ByRef SideFrontFinLength As Double, ByRef SideBackFinLength As Double, ByRef HemAllowance As Double)

        ' The arguments are ByRef and hide the module fields of the same names. A branch that does
        ' not assign an argument leaves the caller's value in place: for example the Jumpsuit case
        ' leaves both side lengths alone, and several inner Select blocks have no Case Else.
        Select Case giGarmentType
            Case 14
                Select Case udtStyleText.UStyle
                    Case "Jumpsuit"
                        ' Jumpsuit hems sit one full hip depth below the waist; with HipDepth 8
                        ' both centre lengths become -8. The allowance is a seam, not a hem.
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
                        ' Any other style of garment type 14 hangs all four lengths at the full
                        ' FinLength below the waist. Sweatshirts always get a seam allowance;
                        ' other styles get one only when a hemline treatment is chosen, and the
                        ' full hem width otherwise.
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

            Case 3
                Select Case udtStyle.ULength
                    Case 0
                        Select Case udtStyle.HemShape
                            Case CONST_FRONTBACKPOINT
                                ' A pointed hem at both centres adds FrontHemDepth only to the
                                ' centre lengths and keeps the sides at FinLength. With FinLength
                                ' 24 and FrontHemDepth 2, centre front and centre back are -26 and
                                ' both sides -24.
                                FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                                SideFrontFinLength = -udtSetting.FinLength
                                HemAllowance = udtSetting.SeamAll
                                ' Copies the already-computed front value so the back point drops
                                ' exactly as far as the front.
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
                                HemAllowance = udtSetting.HemWidth
                        End Select
                    ' At this length the offsets are measured from the hem rather than from the
                    ' waist, so only the extra point depth (or the blousing amount) is stored and
                    ' plain hems get 0.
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
                                ' For hem shapes not listed above, underarm front, side and back
                                ' pieces drop by the blousing amount with a seam allowance. The
                                ' pleat piece sits at 0 with a full hem; any other component flag
                                ' leaves all five values unchanged.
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
                    Case 3
                        Select Case giComponentFlag
                            Case CONST_UNDERARMFRONTPIECE, CONST_UNDERARMSIDEPIECE, CONST_UNDERARMBACKPIECE

                                ' Positive values put the line above the waist. For these pieces
                                ' only the lengths change; HemAllowance keeps whatever it held
                                ' before the call.
                                FrontFinLength = udtSetting.RaiseWaist
                                SideFrontFinLength = udtSetting.RaiseWaist
                                BackFinLength = udtSetting.RaiseWaist
                                SideBackFinLength = udtSetting.RaiseWaist
                            Case Else
                                Select Case udtStyle.HemShape
                                    Case CONST_FRONTBACKPOINT
                                        ' Same pattern as the shorter lengths, but measured with
                                        ' SkirtFinLength; the pointed centre adds FrontHemDepth
                                        ' (e.g. SkirtFinLength 20 and FrontHemDepth 2 give -22 at
                                        ' the centres and -20 at the sides).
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
                                ' Each waist style sets how far the centre line sits relative to
                                ' hip depth less the raised waist. Style 2 shortens the centre by
                                ' the centre waist depth and style 3 lengthens it, while the side
                                ' values stay at -(HipDepth - RaiseWaist). Waist style values
                                ' outside 1 to 3 leave that side unchanged.
                                Select Case udtStyle.FWaistStyle
                                    Case 1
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
                                ' Keeps the centre lines at least half a unit below the waist.
                                ' With HipDepth 8, RaiseWaist 2 and CfWaistDepth 7 under style 2,
                                ' the front works out to -(8 - 2 - 7) = 1, which is replaced by
                                ' -0.5.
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
                            Case Else
                                ' The Halter and the Sundress are drawn whole at Drop Length: their hem at the dress length, as at Dress Length.
                                If udtStyleText.UStyle = "Halter" Or udtStyleText.UStyle = "Sundress" Then
                                    FrontFinLength = -udtSetting.FinLength
                                    SideFrontFinLength = -udtSetting.FinLength
                                    BackFinLength = -udtSetting.FinLength
                                    SideBackFinLength = -udtSetting.FinLength
                                    HemAllowance = udtSetting.HemWidth
                                End If
                        End Select

                End Select

            Case 8
                ' Garment type 8 stores only the extra point depth, with 0 for plain centres and
                ' sides, as in the length-1 branch of type 3.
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
                        ' Blousing pulls the hem below the waist and lengths 2 and 3 raise it. Any
                        ' other length puts only the centre lines at half the hip depth (HipDepth
                        ' 8 gives -4) and leaves the two side values untouched. Every length here
                        ' gets a seam allowance.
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
                        FrontFinLength = -(udtSetting.HipDepth / 2)
                        BackFinLength = -(udtSetting.HipDepth / 2)
                End Select
                HemAllowance = udtSetting.SeamAll

                '
            Case Else
                Select Case udtStyle.HemShape
                    ' Hem shape 2 hangs all four lines at FinLength with a seam allowance, the
                    ' same as the curved and square centre shapes below.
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

        ' Applied after all the garment branches, so a Weskit always ends with a seam allowance
        ' whatever branch ran.
        If udtStyleText.UStyle = "Weskit" Then
            HemAllowance = udtSetting.SeamAll
        End If

        ' A casing lowers every line by 2 plus the waistband width; with FinLength 24 and
        ' WaistbandWidth 1 the centre front moves from -24 to -27. This matches the casing
        ' markings centred at Y -2 in DrawFrontWaistCasing and DrawBackWaistCasing.
        If udtStyle.Casing = True Then
            FrontFinLength = FrontFinLength - (2 + udtSetting.WaistbandWidth)
            BackFinLength = BackFinLength - (2 + udtSetting.WaistbandWidth)
            SideFrontFinLength = SideFrontFinLength - (2 + udtSetting.WaistbandWidth)
            SideBackFinLength = SideBackFinLength - (2 + udtSetting.WaistbandWidth)
        End If

        ' Writes the module field FArmDepth. Any centre line that would land above this height is
        ' pulled to half a unit under it. With Cf 16, Cb 17 and Armdrop 1 the height is 16 - 7.48
        ' - 1 = 7.52, so a raised front of 8 becomes 7.02. Side lengths are not capped.
        FArmDepth.Y = udtMeas.Cf - (udtMeas.Cb * 0.44) - udtSetting.Armdrop
        If (FrontFinLength > FArmDepth.Y) Then
            FrontFinLength = FArmDepth.Y - 0.5
        End If
        If (BackFinLength > FArmDepth.Y) Then
            BackFinLength = FArmDepth.Y - 0.5
        End If

    End Sub
    '
    ' ********************************************************************
    ' GetDressWaistLength calculates dress length - sets front waist length
    ' ********************************************************************
    '
    Friend Sub GetDressWaistLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double)

        ' Gives the waistline offset for dresses and tops, positive above the waist. Type 14
        ' assigns only for the three named dress styles and is not capped at armhole depth; other
        ' type 14 styles leave both arguments as passed.
        Select Case giGarmentType
            Case 14
                Select Case udtStyleText.UStyle
                    Case "Two Piece Dress"
                        FrontFinLength = 0
                        BackFinLength = 0
                    Case "Empire Waist Dress"
                        ' The empire line sits a quarter of the centre front length above the
                        ' waist; Cf 16 puts it at 4.
                        FrontFinLength = udtMeas.Cf / 4
                        BackFinLength = udtMeas.Cf / 4
                    Case "Drop Waist Dress"
                        FrontFinLength = -udtSetting.HipDepth
                        BackFinLength = -udtSetting.HipDepth
                End Select

            Case 3, 5
                Select Case udtStyle.ULength
                    Case 1
                        FrontFinLength = 0
                        BackFinLength = 0

                    Case 2, 3
                        FrontFinLength = udtSetting.RaiseWaist
                        BackFinLength = udtSetting.RaiseWaist
                End Select
                ' Lengths other than 1, 2 and 3 leave the arguments as passed, but the armhole cap
                ' still runs on whatever they hold.
                FArmDepth.Y = udtMeas.Cf - (udtMeas.Cb * 0.44) - udtSetting.Armdrop
                If FrontFinLength > FArmDepth.Y Then
                    FrontFinLength = FArmDepth.Y - 0.5
                End If
                If BackFinLength > FArmDepth.Y Then
                    BackFinLength = FArmDepth.Y - 0.5
                End If
            Case Else
                ' Front and back are decided on their own. A belted side sits at the belt width,
                ' cropped and peplum styles sit on the waist (0), and everything else is raised by
                ' RaiseWaist before the same armhole cap as above.
                If udtStyle.BeltedFront = True Then
                    FrontFinLength = udtSetting.BeltWidth
                Else
                    Select Case udtStyleText.UStyle
                        Case "Crop Top", "Cropped", "Peplum"
                            FrontFinLength = 0
                        Case Else
                            FrontFinLength = udtSetting.RaiseWaist
                    End Select
                End If
                If udtStyle.BeltedBack = True Then
                    BackFinLength = udtSetting.BeltWidth
                Else
                    Select Case udtStyleText.UStyle
                        Case "Crop Top", "Cropped", "Peplum"
                            BackFinLength = 0
                        Case Else
                            BackFinLength = udtSetting.RaiseWaist
                    End Select
                End If
                FArmDepth.Y = udtMeas.Cf - (udtMeas.Cb * 0.44) - udtSetting.Armdrop
                If FrontFinLength > FArmDepth.Y Then
                    FrontFinLength = FArmDepth.Y - 0.5
                End If
                If BackFinLength > FArmDepth.Y Then
                    BackFinLength = FArmDepth.Y - 0.5
                End If
        End Select

    End Sub

    Friend Sub CalcFrontDropSkirtHemline(ByRef CfHem As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
        ' Refreshes the module fin lengths and hem allowance first, because the branches below
        ' read FrontFinLength and SideFrontFinLength from them. Garment types not listed leave
        ' CfHem and FSideHem as the caller passed them.
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        Select Case giGarmentType
            Case 3, 13, 14
                Select Case udtStyle.ULength
                    Case 0, 1, 2
                        ' For lengths 0 to 2 the Y values leave out the fin length: centre front
                        ' drops only by the point depth or the extension, and the side hem sits at
                        ' Y 0.
                        Select Case udtStyle.HemShape
                            Case CONST_FREEFRONTHEM
                                CfHem.X = 0
                                CfHem.Y = -udtSetting.FrontHemDepth
                            Case Else
                                CfHem.X = 0
                                CfHem.Y = -udtSetting.CfExtension

                        End Select
                        ' A straight sweep moves the side hem 1 unit off the hip X, adding 1 on
                        ' the left body side and subtracting 1 on the right so the two sides
                        ' mirror. Otherwise the hem lines up under the hip. Body-side values other
                        ' than the two listed leave FSideHem unchanged.
                        If udtStyle.HemlineSweep = CONST_STRAIGHT Then
                            Select Case giFBodySide
                                Case CONST_SIDELEFT
                                    FSideHem.X = FSideHip.X + 1
                                    FSideHem.Y = 0
                                Case CONST_SIDERIGHT
                                    FSideHem.X = FSideHip.X - 1
                                    FSideHem.Y = 0
                            End Select
                        Else
                            FSideHem.X = FSideHip.X
                            FSideHem.Y = 0
                        End If
                    Case 3, 4
                        CfHem.X = 0
                        ' Longer lengths measure from the waist: SkirtFinLength 20 and CfExtension
                        ' 1 put centre front at -21, while the side hem takes the side length from
                        ' GetSkirtFinLength.
                        CfHem.Y = FrontFinLength - udtSetting.CfExtension
                        If udtStyle.HemlineSweep = CONST_STRAIGHT Then
                            Select Case giFBodySide
                                Case CONST_SIDELEFT
                                    FSideHem.X = FSideHip.X + 1
                                    FSideHem.Y = SideFrontFinLength
                                Case CONST_SIDERIGHT
                                    FSideHem.X = FSideHip.X - 1
                                    FSideHem.Y = SideFrontFinLength
                            End Select
                        Else
                            FSideHem.X = FSideHip.X
                            FSideHem.Y = SideFrontFinLength
                        End If
                End Select
            Case 8
                CfHem.X = 0
                ' Type 8 takes the fin length plus extension at centre front but keeps the side
                ' hem at Y 0.
                CfHem.Y = FrontFinLength - udtSetting.CfExtension
                If udtStyle.HemlineSweep = CONST_STRAIGHT Then
                    Select Case giFBodySide
                        Case CONST_SIDELEFT
                            FSideHem.X = FSideHip.X + 1
                            FSideHem.Y = 0
                        Case CONST_SIDERIGHT
                            FSideHem.X = FSideHip.X - 1
                            FSideHem.Y = 0
                    End Select
                Else
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = 0
                End If
        End Select
    End Sub
    '
    ' *************************************************************
    ' SheathShirtTailCurvedHemShapeBack draws back HEM of SHEATHS
    ' BackFinLength has not been set
    ' *************************************************************
    '

    Friend Sub SheathShirtTailCurvedHemShapeBack(ByRef BUDartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef BHip As Double)

        ' Sets the module BackFinLength itself instead of reading it, so any value left by
        ' GetSkirtFinLength is replaced here.
        BackFinLength = -(udtSetting.FinLength)
        HemAllowance = udtSetting.SeamAll

        ' The lower dart point sits straight below the upper one at the back dart length.
        LDartPoint.X = BUDartPoint.X
        LDartPoint.Y = -udtSetting.LBDartLength

        gActiveCAD.SetLayer(-1, CONST_UBACK)
        gActiveCAD.SetColor(-1, colUBack)
        ' When the hem is shorter than the dart (FinLength 6 against LBDartLength 7 gives -6 >
        ' -7), FindInt meets the dart leg with the hem line and the leg stops there. Otherwise the
        ' leg runs to the dart point, which gets a marker, and a vertical joins the hem to it.
        If BackFinLength > -udtSetting.LBDartLength Then
            P0.X = -gdBodyWidth
            P0.Y = BackFinLength
            P1.X = -BHip
            P1.Y = BackFinLength
            FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
            AddLineBP(WaistLeftDart, Int1)
        Else
            AddLineBP(WaistLeftDart, LDartPoint)
            FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = BackFinLength
            AddLineBP(dpP0, LDartPoint)
        End If
        ' The hemline runs from centre back to the dart's X at hem height. It is drawn on the
        ' centre-back layer before the switch to the side layer.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = LDartPoint.X
        dpP1.Y = BackFinLength
        DrawHemline(dpP0, dpP1)
        ' The hem allowance box is drawn only when seam allowances are on: a drop of HemAllowance
        ' just past the dart (X plus SeamAll, toward the side), then a line back to centre back at
        ' that depth.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = LDartPoint.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength
            dpP1.X = LDartPoint.X + udtSetting.SeamAll
            dpP1.Y = BackFinLength - HemAllowance
            DrawHemline(dpP0, dpP1)
            dpP0.X = LDartPoint.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength - HemAllowance
            dpP1.X = -gdBodyWidth
            dpP1.Y = BackFinLength - HemAllowance
            DrawHemline(dpP0, dpP1)
        End If

        ' The second pass repeats the dart logic on the side-back layer with the other waist dart
        ' point, so each dart leg belongs to the piece it bounds.
        gActiveCAD.SetLayer(-1, CONST_USBACK)
        gActiveCAD.SetColor(-1, colUSBack)
        If BackFinLength > -udtSetting.LBDartLength Then
            P0.X = -gdBodyWidth
            P0.Y = BackFinLength
            P1.X = -BHip
            P1.Y = BackFinLength
            FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
            AddLineBP(WaistRightDart, Int1)
        Else
            AddLineBP(WaistRightDart, LDartPoint)
            FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = BackFinLength
            AddLineBP(dpP0, LDartPoint)
        End If

        BSideWaist.X = BSideWaist.X
        ' The side hem corner sits one back hip width in from centre back; with gdBodyWidth 20 and
        ' BHip 9 that is X -11 at the hem.
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        LegLength = LINELENGTH(BSideWaist, dpP1)
        ' P0 is placed a third of the side length up from the hem corner toward the side waist,
        ' and only the part of the side seam above it is drawn straight. With a side length of 9,
        ' P0 is 3 from the corner, and P5 below lands 1.5 from it.
        Locate(dpP1, BSideWaist, LegLength / 3, P0)
        AddLineBP(BSideWaist, P0)
        LegLength = LINELENGTH(dpP1, P0)
        Locate(dpP1, BSideWaist, LegLength / 2, P5)

        ' Create shape for arc
        Locate(P0, BSideWaist, 0.5, P1)
        LinePt(P0, P1, 0.5, gdRAngle, P2)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        ' Divides the hem span between centre back and the side hem corner into thirds; with
        ' gdBodyWidth 20 and BHip 9 the span is 9 and P4 lands at X -14.
        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP0, dpP1, LegLength / 3, P3)  ' Inside Hip Point (on body)
        Locate(dpP0, dpP1, (LegLength / 3) * 2, P4)

        ' The curve's turning point takes its X from two thirds across the hem and its Y from P5,
        ' so it sits partway up the side, inside the hip.
        dpP2.X = P4.X
        dpP2.Y = P5.Y

        dpP1.X = LDartPoint.X + 0.25
        dpP1.Y = BackFinLength
        dpP0.X = LDartPoint.X
        dpP0.Y = BackFinLength
        ' The shaped tail is a straight run from P0 down to the turning point, plus an arc from
        ' the hem at the dart through a point a quarter unit toward the side, ending at the
        ' turning point.
        AddLineBP(P0, dpP2)
        AddArcBP(dpP0, dpP1, dpP2)

    End Sub

    '
    ' *************************************************************************
    ' SkirtPrincessShirtTailHemShapeFront draws front HEM of PRINCESS SKIRT
    ' FrontFinLength has already been set
    ' *************************************************************************
    '

    Friend Sub SkirtPrincessShirtTailHemShapeFront(ByRef DartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)

        ' Front hems include the centre front extension in the fin length. The dart test below
        ' uses >=, so a hem exactly at the dart length takes the intersection branch.
        FrontFinLength = -(udtSetting.FinLength + udtSetting.CfExtension)
        HemAllowance = udtSetting.SeamAll

        LDartPoint.X = DartPoint.X
        LDartPoint.Y = -udtSetting.LFDartLength

        gActiveCAD.SetLayer(-1, CONST_UFRONT)
        gActiveCAD.SetColor(-1, colUFront)

        ' Same choice as the back routines: a hem above the lower dart point cuts the dart leg at
        ' the hem line through FindInt, and a longer hem runs the leg to the marked dart point
        ' with a vertical down to the hem.
        If FrontFinLength >= -udtSetting.LFDartLength Then
            P0.X = 0
            P0.Y = FrontFinLength
            P1.X = -FHip
            P1.Y = FrontFinLength
            FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
            AddLineBP(WaistRightDart, Int1)
        Else
            AddLineBP(WaistRightDart, LDartPoint)
            FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = FrontFinLength
            AddLineBP(dpP0, LDartPoint)
        End If

        dpP0.X = 0
        dpP0.Y = FrontFinLength
        dpP1.X = LDartPoint.X
        dpP1.Y = FrontFinLength
        DrawHemline(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then
            ' On the front the allowance box starts SeamAll past the dart on the minus X side and
            ' returns to centre front at X 0.
            dpP0.X = LDartPoint.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = LDartPoint.X - udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            DrawHemline(dpP0, dpP1)
            dpP0.X = LDartPoint.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength - HemAllowance
            dpP1.X = 0
            dpP1.Y = FrontFinLength - HemAllowance
            DrawHemline(dpP0, dpP1)
        End If

        gActiveCAD.SetLayer(-1, CONST_USFRONT)
        gActiveCAD.SetColor(-1, colUSFront)
        If FrontFinLength >= -udtSetting.LFDartLength Then
            P0.X = 0
            P0.Y = FrontFinLength
            P1.X = -FHip
            P1.Y = FrontFinLength
            FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
            AddLineBP(WaistLeftDart, Int1)
        Else
            AddLineBP(WaistLeftDart, LDartPoint)
            FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = FrontFinLength
            AddLineBP(dpP0, LDartPoint)
        End If

        ' Create shape for arcs
        dpP0.X = -(FHip - 0.75)
        ' The side runs from three quarters of a unit inside the hip at the waist to half a unit
        ' beyond the hip at the hem; with FHip 10 that is X -9.25 at the waist and -10.5 at the
        ' hem.
        dpP0.Y = 0
        dpP1.X = -(FHip + 0.5)
        dpP1.Y = FrontFinLength
        LegLength = LINELENGTH(dpP0, dpP1)
        ' As on the back, the straight side seam stops a third of the way up from the hem corner,
        ' and P5 halves the remaining run to set the height of the curve's turning point.
        Locate(dpP1, dpP0, LegLength / 3, P0)
        AddLineBP(dpP0, P0)
        LegLength = LINELENGTH(dpP1, P0)
        Locate(dpP1, dpP0, LegLength / 2, P5)

        ' First curve 
        Locate(P0, dpP0, 0.5, P1)
        LinePt(P0, P1, 0.5, -gdRAngle, P2)

        ' Now create shape for 2nd curve
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        dpP1.X = -(FHip + 0.5)
        dpP1.Y = FrontFinLength
        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP0, dpP1, LegLength / 3, P3)
        Locate(dpP0, dpP1, (LegLength / 3) * 2, P4)

        ' P3 is moved onto the dart's X while keeping hem height, so the arc meets the hem exactly
        ' where the dart leg ends.
        P3.X = LDartPoint.X
        dpP2.X = P4.X
        dpP2.Y = P5.Y

        dpP1.X = P3.X - 0.25
        dpP1.Y = FrontFinLength
        ' 2 Curves
        AddLineBP(dpP2, P0)
        ' The arc runs from the turning point through a point a quarter unit from the dart toward
        ' centre front, ending on the hem at the dart.
        AddArcBP(dpP2, dpP1, P3)

    End Sub

    '
    ' *************************************************************************
    ' SkirtShirtTailCurvedHemShapeBack draws back HEM of SKIRT with DARTS
    ' BackFinLength has not been set
    ' *************************************************************************
    '

    Friend Sub SkirtShirtTailCurvedHemShapeBack(ByRef BUDartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef BHip As Double)

        BackFinLength = -(udtSetting.FinLength)
        HemAllowance = udtSetting.SeamAll

        LDartPoint.X = BUDartPoint.X
        LDartPoint.Y = -udtSetting.LBDartLength

        gActiveCAD.SetLayer(-1, CONST_UBACK)
        gActiveCAD.SetColor(-1, colUBack)
        If BackFinLength > -udtSetting.LBDartLength Then
            P0.X = -gdBodyWidth
            P0.Y = BackFinLength
            P1.X = -BHip
            P1.Y = BackFinLength
            FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
            AddLineBP(WaistLeftDart, Int1)
        Else
            AddLineBP(WaistLeftDart, LDartPoint)
            FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = BackFinLength
            AddLineBP(dpP0, LDartPoint)
        End If
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = LDartPoint.X
        dpP1.Y = BackFinLength
        DrawHemline(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then
            dpP0.X = LDartPoint.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength
            dpP1.X = LDartPoint.X + udtSetting.SeamAll
            dpP1.Y = BackFinLength - HemAllowance
            DrawHemline(dpP0, dpP1)
            dpP0.X = LDartPoint.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength - HemAllowance
            dpP1.X = -gdBodyWidth
            dpP1.Y = BackFinLength - HemAllowance
            DrawHemline(dpP0, dpP1)
        End If

        gActiveCAD.SetLayer(-1, CONST_USBACK)
        gActiveCAD.SetColor(-1, colUSBack)
        If BackFinLength > -udtSetting.LBDartLength Then
            P0.X = -gdBodyWidth
            P0.Y = BackFinLength
            P1.X = -BHip
            P1.Y = BackFinLength
            FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
            AddLineBP(WaistRightDart, Int1)
        Else
            AddLineBP(WaistRightDart, LDartPoint)
            FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = BackFinLength
            AddLineBP(dpP0, LDartPoint)
        End If

        BSideWaist.X = BSideWaist.X
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        LegLength = LINELENGTH(BSideWaist, dpP1)
        Locate(dpP1, BSideWaist, LegLength / 3, P0)
        AddLineBP(BSideWaist, P0)
        LegLength = LINELENGTH(dpP1, P0)
        Locate(dpP1, BSideWaist, LegLength / 2, P5)

        ' Create shape for arc
        Locate(P0, BSideWaist, 0.5, P1)
        LinePt(P0, P1, 0.5, gdRAngle, P2)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP0, dpP1, LegLength / 3, P3)
        Locate(dpP0, dpP1, (LegLength / 3) * 2, P4)

        dpP2.X = P4.X
        dpP2.Y = P5.Y

        dpP1.X = LDartPoint.X + 0.25
        dpP1.Y = BackFinLength
        dpP0.X = LDartPoint.X
        dpP0.Y = BackFinLength
        AddLineBP(P0, dpP2)
        AddArcBP(dpP0, dpP1, dpP2)

    End Sub


    '
    ' **************************************************************
    ' WeskitHemlineFront draws front hemline for S and V neck styles
    ' **************************************************************
    '
    Friend Sub WeskitHemlineFront(ByRef FArmDepth As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)

        gActiveCAD.SetLayer(-1, CONST_UFRONT)
        gActiveCAD.SetColor(-1, colUFront)
        ' Sets the module DartPoint X from the bust point measurement. The FArmDepth parameter
        ' hides the module field of the same name.
        FrontFinLength = -udtSetting.FinLength
        DartPoint.X = udtMeas.BustPoint
        ' A straight waist fit draws the whole side as one line from armhole depth to the side
        ' hem. Otherwise the seam goes through the side waist, and the side hem passed in is used
        ' as given in both cases.
        If udtStyle.WaistFit = CONST_STRAIGHT Then
            AddLineBP(FArmDepth, FSideHem)
        Else

            ' The first two branches draw the same shape: a line when the side waist lies inside
            ' the hip X or within 0.1 of it, else an arc through a point a quarter unit above the
            ' hem at hip X. Hems below hip depth take the third branch.
            If FrontFinLength >= -udtSetting.LFDartLength Then
                ' Draw final incline
                dpP1.X = FSideHip.X
                dpP1.Y = FrontFinLength + 0.25
                If FSideWaist.X < dpP1.X Then
                    AddLineBP(FSideWaist, FSideHem)
                ElseIf Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
                    AddLineBP(FSideWaist, FSideHem)
                Else
                    AddArcBP(FSideWaist, dpP1, FSideHem)
                End If
            ElseIf FrontFinLength >= -udtSetting.HipDepth Then
                ' Draw final incline
                dpP1.X = FSideHip.X
                dpP1.Y = FrontFinLength + 0.25
                If FSideWaist.X < dpP1.X Then
                    AddLineBP(FSideWaist, FSideHem)
                ElseIf Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
                    AddLineBP(FSideWaist, FSideHem)
                Else
                    AddArcBP(FSideWaist, dpP1, FSideHem)
                End If
            Else
                ' Below the hip the seam is shaped only down to the hip point, then runs straight
                ' from hip to hem.
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                If FSideWaist.X < FSideHip.X Then
                    AddLineBP(FSideWaist, FSideHip)
                ElseIf Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
                    AddLineBP(FSideWaist, FSideHip)
                Else
                    AddArcBP(FSideWaist, dpP1, FSideHip)
                End If
                AddLineBP(FSideHip, FSideHem)
            End If
            AddLineBP(FArmDepth, FSideWaist)
        End If

        ' First dart
        dpP0.X = -DartPoint.X
        ' The front shaping starts 3 units below the hem at the mirrored bust point X. With
        ' FinLength 20 it starts at (-BustPoint, -23) and runs straight up to centre front at -20.
        dpP0.Y = FrontFinLength - 3
        dpP1.X = -DartPoint.X + 0.125
        dpP1.Y = FrontFinLength + 0.25 - 3
        dpP2.X = 0
        dpP2.Y = FrontFinLength

        AddLineBP(dpP0, dpP2)

        ' Centre Front dart - DartPoint
        dpP0.X = -DartPoint.X
        dpP0.Y = FrontFinLength - 3
        dpP1.X = -DartPoint.X - 0.25
        dpP1.Y = FrontFinLength + 0.25 - 3
        ' The second leg arcs from the same low point, through a point a quarter unit further out
        ' and a quarter unit higher, ending at the side hem.
        AddArcBP(dpP0, dpP1, FSideHem)

    End Sub

    '
    ' **************************************************************
    ' WeskitPrincessHemlineFront draws front hemline for S and V neck PRINCESS styles
    ' **************************************************************
    '
    Friend Sub WeskitPrincessHemlineFront(ByRef FArmDepth As modStructures.Point2d, ByRef DartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)

        ' Fixes the fin length at FinLength with a seam allowance, replacing any earlier module
        ' values.
        FrontFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll

        LDartPoint.X = DartPoint.X
        LDartPoint.Y = -udtSetting.LFDartLength

        gActiveCAD.SetLayer(-1, CONST_UFRONT)
        gActiveCAD.SetColor(-1, colUFront)
        ' Three cases for the right dart leg. A hem above the dart point ends the leg at its
        ' FindInt crossing with the hem. A hem between the dart point and hip depth takes that
        ' crossing but forces its X to the dart X, so the leg drops vertically. A longer hem runs
        ' the leg to the marked dart point with a vertical down to the hem.
        If FrontFinLength >= -udtSetting.LFDartLength Then
            P0.X = 0
            P0.Y = FrontFinLength
            P1.X = FSideHip.X
            P1.Y = FrontFinLength
            FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
            AddLineBP(WaistRightDart, Int1)
        ElseIf FrontFinLength >= -udtSetting.HipDepth Then
            P0.X = 0
            P0.Y = FrontFinLength
            P1.X = FSideHip.X
            P1.Y = FrontFinLength
            FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
            Int1.X = DartPoint.X
            AddLineBP(WaistRightDart, Int1)
        Else
            AddLineBP(WaistRightDart, LDartPoint)
            FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = FrontFinLength
            AddLineBP(dpP0, LDartPoint)
        End If
        ' First dart
        dpP0.X = DartPoint.X
        dpP0.Y = FrontFinLength - 3
        dpP1.X = DartPoint.X + 0.25
        dpP1.Y = FrontFinLength + 0.25 - 3
        dpP2.X = 0
        dpP2.Y = FrontFinLength

        AddLineBP(dpP0, dpP2)

        ' Centre Front dart - DartPoint
        dpP0.X = DartPoint.X
        ' A vertical runs from the hem at the dart X down 3 units to the low point where the front
        ' shaping begins.
        dpP0.Y = FrontFinLength
        dpP1.X = DartPoint.X
        dpP1.Y = FrontFinLength - 3
        AddLineBP(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, CONST_USFRONT)
        gActiveCAD.SetColor(-1, colUSFront)
        AddLineBP(FArmDepth, FSideWaist)
        If FrontFinLength >= -udtSetting.LFDartLength Then
            P0.X = 0
            P0.Y = FrontFinLength
            P1.X = FSideHip.X
            P1.Y = FrontFinLength
            FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
            AddLineBP(WaistLeftDart, Int1)
        ElseIf FrontFinLength >= -udtSetting.HipDepth Then
            P0.X = 0
            P0.Y = FrontFinLength
            P1.X = FSideHip.X
            P1.Y = FrontFinLength
            FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
            Int1.X = LDartPoint.X
            AddLineBP(WaistLeftDart, Int1)
        Else
            AddLineBP(WaistLeftDart, LDartPoint)
            FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = FrontFinLength
            AddLineBP(dpP0, LDartPoint)
        End If

        If udtStyle.WaistFit = CONST_STRAIGHT Then
            AddLineBP(FArmDepth, FSideHem)
        Else
            AddLineBP(FArmDepth, FSideWaist)
            If FrontFinLength >= -udtSetting.LFDartLength Then
                ' Draw final incline
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                ' LocatePtArc finds the side hem point along the waist–hip curve at the absolute
                ' fin length. Its Y is then forced to the fin length so the point sits exactly on
                ' the hem line; FSideHem is ByRef, so the caller sees the moved point.
                LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength), FSideHem)
                FSideHem.Y = FrontFinLength
                If FSideWaist.X < dpP1.X Then
                    AddLineBP(FSideWaist, FSideHem)
                ElseIf Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
                    AddLineBP(FSideWaist, FSideHem)
                Else
                    dpP1.X = FSideHem.X
                    dpP1.Y = FSideHem.Y + 0.25
                    AddArcBP(FSideWaist, dpP1, FSideHem)
                End If
            ElseIf FrontFinLength >= -udtSetting.HipDepth Then
                ' Draw final incline
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength), FSideHem)
                FSideHem.Y = FrontFinLength
                If FSideWaist.X < dpP1.X Then
                    AddLineBP(FSideWaist, FSideHem)
                ElseIf Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
                    AddLineBP(FSideWaist, FSideHem)
                Else
                    dpP1.X = FSideHem.X
                    dpP1.Y = FSideHem.Y + 0.25
                    AddArcBP(FSideWaist, dpP1, FSideHem)
                End If
            Else
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                If FSideWaist.X < dpP1.X Then
                    AddLineBP(FSideWaist, FSideHip)
                ElseIf Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
                    AddLineBP(FSideWaist, FSideHip)
                Else
                    AddArcBP(FSideWaist, dpP1, FSideHip)
                End If
                AddLineBP(FSideHip, FSideHem)
                ' When the hem lies below hip depth, a notch a quarter unit wide marks the hip on
                ' the side seam.
                dpP1.X = FSideHip.X + 0.25
                dpP1.Y = FSideHip.Y
                DrawNotch(FSideHip, dpP1)
            End If
        End If

        ' Centre Front dart - DartPoint
        dpP0.X = LDartPoint.X
        dpP0.Y = FrontFinLength - 3
        dpP1.X = LDartPoint.X - 0.25
        dpP1.Y = FrontFinLength + 0.25 - 3
        ' Closes the shaping with an arc from 3 units below the hem at the dart X to the side hem,
        ' and a vertical from that low point back up to the hem.
        AddArcBP(dpP0, dpP1, FSideHem)

        dpP0.X = LDartPoint.X
        dpP0.Y = FrontFinLength - 3
        dpP1.X = LDartPoint.X
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)

    End Sub

    Friend Sub VHemlineFront(ByRef FArmDepth As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)

        gActiveCAD.SetLayer(-1, CONST_UFRONT)
        gActiveCAD.SetColor(-1, colUFront)

        FrontFinLength = -udtSetting.FinLength
        ' Unlike the princess routines this one uses the full hem width as the allowance.
        HemAllowance = udtSetting.HemWidth

        If udtStyle.WaistFit = CONST_STRAIGHT Then
            AddLineBP(FArmDepth, FSideHem)
        Else

            If FrontFinLength >= -udtSetting.LFDartLength Then
                ' Draw final incline
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength), FSideHem)
                FSideHem.Y = FrontFinLength
                ' Only princess and shaped waist fits get the line-or-arc choice at the side;
                ' every other fit draws a straight line from side waist to side hem.
                If (udtStyle.WaistFit = CONST_PRINCESS) Or (udtStyle.WaistFit = CONST_SHAPED) Then
                    If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHem)
                    ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                Else
                    AddLineBP(FSideWaist, FSideHem)
                End If
            ElseIf FrontFinLength >= -udtSetting.HipDepth Then
                ' Draw final incline
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength), FSideHem)
                FSideHem.Y = FrontFinLength
                If (udtStyle.WaistFit = CONST_PRINCESS) Or (udtStyle.WaistFit = CONST_SHAPED) Then
                    If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHem)
                    ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                Else
                    AddLineBP(FSideWaist, FSideHem)
                End If
            Else
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                ' Below hip depth the test compares against the side hem X, but the line or arc
                ' ends at the hip point and a straight line continues to the hem.
                If (udtStyle.WaistFit = CONST_PRINCESS) Or (udtStyle.WaistFit = CONST_SHAPED) Then
                    If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHip)
                    ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        AddLineBP(FSideWaist, FSideHip)
                    Else
                        AddArcBP(FSideWaist, dpP1, FSideHip)
                    End If
                Else
                    AddLineBP(FSideWaist, FSideHip)
                End If
                AddLineBP(FSideHip, FSideHem)
            End If

            AddLineBP(FArmDepth, FSideWaist)
        End If

        ' Draw extension lines
        dpP0.X = 0
        ' The V runs from centre front 3 units below the hem to the side hem; with FinLength 20 it
        ' starts at (0, -23).
        dpP0.Y = FrontFinLength - 3
        AddLineBP(dpP0, FSideHem)
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        dpP1.X = 0
        dpP1.Y = FrontFinLength - 3 - udtSetting.SeamAll

    End Sub
    '
    ' *************************************************
    ' ShirtTailHemFront draws front hem of SHIRT TAILS
    ' FrontFinLength has already been set
    ' *************************************************
    '
    Friend Sub ShirtTailHemFront(ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)

        Dim SideDist As Double
        SideDist = 0

        ' Replaces the fin length with FinLength. A fitted waist moves the side end half a unit
        ' past the hip, and a straight fit keeps it on the hip.
        FrontFinLength = -udtSetting.FinLength
        If udtStyle.WaistFit <> CONST_STRAIGHT Then SideDist = 0.5

        ' First side curve
        dpP0.X = 0
        ' The centre front runs flat at the fin length less the extension for the first third of
        ' the hip width, then two arcs rise toward the side.
        dpP0.Y = FrontFinLength - udtSetting.CfExtension
        dpP1.X = -(FHip / 3)
        dpP1.Y = FrontFinLength - udtSetting.CfExtension
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(FHip / 3)
        dpP0.Y = FrontFinLength - udtSetting.CfExtension
        dpP1.X = -((FHip / 3) + 0.25)
        dpP1.Y = FrontFinLength - udtSetting.CfExtension
        ' With FHip 9, FinLength 24, CfExtension 1 and a fitted waist: the flat run goes from X 0
        ' to -3 at Y -25, the first arc ends at (-6.03, -22.5), and the second passes (-6.75, -22)
        ' to end at (-9.5, -21).
        dpP2.X = -(FHip * 0.67)
        dpP2.Y = FrontFinLength + 1.5
        AddArcBP(dpP0, dpP1, dpP2)

        ' Now create shape for 2nd curve
        dpP0.X = -(FHip * 0.67)
        dpP0.Y = FrontFinLength + 1.5
        dpP1.X = -(FHip * 0.75)
        dpP1.Y = FrontFinLength + 2
        dpP2.X = -(FHip + SideDist)
        dpP2.Y = FrontFinLength + 3
        AddArcBP(dpP0, dpP1, dpP2)

        dpP1.X = -(FHip + SideDist)
        dpP1.Y = FrontFinLength + 3

        ' The side seam is one straight line from the side waist down to the end of the second
        ' arc; FSideWaist is not changed.
        AddLineBP(FSideWaist, dpP1)

    End Sub
    '
    ' ***********************************************
    ' ShirtTailHemBack draws BACK hem of SHIRT TAILS
    ' BackFinLength has not been set
    ' ***********************************************
    '
    Friend Sub ShirtTailHemBack(ByRef BSideWaist As modStructures.Point2d, ByRef BHip As Double)

        Dim SideDist As Double
        SideDist = 0

        ' BackFinLength is set without CbExtension; the centre run subtracts CbExtension on its
        ' own. With FinLength 24 and CbExtension 1 the centre back runs at -25 and the side ends at -21.
        BackFinLength = -udtSetting.FinLength
        If udtStyle.WaistFit <> CONST_STRAIGHT Then SideDist = 0.5

        ' First side curve
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - udtSetting.CbExtension
        ' All X values are measured from centre back at -gdBodyWidth. With gdBodyWidth 20, BHip 9
        ' and a fitted waist, the flat run ends at -17, the first arc at -13.97 and the side at
        ' -10.5.
        dpP1.X = -(gdBodyWidth - BHip / 3)
        dpP1.Y = BackFinLength - udtSetting.CbExtension
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - BHip / 3)
        dpP0.Y = BackFinLength - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth - ((BHip / 3) + 0.25))
        dpP1.Y = BackFinLength - udtSetting.CbExtension
        dpP2.X = -(gdBodyWidth - (BHip * 0.67))
        dpP2.Y = BackFinLength + 1.5
        AddArcBP(dpP0, dpP1, dpP2)

        ' Now create shape for 2nd curve
        dpP0.X = -(gdBodyWidth - (BHip * 0.67))
        dpP0.Y = BackFinLength + 1.5
        dpP1.X = -(gdBodyWidth - (BHip * 0.75))
        dpP1.Y = BackFinLength + 2
        dpP2.X = -(gdBodyWidth - (BHip + SideDist))
        dpP2.Y = BackFinLength + 3
        AddArcBP(dpP0, dpP1, dpP2)

        dpP1.X = -(gdBodyWidth - (BHip + SideDist))
        dpP1.Y = BackFinLength + 3

        AddLineBP(BSideWaist, dpP1)

    End Sub
    '
    ' ***********************************************************
    ' SheathPrincessShirtTailHemShapeFront draws front HEM of PRINCESS SKIRT
    ' FrontFinLength has already been set
    ' ***********************************************************
    '
    Friend Sub SheathPrincessShirtTailHemShapeFront(ByVal DartPoint As modStructures.Point2d, ByVal WaistRightDart As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, ByVal FSideWaist As modStructures.Point2d, ByVal FHip As Double)

        Dim SideDist As Double
        SideDist = 0

        ' Parameters are ByVal here, so changing FHip only affects this call.
        FrontFinLength = -(udtSetting.FinLength + udtSetting.CfExtension)
        If udtStyle.WaistFit <> CONST_STRAIGHT Then SideDist = 0.5
        ' A straight fit replaces the hip width by the side waist's distance from centre front;
        ' when FSideWaist.X is negative the side line below then runs vertically.
        If udtStyle.WaistFit = CONST_STRAIGHT Then FHip = Math.Abs(FSideWaist.X)

        HemAllowance = udtSetting.SeamAll

        LDartPoint.X = DartPoint.X
        LDartPoint.Y = -udtSetting.LFDartLength

        gActiveCAD.SetLayer(-1, CONST_UFRONT)
        gActiveCAD.SetColor(-1, colUFront)

        If FrontFinLength >= -udtSetting.LFDartLength Then
            P0.X = 0
            P0.Y = FrontFinLength
            P1.X = -FHip
            P1.Y = FrontFinLength
            FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
            AddLineBP(WaistRightDart, Int1)
        Else
            AddLineBP(WaistRightDart, LDartPoint)
            FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = FrontFinLength
            AddLineBP(dpP0, LDartPoint)
        End If

        dpP0.X = 0
        dpP0.Y = FrontFinLength
        dpP1.X = LDartPoint.X
        dpP1.Y = FrontFinLength
        DrawHemline(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then
            dpP0.X = LDartPoint.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = LDartPoint.X - udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            ' Same allowance box as SkirtPrincessShirtTailHemShapeFront, but drawn with
            ' DrawHemlineSeam instead of DrawHemline.
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = LDartPoint.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength - HemAllowance
            dpP1.X = 0
            dpP1.Y = FrontFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If


        gActiveCAD.SetLayer(-1, CONST_USFRONT)
        gActiveCAD.SetColor(-1, colUSFront)
        If FrontFinLength >= -udtSetting.LFDartLength Then
            P0.X = 0
            P0.Y = FrontFinLength
            P1.X = -FHip
            P1.Y = FrontFinLength
            FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
            AddLineBP(WaistLeftDart, Int1)
        Else
            AddLineBP(WaistLeftDart, LDartPoint)
            FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = FrontFinLength
            AddLineBP(dpP0, LDartPoint)
        End If
        ' Create shape for arcs
        dpP0.X = FSideWaist.X
        ' The side starts at the side waist X at Y 0 and ends at the hip plus SideDist on the hem.
        ' Only the upper two thirds are drawn straight, down to P0.
        dpP0.Y = 0
        dpP1.X = -(FHip + SideDist)
        dpP1.Y = FrontFinLength
        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP1, dpP0, LegLength / 3, P0)
        AddLineBP(dpP0, P0)
        LegLength = LINELENGTH(dpP1, P0)
        Locate(dpP1, dpP0, LegLength / 2, P5)

        ' First curve 
        Locate(P0, dpP0, 0.5, P1)
        LinePt(P0, P1, 0.5, -gdRAngle, P2)

        ' Now create shape for 2nd curve
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        dpP1.X = -(FHip + SideDist)
        dpP1.Y = FrontFinLength
        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP0, dpP1, LegLength / 3, P3)
        Locate(dpP0, dpP1, (LegLength / 3) * 2, P4)

        P3.X = LDartPoint.X
        dpP2.X = P4.X
        dpP2.Y = P5.Y

        dpP1.X = P3.X - 0.25
        dpP1.Y = FrontFinLength
        ' 2 Curves for dart
        AddArcBP(dpP2, dpP1, P3)

        dpP1.X = (P0.X + 0.25)
        dpP1.Y = P0.Y

        ' Instead of a straight line, the lower side is an arc from P0 through a point a quarter
        ' unit toward centre front to the turning point, so both curves meet at dpP2.
        AddArcBP(P0, dpP1, dpP2)

    End Sub
    '
    ' *************************************************************
    ' SheathPrincessShirtTailHemShapeBack draws back HEM of PRINCESS SKIRT
    ' BackFinLength has already been set
    ' *************************************************************
    '
    Friend Sub SheathPrincessShirtTailHemShapeBack(ByVal BUDartPoint As modStructures.Point2d, ByVal WaistRightDart As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, ByVal BSideWaist As modStructures.Point2d, ByVal BHip As Double)

        Dim SideDist As Double
        SideDist = 0

        ' Sets the back fin length without CbExtension, and the hem allowance to a seam.
        BackFinLength = -udtSetting.FinLength
        If udtStyle.WaistFit <> CONST_STRAIGHT Then SideDist = 0.5

        HemAllowance = udtSetting.SeamAll

        LDartPoint.X = BUDartPoint.X
        LDartPoint.Y = -udtSetting.LBDartLength

        gActiveCAD.SetLayer(-1, CONST_UBACK)
        gActiveCAD.SetColor(-1, colUBack)
        If BackFinLength > -udtSetting.LBDartLength Then
            P0.X = -gdBodyWidth
            P0.Y = BackFinLength
            P1.X = -BHip
            P1.Y = BackFinLength
            FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
            AddLineBP(WaistLeftDart, Int1)
        Else
            AddLineBP(WaistLeftDart, LDartPoint)
            FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = BackFinLength
            AddLineBP(dpP0, LDartPoint)
        End If

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = LDartPoint.X
        dpP1.Y = BackFinLength
        DrawHemline(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then
            dpP0.X = LDartPoint.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength
            dpP1.X = LDartPoint.X + udtSetting.SeamAll
            dpP1.Y = BackFinLength - HemAllowance
            ' The allowance box sits SeamAll past the dart toward the side and returns to centre
            ' back, drawn with DrawHemlineSeam.
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = LDartPoint.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength - HemAllowance
            dpP1.X = -gdBodyWidth
            dpP1.Y = BackFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If

        gActiveCAD.SetLayer(-1, CONST_USBACK)
        gActiveCAD.SetColor(-1, colUSBack)
        If BackFinLength > -udtSetting.LBDartLength Then
            P0.X = -gdBodyWidth
            P0.Y = BackFinLength
            P1.X = -BHip
            P1.Y = BackFinLength
            FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
            AddLineBP(WaistRightDart, Int1)
        Else
            AddLineBP(WaistRightDart, LDartPoint)
            FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = BackFinLength
            AddLineBP(dpP0, LDartPoint)
        End If

        ' Create shape for arc
        BSideWaist.X = BSideWaist.X
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        LegLength = LINELENGTH(BSideWaist, dpP1)
        Locate(dpP1, BSideWaist, LegLength / 3, P0)
        AddLineBP(BSideWaist, P0)
        LegLength = LINELENGTH(dpP1, P0)
        Locate(dpP1, BSideWaist, LegLength / 2, P5)

        ' Create shape for arc
        Locate(P0, BSideWaist, 0.5, P1)
        LinePt(P0, P1, 0.5, gdRAngle, P2)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP0, dpP1, LegLength / 3, P3)
        Locate(dpP0, dpP1, (LegLength / 3) * 2, P4)

        dpP2.X = P4.X
        dpP2.Y = P5.Y

        dpP1.X = LDartPoint.X + 0.25
        dpP1.Y = BackFinLength
        dpP0.X = LDartPoint.X
        dpP0.Y = BackFinLength
        ' Two arcs meet at the turning point: one from the hem at the dart, and one from P0
        ' through a point a quarter unit toward centre back, in place of the straight run used by
        ' the curved back routines.
        AddArcBP(dpP0, dpP1, dpP2)

        dpP1.X = (P0.X - 0.25)
        dpP1.Y = P0.Y

        AddArcBP(P0, dpP1, dpP2)

    End Sub
    '
    ' ************************************************************
    ' CalcBackDropSkirtHemline draws BACK HEM of DROP SKIRT
    ' ************************************************************
    '
    Friend Sub CalcBackDropSkirtHemline(ByRef CbHem As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)

        ' Refreshes the module fin lengths before reading BackFinLength and SideBackFinLength.
        ' Unlike the front routine, type 14 falls under the type 8 branch here.
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        Select Case giGarmentType
            Case 3, 13
                Select Case udtStyle.ULength
                    ' CbHem is first set to the plain extension, then reset by the hem shape: a
                    ' free back hem drops by the point depth, anything else keeps -CbExtension.
                    ' The side hem sits at Y 0 for these lengths.
                    Case 0, 1, 2, 13
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = -udtSetting.CbExtension
                        Select Case udtStyle.HemShape
                            Case CONST_BACKFREEHEM
                                CbHem.X = -gdBodyWidth
                                CbHem.Y = -udtSetting.FrontHemDepth
                            Case Else
                                CbHem.X = -gdBodyWidth
                                CbHem.Y = -udtSetting.CbExtension

                        End Select
                        ' Mirrors the front rule: on the back, the left side moves 1 unit toward
                        ' minus X and the right side 1 unit toward plus X. Other body-side values
                        ' leave BSideHem unchanged.
                        If udtStyle.HemlineSweep = CONST_STRAIGHT Then
                            Select Case giBBodySide
                                Case CONST_SIDELEFT
                                    BSideHem.X = BSideHip.X - 1
                                    BSideHem.Y = 0

                                Case CONST_SIDERIGHT
                                    BSideHem.X = BSideHip.X + 1
                                    BSideHem.Y = 0
                            End Select
                        Else
                            BSideHem.X = BSideHip.X
                            BSideHem.Y = 0
                        End If
                    Case 3, 4
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = BackFinLength - udtSetting.CbExtension
                        If udtStyle.HemlineSweep = CONST_STRAIGHT Then
                            Select Case giBBodySide
                                Case CONST_SIDELEFT
                                    BSideHem.X = BSideHip.X - 1
                                    BSideHem.Y = SideBackFinLength

                                Case CONST_SIDERIGHT
                                    BSideHem.X = BSideHip.X + 1
                                    BSideHem.Y = SideBackFinLength
                            End Select
                        Else
                            BSideHem.X = BSideHip.X
                            BSideHem.Y = SideBackFinLength
                        End If
                End Select
            ' Types 8 and 14 use the same centre back rule as the short lengths and keep the side
            ' hem at Y 0.
            Case 8, 14
                Select Case udtStyle.HemShape
                    Case CONST_BACKFREEHEM
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = -udtSetting.FrontHemDepth
                    Case Else
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = -udtSetting.CbExtension

                End Select
                If udtStyle.HemlineSweep = CONST_STRAIGHT Then
                    Select Case giBBodySide
                        Case CONST_SIDELEFT
                            BSideHem.X = BSideHip.X - 1
                            BSideHem.Y = 0

                        Case CONST_SIDERIGHT
                            BSideHem.X = BSideHip.X + 1
                            BSideHem.Y = 0
                    End Select
                Else
                    BSideHem.X = BSideHip.X
                    BSideHem.Y = 0
                End If
        End Select
    End Sub
    '
    ' *************************************************************************
    ' SkirtFrontPrincessPanelHemShapes draws FRONT hemlines for principles design
    ' *************************************************************************
    '
    Friend Sub SkirtFrontPrincessPanelHemShapes(ByRef CfHem As modStructures.Point2d, ByRef FCenterHem As modStructures.Point2d, ByRef FPanelHem As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef SideWaistRightDart As modStructures.Point2d, ByRef SideWaistLeftDart As modStructures.Point2d, ByRef FLDartPoint As modStructures.Point2d, ByRef SideFLDartPoint As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)

        Dim StYoverUm As Double
        Dim FHemline As Double
        Dim Extension As Double
        Extension = 0
        ' GetExtensions fills StYoverUm, which later becomes the X of the centre panel hem for
        ' sweetheart necklines and of the centre front zip line; Extension is not read afterwards.
        GetExtensions(StYoverUm, Extension)

        ' Layers are chosen by garment type and component flag. For types 3 and 8, component 5 (a
        ' dress skirt) draws its side, centre and front panels on 110, 109 and 108 as
        ' DrawStraightPrincessPanelFrontHemline does; with any other flag, the layer and colour stay
        ' as they were before this call.
        Select Case giGarmentType
            Case 2, 4
                gActiveCAD.SetLayer(-1, CONST_USSFRONT)
                gActiveCAD.SetColor(-1, colUSSFront)
            Case 3, 8
                Select Case giComponentFlag
                    Case CONST_USFRONTSKIRTPANEL, CONST_USFRONTPIECEPANEL
                        gActiveCAD.SetLayer(-1, CONST_USSFRONT)
                        gActiveCAD.SetColor(-1, colUSSFront)
                    Case CONST_LSFRONTSKIRTPANEL
                        gActiveCAD.SetLayer(-1, CONST_LSSFRONT)
                        gActiveCAD.SetColor(-1, colLSSFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, 110)
                        gActiveCAD.SetColor(-1, colLSSFront)
                End Select

        End Select

        Select Case giComponentFlag
            Case CONST_USFRONTSKIRTPANEL, CONST_USFRONTPIECEPANEL
                AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                FilledRectangleMarking(SideFLDartPoint)
            Case Else
        End Select

        ' The side panel edge joins the panel hem to the side dart point. The hem segment is a
        ' plain line when a hemline treatment is chosen, and a DrawHemline otherwise.
        AddLineBP(FPanelHem, SideFLDartPoint)
        If udtStyle.HemlineTreatment > CONST_NONE Then
            AddLineBP(FSideHem, FPanelHem)
        Else
            DrawHemline(FSideHem, FPanelHem)
        End If
        ' The side segment length is kept in a local, because gdFHemline is assigned (not added
        ' to) below and any earlier total is dropped.
        FHemline = LINELENGTH(FSideHem, FPanelHem)

        ' 
        Select Case giGarmentType
            Case 2, 4
                gActiveCAD.SetLayer(-1, CONST_USFRONT)
                gActiveCAD.SetColor(-1, colUSFront)
            Case 3, 8
                Select Case giComponentFlag
                    Case CONST_USFRONTSKIRTPANEL, CONST_USFRONTPIECEPANEL
                        gActiveCAD.SetLayer(-1, CONST_USFRONT)
                        gActiveCAD.SetColor(-1, colUSFront)
                    Case CONST_LSFRONTSKIRTPANEL
                        gActiveCAD.SetLayer(-1, CONST_LSFRONT)
                        gActiveCAD.SetColor(-1, colLSFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, 109)
                        gActiveCAD.SetColor(-1, colLSFront)
                End Select
        End Select

        If udtStyle.FNeckline = CONST_SWEETHEART Then
            ' Moves the caller's centre panel hem point, since FCenterHem is ByRef: X goes to
            ' StYoverUm and Y drops by FrontHemDepth, so each further call with the same point
            ' lowers it again.
            FCenterHem.X = StYoverUm
            FCenterHem.Y = FCenterHem.Y - udtSetting.FrontHemDepth
        End If

        Select Case giComponentFlag
            Case CONST_USFRONTSKIRTPANEL, CONST_USFRONTPIECEPANEL
                AddLineBP(SideWaistRightDart, SideFLDartPoint)
                AddLineBP(WaistLeftDart, FLDartPoint)
                FilledRectangleMarking(FLDartPoint)
                FilledRectangleMarking(SideFLDartPoint)
            Case Else
        End Select

        AddLineBP(FCenterHem, FLDartPoint)
        AddLineBP(FPanelHem, SideFLDartPoint)

        If udtStyle.HemlineTreatment > CONST_NONE Then
            AddLineBP(FPanelHem, FCenterHem)
        Else
            DrawHemline(FPanelHem, FCenterHem)
        End If
        ' Running total of the front hemline: centre panel segment plus side segment, with the
        ' centre front segment and gdFHemlineExt added below. For example 6 + 5, then + 4 + 0.5,
        ' gives 15.5.
        gdFHemline = LINELENGTH(FPanelHem, FCenterHem) + FHemline
        '
        Select Case giGarmentType
            Case 2, 4
                gActiveCAD.SetLayer(-1, CONST_UFRONT)
                gActiveCAD.SetColor(-1, colUFront)
            Case 3, 8
                Select Case giComponentFlag
                    Case CONST_USFRONTSKIRTPANEL, CONST_USFRONTPIECEPANEL
                        gActiveCAD.SetLayer(-1, CONST_UFRONT)
                        gActiveCAD.SetColor(-1, colUFront)

                    Case CONST_LSFRONTSKIRTPANEL
                        gActiveCAD.SetLayer(-1, CONST_LFRONT)
                        gActiveCAD.SetColor(-1, colLFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, colLFront)
                End Select
        End Select

        Select Case giComponentFlag
            Case CONST_USFRONTSKIRTPANEL, CONST_USFRONTPIECEPANEL
                AddLineBP(WaistRightDart, FLDartPoint)
                FilledRectangleMarking(FLDartPoint)
            Case Else
        End Select

        ' A box pleat replaces the straight line from the centre panel hem to the dart point.
        If udtStyle.SsBoxPleat = True Then
            DrawSkirtFrontSsBoxPleat(FLDartPoint, FCenterHem)
        Else
            AddLineBP(FCenterHem, FLDartPoint)
        End If

        ' With a centre front zip, the centre panel hem is joined up to the waist at StYoverUm and
        ' down to the centre front hem level, instead of drawing a hem segment to CfHem.
        Select Case udtStyle.UClosure
            Case CONST_CFZIP
                dpP0.X = StYoverUm
                dpP0.Y = 0
                AddLineBP(FCenterHem, dpP0)
                dpP0.X = FCenterHem.X
                dpP0.Y = CfHem.Y
                AddLineBP(dpP0, FCenterHem)
            Case Else
                If udtStyle.HemlineTreatment > CONST_NONE Then
                    AddLineBP(CfHem, FCenterHem)
                Else
                    DrawHemline(CfHem, FCenterHem)
                End If
        End Select

        gdFHemline = gdFHemline + LINELENGTH(FCenterHem, CfHem) + gdFHemlineExt

        ' The separate straight hem allowance is drawn only when seam allowances are on and the
        ' hemline treatment text is exactly "None".
        If udtSetting.SeamAll > 0 Then
            If udtStyleText.HemlineTreatment = "None" Then
                DrawStraightPrincessPanelFrontHemline(CfHem, FCenterHem, FPanelHem, FSideHem)
            End If
        End If

        ' The kick pleat is drawn last, after the hemline totals are final.
        If udtStyle.FKickPleat = True Then
            DrawFrontKickPleat(0)
        End If

    End Sub
    '
    ' *************************************************************************
    ' SkirtBackPrincessPanelHemShapes draws back hemlines for principles design
    ' *************************************************************************
    '
    Friend Sub SkirtBackPrincessPanelHemShapes(ByRef CbHem As modStructures.Point2d, ByRef BCenterHem As modStructures.Point2d, ByRef BPanelHem As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef SideWaistRightDart As modStructures.Point2d, ByRef SideWaistLeftDart As modStructures.Point2d, ByRef BLDartPoint As modStructures.Point2d, ByRef SideBLDartPoint As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)

        Select Case giGarmentType
            Case 2, 4
                gActiveCAD.SetLayer(-1, CONST_USSBACK)
                gActiveCAD.SetColor(-1, colUSSBack)
            Case 3, 8
                ' The back version switches on the same front-panel flags; component 5 (a dress
                ' skirt) draws its side, centre and back panels on 114, 113 and 112 as
                ' DrawStraightPrincessPanelBackHemline does; for types 3 and 8 any other flag
                ' leaves the layer unchanged.
                Select Case giComponentFlag
                    Case CONST_USFRONTSKIRTPANEL, CONST_USFRONTPIECEPANEL
                        gActiveCAD.SetLayer(-1, CONST_USSBACK)
                        gActiveCAD.SetColor(-1, colUSSBack)
                    Case CONST_LSFRONTSKIRTPANEL
                        gActiveCAD.SetLayer(-1, CONST_LSSBACK)
                        gActiveCAD.SetColor(-1, colLSSBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, 114)
                        gActiveCAD.SetColor(-1, colLSSBack)
                End Select
        End Select

        Select Case giComponentFlag
            Case CONST_USFRONTSKIRTPANEL, CONST_USFRONTPIECEPANEL
                AddLineBP(SideBLDartPoint, SideWaistRightDart)
                FilledRectangleMarking(SideBLDartPoint)
            Case Else
        End Select

        ' Side back panel: the panel edge goes to the side dart point and the hem segment is kept
        ' in PHemline, because gdBHemline is assigned outright below.
        AddLineBP(BPanelHem, SideBLDartPoint)
        If udtStyle.HemlineTreatment > CONST_NONE Then
            AddLineBP(BSideHem, BPanelHem)
        Else
            DrawHemline(BSideHem, BPanelHem)
        End If

        Dim PHemline As Double
        PHemline = LINELENGTH(BSideHem, BPanelHem)

        Select Case giGarmentType
            Case 2, 4
                gActiveCAD.SetLayer(-1, CONST_USBACK)
                gActiveCAD.SetColor(-1, colUSBack)
            Case 3, 8
                Select Case giComponentFlag
                    Case CONST_USFRONTSKIRTPANEL, CONST_USFRONTPIECEPANEL
                        gActiveCAD.SetLayer(-1, CONST_USBACK)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case CONST_LSFRONTSKIRTPANEL
                        gActiveCAD.SetLayer(-1, CONST_LSBACK)
                        gActiveCAD.SetColor(-1, colLSBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, 113)
                        gActiveCAD.SetColor(-1, colLSBack)
                End Select
        End Select

        Select Case giComponentFlag
            Case CONST_USFRONTSKIRTPANEL, CONST_USFRONTPIECEPANEL
                AddLineBP(SideBLDartPoint, SideWaistLeftDart)
                AddLineBP(BLDartPoint, WaistRightDart)
                FilledRectangleMarking(BLDartPoint)
                FilledRectangleMarking(SideBLDartPoint)
            Case Else
        End Select

        AddLineBP(BCenterHem, BLDartPoint)
        AddLineBP(BPanelHem, SideBLDartPoint)

        If udtStyle.HemlineTreatment > CONST_NONE Then
            AddLineBP(BPanelHem, BCenterHem)
        Else
            DrawHemline(BPanelHem, BCenterHem)
        End If

        ' Running total of the back hemline, the same way as the front: side and centre panel
        ' segments here, the centre back segment and gdBHemlineExt added below.
        gdBHemline = LINELENGTH(BPanelHem, BCenterHem) + PHemline

        Select Case giGarmentType
            Case 2, 4
                gActiveCAD.SetLayer(-1, CONST_UBACK)
                gActiveCAD.SetColor(-1, colUBack)

            Case 3, 8
                Select Case giComponentFlag
                    Case CONST_USFRONTSKIRTPANEL, CONST_USFRONTPIECEPANEL
                        gActiveCAD.SetLayer(-1, CONST_UBACK)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case CONST_LSFRONTSKIRTPANEL
                        gActiveCAD.SetLayer(-1, CONST_LBACK)
                        gActiveCAD.SetColor(-1, colLBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, colLBack)
                End Select
        End Select

        Select Case giComponentFlag
            Case CONST_USFRONTSKIRTPANEL, CONST_USFRONTPIECEPANEL
                AddLineBP(BLDartPoint, WaistLeftDart)
                FilledRectangleMarking(BLDartPoint)
            Case Else
        End Select

        AddLineBP(BCenterHem, BLDartPoint)
        If udtStyle.HemlineTreatment > CONST_NONE Then
            AddLineBP(CbHem, BCenterHem)
        Else
            DrawHemline(CbHem, BCenterHem)
        End If

        ' The centre back hem segment always ends at CbHem; there is no zip branch on the back.
        gdBHemline = gdBHemline + LINELENGTH(BCenterHem, CbHem) + gdBHemlineExt

        ' As on the front, the straight hem allowance is added only for seam allowances above zero
        ' and a treatment text of "None".
        If udtSetting.SeamAll > 0 Then
            If udtStyleText.HemlineTreatment = "None" Then
                DrawStraightPrincessPanelBackHemline(CbHem, BCenterHem, BPanelHem, BSideHem)
            End If
        End If

    End Sub
    '
    ' *************************************************************************
    ' DrawFrontWaistCasing draws casing lines on front waistline
    ' *************************************************************************
    '
    Friend Sub DrawFrontWaistCasing(ByVal FChest As Double)

        ' Two marking lines from centre front to the chest width, centred on Y -2 and spaced the
        ' waistband width plus a quarter apart; WaistbandWidth 1 puts them at -2.625 and -1.375.
        dpP0.X = 0
        dpP0.Y = -2 - ((udtSetting.WaistbandWidth + 0.25) / 2)
        dpP1.X = -FChest
        dpP1.Y = -2 - ((udtSetting.WaistbandWidth + 0.25) / 2)
        DrawMarkings(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -2 + ((udtSetting.WaistbandWidth + 0.25) / 2)
        dpP1.X = -FChest
        dpP1.Y = -2 + ((udtSetting.WaistbandWidth + 0.25) / 2)
        DrawMarkings(dpP0, dpP1)

    End Sub
    '
    ' *********************************************************************
    ' DrawBackWaistCasing CenterBack casing lines of waistline and pocket
    ' *********************************************************************
    '
    Friend Sub DrawBackWaistCasing(ByVal BChest As Double)

        ' The back casing uses the same two heights, running from centre back at -gdBodyWidth to
        ' the back chest width in from it.
        dpP0.X = -gdBodyWidth
        dpP0.Y = -2 - ((udtSetting.WaistbandWidth + 0.25) / 2)
        dpP1.X = -(gdBodyWidth - BChest)
        dpP1.Y = -2 - ((udtSetting.WaistbandWidth + 0.25) / 2)
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -gdBodyWidth
        dpP0.Y = -2 + ((udtSetting.WaistbandWidth + 0.25) / 2)
        dpP1.X = -(gdBodyWidth - BChest)
        dpP1.Y = -2 + ((udtSetting.WaistbandWidth + 0.25) / 2)
        DrawMarkings(dpP0, dpP1)

    End Sub
    '
    ' *************************************************
    ' ScarfHemFront draws FRONT hem of Scarfs SKIRTS
    ' FrontFinLength has already been set
    ' *************************************************
    '
    Friend Sub ScarfHemFront(ByVal FSideWaist As modStructures.Point2d)


        ' Writes the module FrontFinLength and HemAllowance; FHeight is local and only holds the
        ' raised waist amount.
        FrontFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll

        Dim FHeight As Double
        FHeight = udtSetting.RaiseWaist

        Dim P0 As modStructures.Point2d
        ' The local P0 hides the module field. Its first position is a guide point: half the hip
        ' circumference out from centre front, at two thirds of the fin length. With HipCir 38 and
        ' FinLength 24 that is (-19, -16.08).
        P0.X = -(udtMeas.HipCir / 2)
        P0.Y = FrontFinLength * 0.67


        ' P0 is re-placed FinLength along the direction from the side waist toward that guide
        ' point, so the slanted side edge is exactly FinLength long.
        Locate(FSideWaist, P0, udtSetting.FinLength, P0)

        ' FSideHem here is the module field, not a parameter, so the side hem point stays set for
        ' later routines in this module. It sits straight below P0 at the hem height.
        FSideHem.X = P0.X
        FSideHem.Y = FrontFinLength
        AddLineBP(FSideWaist, P0)

        AddLineBP(P0, FSideHem)
        FilledRectangleMarking(P0)

        ' The hem runs straight from centre front at X 0 to the side hem.
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        AddLineBP(dpP0, FSideHem)

    End Sub
    '
    ' *************************************************
    ' ScarfHemBack draws BACK hem of SCARF SKIRTS
    ' BackFinLength has not been set
    ' *************************************************
    '
    Friend Sub ScarfHemBack(ByVal BSideWaist As modStructures.Point2d)

        ' The local BackFinLength hides the module field, so the module value is left unchanged;
        ' HemAllowance, however, is written to the module field.
        Dim BackFinLength As Double
        BackFinLength = -udtSetting.FinLength

        HemAllowance = udtSetting.SeamAll

        Dim P0 As modStructures.Point2d
        ' The guide point is measured from centre back: with gdBodyWidth 40 and HipCir 38 its X is
        ' -(40 - 19) = -21, at two thirds of the fin length.
        P0.X = -(gdBodyWidth - (udtMeas.HipCir / 2))
        P0.Y = BackFinLength * 0.67

        Locate(BSideWaist, P0, udtSetting.FinLength, P0)

        ' Writes the module field BSideHem straight below P0 at the hem height; the slanted edge
        ' is marked at P0, and the hem runs back to centre back.
        BSideHem.X = P0.X
        BSideHem.Y = BackFinLength
        AddLineBP(BSideWaist, P0)
        FilledRectangleMarking(P0)
        AddLineBP(P0, BSideHem)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        AddLineBP(dpP0, BSideHem)

    End Sub

End Module
