' Draws the lower edge of bodice, dress and skirt pattern pieces into the active CAD drawing and
' works out how far the hem sits from the waist line. GetDressWaistLength picks front and back fin
' lengths and a hem allowance from the garment type, style text, length code and casing flag, and
' the drop-skirt routines call it to place their centre and side hem points. The other routines
' set their own fin length from the settings, then draw dart legs, side seams, hemlines, arcs and
' hem seams through the shared CAD helpers. Front pieces run from centre front at X = 0 and back
' pieces from centre back at X = -gdBodyWidth, with the waist at Y = 0 and hems below it at
' negative Y. Most routines reuse the module-level scratch points and lengths, so each call
' overwrites what the previous one left in them.
Option Strict Off
Option Explicit On

Module modSheathHemlineShapes

    ''' <summary>
    ''' Vertical offset of the front hem from the waist line, negative when the hem lies below the
    ''' waist; set by GetDressWaistLength and reset by each sheath and scarf routine before use.
    ''' </summary>
    Private FrontFinLength As Double
    Private FCenterHem, BCenterHem, SideFrontHem, SideBackHem As modStructures.Point2d
    ''' <summary>
    ''' Only GetDressWaistLength changes these: it zeroes them for half-length styles and lowers
    ''' them for a casing, otherwise they keep whatever value they last had.
    ''' </summary>
    Private SideFrontFinLength, SideBackFinLength As Double
    ''' <summary>
    ''' dpP0-dpP2 are scratch points rebuilt before every line, arc or seam call; their values do
    ''' not carry meaning from one drawing step to the next.
    ''' </summary>
    Private FSideWaist, dpP0, dpP1, dpP2, FLDartPoint, BLDartPoint, FMidHip, BMidHip, FSideHip As modStructures.Point2d
    Private BackFinLength As Double
    Private BArmDepth, UDartPoint, RDartPoint, LDartPoint, DartPoint As modStructures.Point2d
    ''' <summary>
    ''' Depth of the hem seam below the hemline; used by the princess curved routines when drawing
    ''' the hem seam.
    ''' </summary>
    Private HemAllowance As Double
    ''' <summary>
    ''' Scratch length reused for each seam leg and hemline measurement within a routine.
    ''' </summary>
    Private LegLength As Double
    Private CfHem, CbHem, SideHem, FSideHem, SideHip, BSideHem, BSideHip, SideFlare, CenterHip, CenterHem As modStructures.Point2d
    Private FArmDepth, BSideWaist, Int1, Int2, P0, P1, P2, P3, P4, P5, P6, P7 As modStructures.Point2d

    ''' <summary>
    ''' The three ByRef parameters share names with the module fields, so inside this sub those
    ''' names mean the caller's variables; SideFrontFinLength and SideBackFinLength are not
    ''' parameters and always refer to the module fields. Callers in this module pass the module
    ''' fields themselves, so both sets end up updated.
    ''' </summary>
    Friend Sub GetDressWaistLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double, ByRef HemAllowance As Double)
        ' Description:  This subroutine calculates the length of the fin of a dress beyond
        '               the hipline.
        Select Case giGarmentType
            ' Swimwear chooses fin lengths per style text; whatever hem allowance the inner cases
            ' pick is replaced by the seam allowance after the inner Select.
            Case enumGarmentType.Swimwear
                Select Case udtStyleText.UStyle
                    Case "Maillot"
                        ' ULength 2 puts the hem at the raised-waist setting, 1 puts it on the
                        ' waist line, and any other code leaves the hem allowance to the
                        ' assignment after the inner Select.
                        Select Case udtStyle.ULength
                            Case 2
                                FrontFinLength = udtSetting.RaiseWaist
                                BackFinLength = udtSetting.RaiseWaist
                                HemAllowance = udtSetting.SeamAll
                            Case 1
                                FrontFinLength = 0
                                SideFrontFinLength = 0
                                BackFinLength = 0
                                SideBackFinLength = 0
                                HemAllowance = udtSetting.SeamAll
                            Case Else
                                FrontFinLength = 0
                                BackFinLength = 0
                        End Select
                    Case "Bikini"
                        ' Bikini ignores the length code and uses the component flag instead: flag
                        ' 5 puts the hem on the waist line, any other flag uses the raised-waist
                        ' setting.
                        Select Case giComponentFlag
                            Case 5
                                FrontFinLength = 0
                                BackFinLength = 0
                            Case Else
                                FrontFinLength = udtSetting.RaiseWaist
                                BackFinLength = udtSetting.RaiseWaist
                        End Select

                    Case "Tankini"
                        Select Case udtStyle.ULength
                            Case 2
                                FrontFinLength = udtSetting.RaiseWaist
                                BackFinLength = udtSetting.RaiseWaist
                                HemAllowance = udtSetting.SeamAll
                            Case 1
                                FrontFinLength = 0
                                SideFrontFinLength = 0
                                BackFinLength = 0
                                SideBackFinLength = 0
                                HemAllowance = udtSetting.SeamAll
                            Case Else
                                ' Other Tankini lengths move the hem FinLength below the waist,
                                ' hence the negated setting.
                                FrontFinLength = -udtSetting.FinLength
                                BackFinLength = -udtSetting.FinLength
                        End Select
                End Select
                ' Runs for every swimwear style, including an unrecognised style text, so swimwear
                ' always gets the seam allowance as its hem allowance.
                HemAllowance = udtSetting.SeamAll

            ' Hoodie and sweater keep the hem on the waist line and use the full hem width as
            ' allowance.
            Case enumGarmentType.Hoodie   ' Hoodie & Sweater
                FrontFinLength = 0
                BackFinLength = 0
                HemAllowance = udtSetting.HemWidth

            Case Else
                ' The fitting leotard is checked first so it never falls into the Leotard length
                ' rules below.
                If udtStyleText.UStyle = "Fitting Leotard" Then
                    FrontFinLength = 0
                    BackFinLength = 0
                    HemAllowance = 0
                Else
                    If (udtStyleText.UStyle = "Leotard") Or (udtStyleText.UStyle = "Bodysuit") Then
                        Select Case udtStyle.ULength
                            Case 2  ' Full Length
                                FrontFinLength = udtSetting.RaiseWaist
                                BackFinLength = udtSetting.RaiseWaist
                                HemAllowance = udtSetting.SeamAll
                            Case 1  ' Half Length
                                FrontFinLength = 0
                                BackFinLength = 0
                                SideFrontFinLength = 0
                                SideBackFinLength = 0
                                HemAllowance = udtSetting.SeamAll
                            Case Else
                                FrontFinLength = 0
                                BackFinLength = 0
                                HemAllowance = 0
                        End Select
                    ElseIf (udtStyleText.UStyle = "Sports Top") Or (udtStyleText.UStyle = "Sport Bra") Then
                        FrontFinLength = udtSetting.RaiseWaist
                        BackFinLength = udtSetting.RaiseWaist
                        HemAllowance = udtSetting.SeamAll
                    Else
                        Select Case udtStyle.ULength
                            Case 2 ' Full Length
                                FrontFinLength = udtSetting.RaiseWaist
                                BackFinLength = udtSetting.RaiseWaist
                                HemAllowance = udtSetting.SeamAll
                            Case 1 ' Half Length
                                FrontFinLength = 0
                                BackFinLength = 0
                                SideFrontFinLength = 0
                                SideBackFinLength = 0
                                HemAllowance = udtSetting.SeamAll
                            Case Else
                                ' Default longer length: hem FinLength below the waist, e.g.
                                ' FinLength 10 gives -10 for both front and back.
                                FrontFinLength = -udtSetting.FinLength
                                BackFinLength = -udtSetting.FinLength
                                ' A narrow seam allowance is used for sweatshirts, any hem shape
                                ' past Straight, or any hemline treatment; only a plain straight
                                ' untreated hem gets the full hem width.
                                If udtStyleText.UStyle = "Sweatshirt" Then
                                    HemAllowance = udtSetting.SeamAll
                                ElseIf udtStyle.HemShape > enumHemShape.Straight Then
                                    HemAllowance = udtSetting.SeamAll
                                ElseIf udtStyle.HemlineTreatment > 0 Then
                                    HemAllowance = udtSetting.SeamAll
                                Else
                                    HemAllowance = udtSetting.HemWidth
                                End If
                        End Select
                    End If
                End If
        End Select

        ' A casing lowers every fin length by 2 plus the waistband width, after all style cases;
        ' e.g. WaistbandWidth 1.5 turns a front fin of -10 into -13.5 and a side fin of 0 into
        ' -3.5.
        If udtStyle.Casing Then
            FrontFinLength = FrontFinLength - (2 + udtSetting.WaistbandWidth)
            BackFinLength = BackFinLength - (2 + udtSetting.WaistbandWidth)
            SideFrontFinLength = SideFrontFinLength - (2 + udtSetting.WaistbandWidth)
            SideBackFinLength = SideBackFinLength - (2 + udtSetting.WaistbandWidth)
        End If
    End Sub

    ''' <summary>
    ''' Draws the lower half of a front princess sheath with a curved hem: both dart legs (cut off
    ''' at the hem or run to the dart point), the straight hem from centre front to the dart, its
    ''' hem seam, the top third of the side seam, and two arcs that curve the side hem up from the
    ''' dart line to that seam. The fin length here already includes the centre-front extension, and
    ''' FHip sets the side seam X.
    ''' </summary>
    Friend Sub SheathPrincessCurvedHemShapeFront(ByVal DartPoint As modStructures.Point2d, ByVal WaistRightDart As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, ByVal FSideWaist As modStructures.Point2d, ByVal FHip As Double)
        '----------------------------------------------------------------------------------------
        ' Description:  This subroutine calculates the points and draws the design for ________.
        '----------------------------------------------------------------------------------------
        Dim FinAdjust As Double = 0

        FrontFinLength = -(udtSetting.FinLength + udtSetting.CfExtension)
        ' Non-contoured waists push the side hem 0.5 further out from centre front.
        If udtStyle.WaistFit <> enumWaistFit.Contoured Then FinAdjust = 0.5
        ' For a contoured waist the passed hip width is replaced by the side waist distance, so
        ' the side seam drops straight from the side waist.
        If udtStyle.WaistFit = enumWaistFit.Contoured Then FHip = Math.Abs(FSideWaist.X)
        HemAllowance = udtSetting.SeamAll

        '----- Draw Right Front Dart Leg
        LDartPoint.X = DartPoint.X
        ' The lower dart point lies LFDartLength below the waist, directly under the upper dart
        ' point.
        LDartPoint.Y = -udtSetting.LFDartLength
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        ' When the hem is at or above the dart point the dart leg is cut by the hem: e.g.
        ' LFDartLength 7 and a fin of -5 satisfy -5 >= -7, so each leg stops where it crosses the
        ' horizontal hem line P0-P1.
        If (FrontFinLength >= -udtSetting.LFDartLength) Then
            P0.X = 0.0#
            P0.Y = FrontFinLength
            P1.X = -FHip
            P1.Y = FrontFinLength

            modCalculations.FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
            modFunctionCalls.AddLineBP(WaistRightDart, Int1)
        Else
            ' Hem below the dart point: the leg runs to the point, which gets a rectangle marking,
            ' and a vertical line joins the point to the hem.
            modFunctionCalls.AddLineBP(WaistRightDart, LDartPoint)
            modMarkings.FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = FrontFinLength
            modFunctionCalls.AddLineBP(dpP0, LDartPoint)
        End If

        '----- Draw Hemline
        dpP0.X = 0.0#
        dpP0.Y = FrontFinLength
        dpP1.X = LDartPoint.X
        dpP1.Y = FrontFinLength
        ' The straight hemline only spans centre front to the dart; the rest of this hem is the
        ' arcs drawn at the end.
        modMarkings.DrawHemline(dpP0, dpP1)

        '----- Add on Hemline seam
        If udtSetting.SeamAll > 0 Then
            ' The hem seam starts SeamAll beyond the dart X (toward the side, which is negative
            ' X), drops by the hem allowance, then runs back to centre front at that depth.
            dpP0.X = LDartPoint.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = LDartPoint.X - udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            modMarkings.DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = dpP1.X
            dpP0.Y = dpP1.Y
            dpP1.X = 0.0#
            dpP1.Y = FrontFinLength - HemAllowance
            modMarkings.DrawHemlineSeam(dpP0, dpP1)
        End If

        '----- Draw Left Front Dart Leg
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        ' The left leg reuses the same lower dart point and the same hem test, so both legs meet
        ' or end together.
        If (FrontFinLength >= -udtSetting.LFDartLength) Then
            P0.X = 0.0#
            P0.Y = FrontFinLength
            P1.X = -FHip
            P1.Y = FrontFinLength
            modCalculations.FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
            modFunctionCalls.AddLineBP(WaistLeftDart, Int1)
        Else
            modFunctionCalls.AddLineBP(WaistLeftDart, LDartPoint)
            modMarkings.FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = FrontFinLength
            modFunctionCalls.AddLineBP(dpP0, LDartPoint)
        End If
        '----- Draw Right Side Seam Leg
        dpP0.X = FSideWaist.X
        ' The side seam leg runs from the side waist (Y = 0) to the side hem point; only its upper
        ' third is drawn as a straight line, ending at P0.
        dpP0.Y = 0.0#
        dpP1.X = -(FHip + FinAdjust)
        dpP1.Y = FrontFinLength
        LegLength = modCalculations.LINELENGTH(dpP0, dpP1)
        ' P0 is found by giving Locate the hem end, the waist end and a third of the full leg
        ' length.
        modCalculations.Locate(dpP1, dpP0, LegLength / 3.0#, P0)
        modFunctionCalls.AddLineBP(dpP0, P0)

        LegLength = modCalculations.LINELENGTH(dpP1, P0)
        ' P5 is measured on the same leg using half of the remaining hem-to-P0 length; only its Y
        ' is used, as the height of the arc meeting point.
        modCalculations.Locate(dpP1, dpP0, LegLength / 2.0#, P5)
        modCalculations.Locate(P0, dpP0, 0.5, P1)
        modCalculations.LinePt(P0, P1, 0.5, -gdRAngle, P2)

        '----- Draw Hemline
        dpP0.X = 0.0#
        dpP0.Y = FrontFinLength
        dpP1.X = -(FHip + FinAdjust)
        dpP1.Y = FrontFinLength
        LegLength = modCalculations.LINELENGTH(dpP0, dpP1)
        ' P3 and P4 split the hemline from centre front to the side hem into thirds; P3 then takes
        ' the dart X so the curve starts at the dart line.
        modCalculations.Locate(dpP0, dpP1, LegLength / 3.0#, P3)
        modCalculations.Locate(dpP0, dpP1, LegLength / 3.0 * 2, P4)
        P3.X = LDartPoint.X
        dpP2.X = P4.X
        dpP2.Y = P5.Y
        dpP1.X = P3.X - 0.25
        dpP1.Y = FrontFinLength
        ' The first arc goes from the meeting point dpP2 (P4's X at P5's height) to P3, with a
        ' middle point 0.25 short of P3 on the hem line.
        modFunctionCalls.AddArcBP(dpP2, dpP1, P3)
        dpP1.X = P0.X + 0.25
        dpP1.Y = P0.Y
        ' The second arc joins the end of the straight side seam at P0 to dpP2, passing through a
        ' point 0.25 from P0 at the same height.
        modFunctionCalls.AddArcBP(P0, dpP1, dpP2)
    End Sub

    ''' <summary>
    ''' Back counterpart of the front princess curved hem: centre back is at X = -gdBodyWidth and
    ''' the side hem at -(gdBodyWidth - BHip), so offsets toward the side are added rather than
    ''' subtracted. The fin length has no centre-back extension, and the hip width is never replaced
    ''' for contoured waists.
    ''' </summary>
    Friend Sub SheathPrincessCurvedHemShapeBack(ByVal BUDartPoint As modStructures.Point2d, ByVal WaistRightDart As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, ByVal BSideWaist As modStructures.Point2d, ByVal BHip As Double)
        '----------------------------------------------------------------------------------------
        ' Description:  This subroutine calculates the points and draws the design for ________.
        '----------------------------------------------------------------------------------------
        Dim FinAdjust As Double = 0

        BackFinLength = -(udtSetting.FinLength)
        If udtStyle.WaistFit <> enumWaistFit.Contoured Then FinAdjust = 0.5
        HemAllowance = udtSetting.SeamAll

        '----- Draw Left Back Dart Leg
        LDartPoint.X = BUDartPoint.X
        LDartPoint.Y = -udtSetting.LBDartLength
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ' Unlike the front, the comparison is strict, so a hem exactly at the dart point takes the
        ' full-dart branch here.
        If BackFinLength > -udtSetting.LBDartLength Then
            P0.X = -gdBodyWidth
            P0.Y = BackFinLength
            P1.X = -BHip
            P1.Y = BackFinLength
            modCalculations.FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
            modFunctionCalls.AddLineBP(WaistLeftDart, Int1)
        Else
            modFunctionCalls.AddLineBP(WaistLeftDart, LDartPoint)
            modMarkings.FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = BackFinLength
            modFunctionCalls.AddLineBP(dpP0, LDartPoint)
        End If

        '----- Draw Hemline
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = LDartPoint.X
        dpP1.Y = BackFinLength
        modMarkings.DrawHemline(dpP0, dpP1)

        '----- Add on Hemline seam
        If udtSetting.SeamAll > 0 Then
            ' SeamAll is added because the back side lies toward larger X than the dart.
            dpP0.X = LDartPoint.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength
            dpP1.X = LDartPoint.X + udtSetting.SeamAll
            dpP1.Y = BackFinLength - HemAllowance
            modMarkings.DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = dpP1.X
            dpP0.Y = dpP1.Y
            dpP1.X = -gdBodyWidth
            dpP1.Y = BackFinLength - HemAllowance
            modMarkings.DrawHemlineSeam(dpP0, dpP1)
        End If

        '----- Draw Right Back Dart Leg
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        If BackFinLength > -udtSetting.LBDartLength Then
            P0.X = -gdBodyWidth
            P0.Y = BackFinLength
            P1.X = -BHip
            P1.Y = BackFinLength
            modCalculations.FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
            modFunctionCalls.AddLineBP(WaistRightDart, Int1)
        Else
            modFunctionCalls.AddLineBP(WaistRightDart, LDartPoint)
            modMarkings.FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = BackFinLength
            modFunctionCalls.AddLineBP(dpP0, LDartPoint)
        End If
        '----- Draw Right Side Seam Leg
        BSideWaist.X = BSideWaist.X
        ' The side hem point sits BHip in from centre back, e.g. gdBodyWidth 20 and BHip 9 give X
        ' = -11.
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        LegLength = modCalculations.LINELENGTH(BSideWaist, dpP1)
        modCalculations.Locate(dpP1, BSideWaist, LegLength / 3.0#, P0)
        modFunctionCalls.AddLineBP(BSideWaist, P0)

        LegLength = modCalculations.LINELENGTH(dpP1, P0)
        modCalculations.Locate(dpP1, BSideWaist, LegLength / 2.0#, P5)
        modCalculations.Locate(P0, BSideWaist, 0.5, P1)
        modCalculations.LinePt(P0, P1, 0.5, gdRAngle, P2)

        '----- Draw Hemline
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        LegLength = modCalculations.LINELENGTH(dpP0, dpP1)
        ' As on the front, P4 at two thirds of the hem gives the X of the arc meeting point; P3 is
        ' not used on the back.
        modCalculations.Locate(dpP0, dpP1, LegLength / 3, P3)
        modCalculations.Locate(dpP0, dpP1, LegLength / 3.0 * 2, P4)
        dpP2.X = P4.X
        dpP2.Y = P5.Y
        dpP1.X = LDartPoint.X + 0.25
        dpP1.Y = BackFinLength
        dpP0.X = LDartPoint.X
        dpP0.Y = BackFinLength
        ' The back arcs start exactly at the dart foot and end at the top of the side hem; their
        ' middle points are 0.25 along the hem and 0.25 beside P0.
        modFunctionCalls.AddArcBP(dpP0, dpP1, dpP2)
        dpP1.X = P0.X - 0.25
        dpP1.Y = P0.Y
        modFunctionCalls.AddArcBP(P0, dpP1, dpP2)
    End Sub

    ''' <summary>
    ''' Draws the hem end of a three-part front princess skirt (side panel, front side and centre
    ''' front) onto separate layers and colours, and accumulates the total front hem length in
    ''' gdFHemline. All points arrive from the caller; only FCenterHem may be changed here, for the
    ''' SympathyScye neckline.
    ''' </summary>
    Friend Sub SkirtFrontPrincessPanelHemShapes(ByRef CfHem As modStructures.Point2d, ByRef FCenterHem As modStructures.Point2d, ByRef FPanelHem As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef SideWaistRightDart As modStructures.Point2d, ByRef SideWaistLeftDart As modStructures.Point2d, ByRef FLDartPoint As modStructures.Point2d, ByRef SideFLDartPoint As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)

        Dim dblAdjust, LFrontBalancePoint, CbScye As Double
        ' Only CbScye from GetExtensions is used below, as the centre-hem X for the SympathyScye
        ' neckline.
        LFrontBalancePoint = 0

        ' ---- Get the necline Extention to adjust the CF location for the Hemline Length Calculation
        Call modNecklineCalculations.GetExtensions(CbScye, LFrontBalancePoint)

        '----- Draw Right Front Princess Panel Leg
        gActiveCAD.SetLayer(-1, 103)
        gActiveCAD.SetColor(-1, colUSSFront)

        ' Component flags 1 and 3 also draw the upper dart legs from the waist; other flags draw
        ' only the parts from the dart points down.
        Select Case giComponentFlag
            Case 1, 3
                modFunctionCalls.AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                modMarkings.FilledRectangleMarking(SideFLDartPoint)
        End Select

        modFunctionCalls.AddLineBP(FPanelHem, SideFLDartPoint)
        ' A hemline treatment draws the hem as a plain line; otherwise it gets the hemline
        ' marking.
        If udtStyle.HemlineTreatment > 0 Then
            modFunctionCalls.AddLineBP(FSideHem, FPanelHem)
        Else
            modMarkings.DrawHemline(FSideHem, FPanelHem)
        End If
        ' The side panel hem length is carried forward so the total front hem includes all three
        ' pieces.
        dblAdjust = modCalculations.LINELENGTH(FSideHem, FPanelHem)

        '-----Draw Right Front Leg and Hemline Shape
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)

        If (udtStyle.FNeckline = enumNeckline.SympathyScye) Then
            FCenterHem.X = CbScye
            ' FCenterHem is ByRef, so this move to CbScye and the extra FrontHemDepth drop is also
            ' seen by the caller.
            FCenterHem.Y = FCenterHem.Y - udtSetting.FrontHemDepth
        End If

        Select Case giComponentFlag
            Case 1, 3
                modFunctionCalls.AddLineBP(SideWaistRightDart, SideFLDartPoint)
                modFunctionCalls.AddLineBP(WaistLeftDart, FLDartPoint)
                modMarkings.FilledRectangleMarking(FLDartPoint)
                modMarkings.FilledRectangleMarking(SideFLDartPoint)
        End Select

        modFunctionCalls.AddLineBP(FCenterHem, FLDartPoint)
        modFunctionCalls.AddLineBP(FPanelHem, SideFLDartPoint)

        If udtStyle.HemlineTreatment > 0 Then
            modFunctionCalls.AddLineBP(FPanelHem, FCenterHem)
        Else
            modMarkings.DrawHemline(FPanelHem, FCenterHem)
        End If
        ' Running front hem total restarts here from this piece plus the side panel length.
        gdFHemline = modCalculations.LINELENGTH(FPanelHem, FCenterHem) + dblAdjust

        '-----Draw Right Front Leg and Hemline Shape
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        Select Case giComponentFlag
            Case 1, 3
                modFunctionCalls.AddLineBP(WaistRightDart, FLDartPoint)
                modMarkings.FilledRectangleMarking(FLDartPoint)
        End Select

        modFunctionCalls.AddLineBP(FCenterHem, FLDartPoint)
        If udtStyle.HemlineTreatment > 0 Then
            modFunctionCalls.AddLineBP(CfHem, FCenterHem)
        Else
            modMarkings.DrawHemline(CfHem, FCenterHem)
        End If

        ' Example: side panel 4, front side 5, centre piece 3 and gdFHemlineExt 0.5 give
        ' gdFHemline = 12.5.
        gdFHemline = gdFHemline + modCalculations.LINELENGTH(FCenterHem, CfHem) + gdFHemlineExt

        ' ----- Add the hemline seam
        If udtSetting.SeamAll > 0 Then
            ' The extra straight hem seam is drawn only with a seam allowance and the treatment
            ' text "None".
            If udtStyleText.HemlineTreatment = "None" Then modPantLengths.DrawStraightPrincessPanelFrontHemline(CfHem, FCenterHem, FPanelHem, FSideHem)
        End If
    End Sub

    ''' <summary>
    ''' Back version of the princess panel hem: draws the back side panel, back side and centre back
    ''' hem pieces on their own layers and colours and builds gdBHemline from the three hem lengths
    ''' plus gdBHemlineExt. Unlike the front, no neckline extension changes the centre hem point.
    ''' </summary>
    Friend Sub SkirtBackPrincessPanelHemShapes(ByRef CbHem As modStructures.Point2d, ByRef BCenterHem As modStructures.Point2d, ByRef BPanelHem As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef SideWaistRightDart As modStructures.Point2d, ByRef SideWaistLeftDart As modStructures.Point2d, ByRef BLDartPoint As modStructures.Point2d, ByRef SideBLDartPoint As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)

        '-----Draw Right Back Princess Panel Leg
        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBack)

        Select Case giComponentFlag
            Case 1, 3
                modFunctionCalls.AddLineBP(SideBLDartPoint, SideWaistRightDart)
                modMarkings.FilledRectangleMarking(SideBLDartPoint)
        End Select

        modFunctionCalls.AddLineBP(BPanelHem, SideBLDartPoint)

        If udtStyle.HemlineTreatment > 0 Then
            modFunctionCalls.AddLineBP(BSideHem, BPanelHem)
        Else
            modMarkings.DrawHemline(BSideHem, BPanelHem)
        End If
        ' Side panel hem length, added into the back total below.
        Dim BFlare_Adjust As Double = modCalculations.LINELENGTH(BSideHem, BPanelHem)

        '-----Draw Right Back Leg and Hemline Shape
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        Select Case giComponentFlag
            Case 1, 3
                modFunctionCalls.AddLineBP(SideBLDartPoint, SideWaistLeftDart)
                modFunctionCalls.AddLineBP(BLDartPoint, WaistRightDart)
                modMarkings.FilledRectangleMarking(BLDartPoint)
                modMarkings.FilledRectangleMarking(SideBLDartPoint)
        End Select


        modFunctionCalls.AddLineBP(BCenterHem, BLDartPoint)
        modFunctionCalls.AddLineBP(BPanelHem, SideBLDartPoint)
        If udtStyle.HemlineTreatment > 0 Then
            modFunctionCalls.AddLineBP(BPanelHem, BCenterHem)

        Else
            modMarkings.DrawHemline(BPanelHem, BCenterHem)
        End If

        ' The back hem total restarts at each call.
        gdBHemline = modCalculations.LINELENGTH(BPanelHem, BCenterHem) + BFlare_Adjust

        '-----Draw Left Back Leg and Hemline Shape
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        Select Case giComponentFlag
            Case 1, 3
                modFunctionCalls.AddLineBP(BLDartPoint, WaistLeftDart)
                modMarkings.FilledRectangleMarking(BLDartPoint)
        End Select

        modFunctionCalls.AddLineBP(BCenterHem, BLDartPoint)
        If udtStyle.HemlineTreatment > 0 Then
            modFunctionCalls.AddLineBP(CbHem, BCenterHem)
        Else
            modMarkings.DrawHemline(CbHem, BCenterHem)
        End If

        ' Example: 4 + 5 + 3 with gdBHemlineExt 0.5 gives gdBHemline = 12.5.
        gdBHemline = gdBHemline + modCalculations.LINELENGTH(BCenterHem, CbHem) + gdBHemlineExt

        ' ----- Add the hemline seam
        If udtSetting.SeamAll > 0 Then
            ' As on the front, the straight hem seam needs both a seam allowance and the treatment
            ' text "None".
            If udtStyleText.HemlineTreatment = "None" Then modPantLengths.DrawStraightPrincessPanelBackHemline(CbHem, BCenterHem, BPanelHem, BSideHem)
        End If
    End Sub

    ''' <summary>
    ''' Draws a curved front hem toward negative X: a straight run at the centre, two arcs rising
    ''' toward the side, and a line up to the side waist. Example with FinLength 10, CfExtension 1,
    ''' FHip 9 and a non-contoured waist: the line runs (0,-11) to (-3,-11), the first arc ends at
    ''' (-6.03,-8.5), the second passes (-6.75,-8) and ends at (-9.5,-7), and the side seam joins
    ''' (-9.5,-7) to FSideWaist.
    ''' </summary>
    Friend Sub SheathCurvedHemShapeFront(ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
        '----------------------------------------------------------------------------------------
        ' Description:  This subroutine calculates the points and draws the design for ________.
        '----------------------------------------------------------------------------------------
        Dim FinAdjust As Double = 0

        FrontFinLength = (-udtSetting.FinLength)
        If udtStyle.WaistFit <> enumWaistFit.Contoured Then FinAdjust = 0.5

        '----- Draw Centre Front Hemline
        dpP0.X = 0.0#
        ' The centre-front extension lowers only the centre run; the arc points are measured from
        ' the fin length, so the side rises 3 above the unextended hem.
        dpP0.Y = FrontFinLength - udtSetting.CfExtension
        dpP1.X = -(FHip / 3.0#)
        dpP1.Y = FrontFinLength - udtSetting.CfExtension
        modFunctionCalls.AddLineBP(dpP0, dpP1)

        dpP0.X = dpP1.X
        dpP0.Y = dpP1.Y
        ' The first arc's middle point is 0.25 past the end of the straight run, on the same
        ' level.
        dpP1.X = dpP1.X - 0.25
        dpP1.Y = dpP1.Y
        dpP2.X = -(FHip * 0.67)
        dpP2.Y = FrontFinLength + 1.5
        modFunctionCalls.AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = dpP2.X
        dpP0.Y = dpP2.Y
        dpP1.X = -(FHip * 0.75)
        dpP1.Y = FrontFinLength + 2.0#
        dpP2.X = -(FHip + FinAdjust)
        dpP2.Y = FrontFinLength + 3.0#
        modFunctionCalls.AddArcBP(dpP0, dpP1, dpP2)

        dpP1.X = dpP2.X
        dpP1.Y = dpP2.Y
        modFunctionCalls.AddLineBP(FSideWaist, dpP1)
    End Sub

    ''' <summary>
    ''' Back version of the curved hem shape, drawn from centre back at X = -gdBodyWidth toward the
    ''' side at -(gdBodyWidth - BHip - FinAdjust), with the same thirds, 0.67 and 0.75 fractions and
    ''' the same rises of 1.5, 2 and 3.
    ''' </summary>
    Friend Sub SheathCurvedHemShapeBack(ByRef BSideWaist As modStructures.Point2d, ByRef BHip As Double)
        '----------------------------------------------------------------------------------------
        ' Description:  This subroutine calculates the points and draws the design for ________.
        '----------------------------------------------------------------------------------------
        Dim FinAdjust As Double = 0

        ' As on the front, the extension is applied to the centre points only, not to the fin
        ' length itself.
        BackFinLength = -udtSetting.FinLength
        If udtStyle.WaistFit <> enumWaistFit.Contoured Then FinAdjust = 0.5

        '----- Draw Centre Back Hemline
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - udtSetting.CbExtension
        ' Example: gdBodyWidth 20 and BHip 9 put the end of the centre run at X = -17.
        dpP1.X = -(gdBodyWidth - BHip / 3.0#)
        dpP1.Y = BackFinLength - udtSetting.CbExtension
        modFunctionCalls.AddLineBP(dpP0, dpP1)

        dpP0.X = dpP1.X
        dpP0.Y = dpP1.Y
        dpP1.X = -(gdBodyWidth - BHip / 3.0# - 0.25)
        dpP1.Y = dpP1.Y
        dpP2.X = -(gdBodyWidth - BHip * 0.67)
        dpP2.Y = BackFinLength + 1.5
        modFunctionCalls.AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = dpP2.X
        dpP0.Y = dpP2.Y
        dpP1.X = -(gdBodyWidth - BHip * 0.75)
        dpP1.Y = BackFinLength + 2.0#
        dpP2.X = -(gdBodyWidth - (BHip + FinAdjust))
        dpP2.Y = BackFinLength + 3.0#
        modFunctionCalls.AddArcBP(dpP0, dpP1, dpP2)

        dpP1.X = dpP2.X
        dpP1.Y = dpP2.Y
        modFunctionCalls.AddLineBP(BSideWaist, dpP1)
    End Sub

    ''' <summary>
    ''' Mirror of SheathCurvedHemShapeFront toward positive X: same heights and fractions, with X
    ''' values FHip/3, FHip*0.67, FHip*0.75 and FHip + FinAdjust.
    ''' </summary>
    Friend Sub SheathCurvedRightHemShapeFront(ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
        '----------------------------------------------------------------------------------------
        ' Description:  This subroutine calculates the points and draws the design for ________.
        '----------------------------------------------------------------------------------------
        Dim FinAdjust As Double = 0

        FrontFinLength = -(udtSetting.FinLength)
        If udtStyle.WaistFit <> enumWaistFit.Contoured Then FinAdjust = 0.5

        '----- Draw Centre Front Hemline
        dpP0.X = 0.0#
        dpP0.Y = FrontFinLength - udtSetting.CfExtension
        dpP1.X = FHip / 3.0#
        dpP1.Y = FrontFinLength - udtSetting.CfExtension
        modFunctionCalls.AddLineBP(dpP0, dpP1)

        dpP0.X = dpP1.X
        dpP0.Y = dpP1.Y
        dpP1.X = dpP1.X + 0.25
        dpP1.Y = dpP1.Y
        dpP2.X = FHip * 0.67
        dpP2.Y = FrontFinLength + 1.5
        modFunctionCalls.AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = dpP2.X
        dpP0.Y = dpP2.Y
        dpP1.X = FHip * 0.75
        dpP1.Y = FrontFinLength + 2.0#
        dpP2.X = FHip + FinAdjust
        dpP2.Y = FrontFinLength + 3.0#
        modFunctionCalls.AddArcBP(dpP0, dpP1, dpP2)

        dpP1.X = dpP2.X
        dpP1.Y = dpP2.Y
        modFunctionCalls.AddLineBP(FSideWaist, dpP1)
    End Sub

    ''' <summary>
    ''' Mirror of SheathCurvedHemShapeBack: the hem runs from centre back toward more negative X,
    ''' e.g. gdBodyWidth 20 and BHip 9 end the centre run at X = -23.
    ''' </summary>
    Friend Sub SheathCurvedRightHemShapeBack(ByRef BSideWaist As modStructures.Point2d, ByRef BHip As Double)
        '----------------------------------------------------------------------------------------
        ' Description:  This subroutine calculates the points and draws the design for ________.
        '----------------------------------------------------------------------------------------
        Dim FinAdjust As Double = 0

        BackFinLength = -udtSetting.FinLength
        If udtStyle.WaistFit <> enumWaistFit.Contoured Then FinAdjust = 0.5

        '----- Draw Centre Back Hemline
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth + BHip / 3.0#)
        dpP1.Y = BackFinLength - udtSetting.CbExtension
        modFunctionCalls.AddLineBP(dpP0, dpP1)

        dpP0.X = dpP1.X
        dpP0.Y = dpP1.Y
        dpP1.X = -(gdBodyWidth + BHip / 3.0# + 0.25)
        dpP1.Y = dpP1.Y
        dpP2.X = -(gdBodyWidth + BHip * 0.67)
        dpP2.Y = BackFinLength + 1.5
        modFunctionCalls.AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = dpP2.X
        dpP0.Y = dpP2.Y
        dpP1.X = -(gdBodyWidth + BHip * 0.75)
        dpP1.Y = BackFinLength + 2.0#
        dpP2.X = -(gdBodyWidth + (BHip + FinAdjust))
        dpP2.Y = BackFinLength + 3.0#
        modFunctionCalls.AddArcBP(dpP0, dpP1, dpP2)

        dpP1.X = dpP2.X
        dpP1.Y = dpP2.Y
        modFunctionCalls.AddLineBP(BSideWaist, dpP1)
    End Sub

    ''' <summary>
    ''' Places the front drop-skirt hem points after refreshing the module fin lengths through
    ''' GetDressWaistLength.
    ''' </summary>
    Friend Sub CalcFrontDropSkirtHemline(ByRef CfHem As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
        '----------------------------------------------------------------------------------------
        ' Description:  This subroutine calculates the points and draws the design for ________.
        '----------------------------------------------------------------------------------------

        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)

        ' Length codes 0, 1 and 4 put the hem on the waist line; 2 and 3 use the computed front
        ' fin. Any other code leaves both points unchanged.
        Select Case udtStyle.ULength
            Case 0, 1, 4
                CfHem.X = 0.0#
                CfHem.Y = 0.0#
                ' The side hem stays directly under the side hip point.
                FSideHem.X = FSideHip.X
                FSideHem.Y = 0.0#
            Case 2, 3
                CfHem.X = 0.0#
                CfHem.Y = FrontFinLength
                FSideHem.X = FSideHip.X
                FSideHem.Y = FrontFinLength
        End Select
    End Sub

    ''' <summary>
    ''' Back version of the drop skirt hem. Codes 0, 1 and 4 place the hem at Y = 0, as on the
    ''' front.
    ''' </summary>
    Friend Sub CalcBackDropSkirtHemline(ByRef CbHem As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)
        '----------------------------------------------------------------------------------------
        ' Description:  This subroutine calculates the points and draws the design for ________.
        '----------------------------------------------------------------------------------------

        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)

        ' The back uses BackFinLength for codes 2 and 3, with centre back at -gdBodyWidth; other
        ' codes outside this list leave the points unchanged.
        Select Case udtStyle.ULength
            Case 0, 1, 4
                CbHem.X = -gdBodyWidth
                CbHem.Y = 0.0#
                BSideHem.X = BSideHip.X
                BSideHem.Y = 0.0#
            Case 2, 3
                CbHem.X = -gdBodyWidth
                CbHem.Y = BackFinLength
                BSideHem.X = BSideHip.X
                BSideHem.Y = BackFinLength
        End Select
    End Sub

    ''' <summary>
    ''' Draws two parallel casing lines across the front, centred 2 below the waist and spaced
    ''' waistband width plus 0.25 apart; e.g. width 1 gives Y = -2.625 and -1.375. giFBodySide 1
    ''' draws them toward positive X, any other value toward negative X.
    ''' </summary>
    Friend Sub DrawFrontWaistCasing(ByVal FChest As Double)

        Select Case giFBodySide
            Case 1
                dpP0.X = 0.0
                dpP0.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
                dpP1.X = FChest
                dpP1.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
                DrawMarkings(dpP0, dpP1)
                dpP0.X = 0.0
                dpP0.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
                dpP1.X = FChest
                dpP1.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
                DrawMarkings(dpP0, dpP1)
            Case Else
                dpP0.X = 0.0
                dpP0.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
                dpP1.X = -FChest
                dpP1.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
                DrawMarkings(dpP0, dpP1)
                dpP0.X = 0.0
                dpP0.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
                dpP1.X = -FChest
                dpP1.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
                DrawMarkings(dpP0, dpP1)
        End Select
    End Sub

    ''' <summary>
    ''' Back casing lines at the same heights as the front, starting at centre back; giBBodySide 1
    ''' runs them toward more negative X, any other value toward the side at -(gdBodyWidth -
    ''' BChest).
    ''' </summary>
    Friend Sub DrawBackWaistCasing(ByVal BChest As Double)

        Select Case giBBodySide
            Case 1
                dpP0.X = -gdBodyWidth
                dpP0.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
                dpP1.X = -(gdBodyWidth + BChest)
                dpP1.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
                DrawMarkings(dpP0, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
                dpP1.X = -(gdBodyWidth + BChest)
                dpP1.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
                DrawMarkings(dpP0, dpP1)
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
                dpP1.X = -(gdBodyWidth - BChest)
                dpP1.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
                DrawMarkings(dpP0, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
                dpP1.X = -(gdBodyWidth - BChest)
                dpP1.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
                DrawMarkings(dpP0, dpP1)
        End Select
    End Sub

    ''' <summary>
    ''' Draws a front scarf hem: a slanted line from the side waist, a vertical drop to the hem
    ''' level, and the hem back to centre front. The local P0 hides the module field of the same
    ''' name.
    ''' </summary>
    Friend Sub ScarfHemFront(ByVal FSideWaist As modStructures.Point2d)

        Dim P0 As modStructures.Point2d

        FrontFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll


        '----- Calculate the point for the scarf hem
        P0.X = -(udtMeas.HipCir / 2.0)
        ' The aim point lies half the hip circumference out from centre front and 0.67 of the way
        ' down to the hem.
        P0.Y = FrontFinLength * 0.67
        ' P0 is passed as both target and result, so it is replaced by the point FinLength along
        ' the line from the side waist toward that aim point.
        modCalculations.Locate(FSideWaist, P0, CDbl(udtSetting.FinLength), P0)
        ' FSideHem is the module field, set straight under the new P0 at the hem level; the
        ' marking then flags P0.
        FSideHem.X = P0.X
        FSideHem.Y = FrontFinLength
        modFunctionCalls.AddLineBP(FSideWaist, P0)
        modFunctionCalls.AddLineBP(P0, FSideHem)
        modMarkings.FilledRectangleMarking(P0)
        dpP0.X = 0.0
        dpP0.Y = FrontFinLength
        modFunctionCalls.AddLineBP(dpP0, FSideHem)
    End Sub

    ''' <summary>
    ''' Back scarf hem, mirrored from centre back at -gdBodyWidth. BackFinLength here is a local, so
    ''' the module BackFinLength is left unchanged, while the module BSideHem is set.
    ''' </summary>
    Friend Sub ScarfHemBack(ByVal BSideWaist As modStructures.Point2d)

        Dim P0 As modStructures.Point2d

        Dim BackFinLength As Double = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll

        '----- Calculate the point for the scarf hem
        P0.X = -(gdBodyWidth - udtMeas.HipCir / 2.0)
        P0.Y = BackFinLength * 0.67
        modCalculations.Locate(BSideWaist, P0, CDbl(udtSetting.FinLength), P0)
        BSideHem.X = P0.X
        BSideHem.Y = BackFinLength
        modFunctionCalls.AddLineBP(BSideWaist, P0)
        modMarkings.FilledRectangleMarking(P0)
        modFunctionCalls.AddLineBP(P0, BSideHem)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        modFunctionCalls.AddLineBP(dpP0, BSideHem)
    End Sub

End Module
