' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modCalcSheathHemlineInt

    Friend Sub GetFrontDartPointHemInt(WaistRightDart As Point2d, FLDartPoint As Point2d, CfHem As Point2d, FSideHem As Point2d, ByRef FDartPtInt As Point2d)
        ' The flag starts False, so a waist style other than 1, 2 or 3 leaves it False and
        ' FDartPtInt unchanged.
        gbFDartHemInt = False

        Select Case udtStyle.FWaistStyle
            Case 1 'full straight
                'if dart point y is less than CfHem, CF is longer than dart
                If FLDartPoint.Y < CfHem.Y Then gbFDartHemInt = True
            Case 2, 3
                'calculate dart to hem interesect
                FindInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPtInt)
                ' The dart meets the hem only if the intersection lies within the dart length
                ' below the waist. For example, with LFDartLength 4, an intersection at Y -3
                ' passes and one at Y -5 does not.
                If FDartPtInt.Y > -udtSetting.LFDartLength Then gbFDartHemInt = True
        End Select

    End Sub

    'to find points for side hemline
    Friend Sub CalcFrontSideHemInt(FSideWaist As Point2d, FSideHip As Point2d, ByRef FSideHem As Point2d)
        Dim FSideDrop As Double

        If giGarmentType = 3 And udtStyle.ULength = 3 And udtStyleText.LStyle = "Yoked" Then
            FSideDrop = udtSetting.FYokeDepth
        Else
            Dim none As Double = 0
            ' Only the third value is used here as the front side drop.
            GetSkirtFinLength(none, none, FSideDrop, none, 0)
        End If

        Dim pt2 As Point2d
        pt2.X = FSideHip.X
        ' Same X, 0.25 higher in Y, so pt2 and the hip point lie on a vertical line.
        pt2.Y = FSideHip.Y + 0.25
        ' Abs keeps the arc length positive whatever the sign of the drop.
        modFunctionCalls.LocatePtArc(FSideWaist, pt2, FSideHip, Math.Abs(FSideDrop), FSideHem)

    End Sub

    Friend Sub GetBackDartPointHemInt(WaistLeftDart As Point2d, BLDartPoint As Point2d, CbHem As Point2d, BSideHem As Point2d, ByRef BDartPtInt As Point2d)
        gbBDartHemInt = False

        Select Case udtStyle.BWaistStyle
            Case 1
                If BLDartPoint.Y < CbHem.Y Then gbBDartHemInt = True
            Case 2, 3
                FindInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, BDartPtInt)
                If BDartPtInt.Y > -udtSetting.LBDartLength Then gbBDartHemInt = True
        End Select

    End Sub

    'to find points for back side hemline
    Friend Sub CalcBackSideHemInt(BSideWaist As Point2d, BSideHip As Point2d, ByRef BSideHem As Point2d)
        Dim BSideDrop As Double
        If giGarmentType = 3 And udtStyle.ULength = 3 And udtStyleText.LStyle = "Yoked" Then
            BSideDrop = udtSetting.FYokeDepth
        Else
            Dim none As Double = 0
            GetSkirtFinLength(none, none, none, BSideDrop, 0)
        End If

        Dim pt2 As Point2d
        pt2.X = BSideHip.X
        pt2.Y = BSideHip.Y + 0.25
        LocatePtArc(BSideWaist, pt2, BSideHip, Math.Abs(BSideDrop), BSideHem)
    End Sub

    'to find points for CF hemline
    Friend Sub CalcFrontDartHemInt(CfHem As Point2d, FSideWaist As Point2d, FSideHip As Point2d, FSideHem As Point2d,
                                   WaistRightDart As Point2d, WaistLeftDart As Point2d, FLDartPoint As Point2d)
        CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)

        Select Case udtStyle.FWaistStyle
            Case 1
                If gbFDartHemInt Then
                    FindInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, gdpRightDartInt1)
                    FindInt(WaistLeftDart, FLDartPoint, CfHem, FSideHem, gdpLeftDartInt1)
                    ' Full straight style puts both dart legs on the CF hem level, whatever Y
                    ' FindInt returned.
                    gdpRightDartInt1.Y = CfHem.Y
                    gdpLeftDartInt1.Y = CfHem.Y
                End If
            Case 2, 3
                FindInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, gdpRightDartInt1)
                FindInt(WaistLeftDart, FLDartPoint, CfHem, FSideHem, gdpLeftDartInt1)
                ' Both dart legs end at the same Y so the hem runs level across the dart.
                gdpLeftDartInt1.Y = gdpRightDartInt1.Y
        End Select

    End Sub

End Module
