' Draws sheath skirt pattern pieces into the active CAD drawing: a flared back with an action
' pleat, a side-princess flared front, an X-dart front, and straight front and back pieces with a
' side placket. Each routine reads measurements from udtSetting and style choices from udtStyle
' and works on shared module-level points such as CbHem, CfHem, BSideHem, FSideHem, dpP0 and dpP1,
' so callers must expect those globals to be overwritten. Depths such as HipDepth and FinLength
' are stored as negative Y, so moving a point down subtracts from Y. The flared routines leave
' total hemline lengths in gdBHemline and gdFHemline. The first three routines report exceptions
' through GeneralError with their method name; the two placket routines have no handler.
Option Strict Off
Option Explicit On

Imports System.Math

Partial Module modSheathSkirts

    'Sheath skirts variables
    

    Friend Sub SheathActionPanelFlaredSkirtBack(ByVal MidBSideWaist As modStructures.Point2d, ByVal BSideWaist As modStructures.Point2d, ByVal BHip As Double)
        ' Builds the back panel in two stages: the hip and centre hem points are set first, then
        ' the sideseam is swung out by HemFlare, the curved hemline is drawn to the centre line,
        ' and the summed length is left in gdBHemline.
        Try
            '**********************************************************************
            'Name:          SheathActionPanelFlaredSkirtBack
            'Inputs:        MidBSideWaist, BSideWaist, BHip
            'Returns:       None
            'Description:   Draws the  flared skirt back pattern for sheath skirts with action pleats
            'Asumptions:    That the correct machine and thread are selected from the frmThreadSelection
            'Creation Date: August 16, 2011
            'Revision Date: November 28, 2011
            '               September 20, 2012 Check to see if CbExtension = 0 modified.
            '               Oct 24, 2012 remove css info txt file
            '               April 9, 2013 update hemline tag on/off
            '                  Jan 24, 2015  Removed Call ASM File - not needed
            '              Jan 23, 2013      Added saddle over finished hemline
            '              September 3, 2015
            'Notes:
            '**********************************************************************

            'Calculate the hem length
            Call modCalcSkirtLengths.CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

            'Calculate the length of the fin
            BackFinLength = -udtSetting.FinLength

            ' Side hip sits BHip in from the body width; for example, gdBodyWidth 20 and BHip 10
            ' give X = -10.
            BSideHip.X = -(gdBodyWidth - BHip)
            ' Negative Y places the hip HipDepth below the waist line.
            BSideHip.Y = -udtSetting.HipDepth

            'Back Center Hem and Leg Draw
            BCenterHem.X = MidBSideWaist.X
            ' The centre hem takes its Y from CbHem as the first hemline calculation left it.
            BCenterHem.Y = CbHem.Y

            ' Layer 8 receives the construction lines drawn before the switch to layer 2.
            Call GetLayer(iLayerNum, colLayerColor, 8)

            ' Runs the hemline calculation again, now with BSideHip set from BHip and HipDepth
            ' rather than its earlier value.
            Call modCalcSkirtLengths.CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

            '**********************************************************************
            ' HemAll changes for Flared skirt with Action Pleat - 11/28/2011
            '**********************************************************************

            BackFinLength = BackFinLength - udtSetting.CbExtension

            ' dpP1 lies straight below the side waist at hem depth, so the flare angle is measured
            ' from a vertical sideseam.
            dpP1.X = BSideWaist.X
            dpP1.Y = BCenterHem.Y

            ' dAngle is the angle INCHtoRAD returns for spreading the hem by HemFlare over the leg
            ' from BSideWaist to dpP1.
            dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare)
            AddLineBP(MidBSideWaist, BCenterHem)

            'Draw Skirt Back Sideseam 
            LegLength = LINELENGTH(BSideHem, BSideWaist)
            ' BSideHem is passed as both direction and output, so it is replaced by the point
            ' LinePt computes from the original leg length and dAngle.
            LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
            ' The sideseam is drawn only when waist and hem differ in Y; a zero-height seam adds
            ' no line.
            If Not (BSideWaist.Y = BSideHem.Y) Then
                AddLineBP(BSideWaist, BSideHem)
            End If

            ' Middle point for the hem curve: 3 units right of the centre hem at the extended fin
            ' depth, e.g. FinLength 24 with CbExtension 1 puts it at Y = -25.
            dpP1.X = BCenterHem.X + 3
            dpP1.Y = BackFinLength

            ' With a hemline treatment a plain three-point arc is used; otherwise DrawHemlineCurve
            ' draws the shaped curve through the same points.
            If udtStyle.HemlineTreatment > 0 Then
                Call AddArcBP(BSideHem, dpP1, BCenterHem)
            Else
                DrawHemlineCurve(BSideHem, dpP1, BCenterHem)
            End If

            ' LegLength is reused here to hold the hem curve length, which feeds gdBHemline below.
            LegLength = LENGTHOFARC(BSideHem, dpP1, BCenterHem)
            ' Layer 2 holds the finished outline drawn after this point.
            Call GetLayer(iLayerNum, colLayerColor, 2)

            ' Draw the hemline
            AddLineBP(MidBSideWaist, BCenterHem)
            ' A treated hem gets a plain line from CbHem to the centre hem; otherwise DrawHemline
            ' draws the hemline style between them.
            If udtStyle.HemlineTreatment > 0 Then
                AddLineBP(CbHem, BCenterHem)
            Else
                Call DrawHemline(CbHem, BCenterHem)
            End If

            'Set Global Variables
            gdBHemline = LINELENGTH(CbHem, BCenterHem) + LegLength + gdBHemlineExt

            ' The hemline allowance is added only when a seam allowance exists and no hemline
            ' treatment is chosen, matching the DrawHemlineCurve case above.
            If (udtSetting.SeamAll > 0# And udtStyle.HemlineTreatment = 0) Then
                 Call DrawFlaredActionPleatBackHemline(CbHem, BCenterHem, BSideWaist, BSideHem)
            End If

            ' Lab coat style adds two circle markings on the sideseam, and only when FinLength
            ' exceeds 7.
            If udtStyleText.UStyle = "Lab Coat" Then

                Select Case udtStyle.WaistFit

                    ' For a firm waist the markings are measured from a point first located
                    ' BSideWaist.Y along the sideseam, then 1 and 6 units beyond it toward the
                    ' hem.
                    Case enumWaistFit.FirmWaistFit

                        If udtSetting.FinLength > 7 Then
                            Call Locate(BSideWaist, BSideHem, BSideWaist.Y, dpP0)
                            Call Locate(dpP0, BSideHem, 1, P0)
                            Call Locate(dpP0, BSideHem, 6, P1)
                            Call CircleMarking(P0)
                            Call CircleMarking(P1)
                        End If

                    Case Else

                        ' Other waist fits place the two markings 1 and 6 units down the sideseam
                        ' directly from the side waist.
                        If udtSetting.FinLength > 7 Then
                            Call Locate(BSideWaist, BSideHem, 1, P0)
                            Call Locate(BSideWaist, BSideHem, 6, P1)
                            Call CircleMarking(P0)
                            Call CircleMarking(P1)
                        End If

                End Select

            End If


        Catch ex As Exception
            ' Errors are logged with this method's name and not rethrown, so any lines already
            ' added stay in the drawing.
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the side-princess front in four cases chosen by FlareDepth against HipDepth (zero,
    ''' shallower, equal, deeper); each case draws the side seam tilted by -dAngle and the princess
    ''' line tilted by +dAngle, both using a third of HemFlare, and all cases end with the shared
    ''' hem arc.
    ''' </summary>
    Friend Sub SheathSidePrincessFlaredSkirtFront(ByRef DartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
        '**********************************************************************
        'Name:          SheathSidePrincessFlaredSkirtFront
        'Inputs:        DartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip
        'Returns:       None
        'Description:   Draws the Side Princess flared skirt front for sheath skirts
        'Creation Date: July 14, 2011
        'Revision Date: November 28, 2011
        '               Oct 24, 2012 remove css info txt file
        'Notes:         Shaping of pattern has been moved to another module
        '**********************************************************************

        Dim FlareHem As modStructures.Point2d
        Dim FlareWaist As modStructures.Point2d

        ' Local flare points start as new structures so each branch sets only the coordinates it
        ' uses.
        FlareHem = New modStructures.Point2d
        FlareWaist = New modStructures.Point2d

        Try
            ' Fin Length
            FrontFinLength = -udtSetting.FinLength
            ' SideFrontFinLength keeps the depth before CfExtension is subtracted, so FSideHem
            ' stays at the unextended fin depth.
            SideFrontFinLength = FrontFinLength

            'Draw Side Princess Dart (W-shaped dart)
            FLDartPoint.X = DartPoint.X
            ' The dart point sits LFDartLength below the waist on the dart's X line.
            FLDartPoint.Y = -udtSetting.LFDartLength

            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth

            FSideHem.X = -FHip
            FSideHem.Y = SideFrontFinLength

            Call GetLayer(iLayerNum, colLayerColor, 7)

            Call modCalcSkirtLengths.CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)  ' Recalculate the Front without the side dart

            ' The front fin line keeps the fractional extension: FinLength 24 with CfExtension
            ' 1.5 gives -25.5, while SideFrontFinLength and FSideHem keep -24.
            FrontFinLength = FrontFinLength - udtSetting.CfExtension

            ' The princess panel hem starts under the dart point at the extended fin depth.
            SideFrontHem.X = FLDartPoint.X
            SideFrontHem.Y = FrontFinLength
            ' Check to see if hemline  is below the primary dart
            ' if so shorten the primary dart by 1/2 inch
            If SideFrontHem.Y >= FLDartPoint.Y Then
                ' Y is negative, so adding 0.5 raises the dart point: fin at -4 with dart at -5
                ' meets the test and the dart becomes -4.5.
                FLDartPoint.Y = FLDartPoint.Y + 0.5
            End If
            'No Flare
            If udtSetting.FlareDepth = 0 Then
                ' Without flare, the princess line starts at the dart point and the side seam
                ' pivots from the unchanged side waist.
                FlareHem.X = FLDartPoint.X
                FlareHem.Y = FLDartPoint.Y

                FlareWaist.X = FSideWaist.X
                FlareWaist.Y = FSideWaist.Y

                dpP1.X = FSideWaist.X
                dpP1.Y = SideFrontHem.Y

                ' Both front lines spread by a third of HemFlare, less than the back, which uses
                ' the full value.
                dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 3)
                AddLineBP(WaistLeftDart, FLDartPoint)
                Call FilledRectangleMarking(FLDartPoint)

                LegLength = LINELENGTH(FSideHem, FSideWaist)
                ' The minus sign swings the side seam outward, opposite to the princess line swung
                ' by +dAngle below.
                LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
                AddLineBP(FSideWaist, FSideHem)

                LegLength = LINELENGTH(FlareHem, SideFrontHem)
                LinePt(FlareHem, SideFrontHem, LegLength, dAngle, SideFrontHem)
                AddLineBP(FlareHem, SideFrontHem)

                'Partial Flare less than the Hipdepth
            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then

                FlareHem.X = FLDartPoint.X
                FlareHem.Y = FLDartPoint.Y

                ' An arc middle point 0.25 above the hip bends the waist-to-hip curve slightly.
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25

                ' FlareWaist is found FlareDepth along the waist-to-hip arc, so flaring starts
                ' partway down the hip curve.
                Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, FlareWaist)

                dpP1.X = FlareWaist.X
                dpP1.Y = FlareWaist.Y + 0.25
                ' Only the part of the hip curve above FlareWaist is drawn; the flared leg
                ' continues from there.
                Call AddArcBP(FSideWaist, dpP1, FlareWaist)

                dpP1.X = FlareWaist.X
                dpP1.Y = SideFrontHem.Y

                dAngle = INCHtoRAD(FlareWaist, dpP1, udtSetting.HemFlare / 3)

                LegLength = LINELENGTH(FlareWaist, dpP1)
                LinePt(FlareWaist, dpP1, LegLength, -dAngle, FSideHem)
                AddLineBP(FlareWaist, FSideHem)

                'Front Flare less than thye dart
                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    FlareHem.X = FLDartPoint.X
                    FlareHem.Y = FLDartPoint.Y
                    LegLength = LINELENGTH(FlareHem, SideFrontHem)
                    LinePt(FlareHem, SideFrontHem, LegLength, dAngle, SideFrontHem)

                    ' The Bill B-2904 does not have a front princess dart.
                    ' We will use a W dart on the side front panel as the back princess dart
                    Select Case giGarmentType
                        ' Garment type 3 draws no waist-to-dart line.
                        Case 3
                        Case Else
                            AddLineBP(WaistLeftDart, FLDartPoint)
                    End Select
                    AddLineBP(FlareHem, SideFrontHem)
                    Call FilledRectangleMarking(FLDartPoint)
                Else 'Front Flare deeper than the dart
                    FlareHem.X = FLDartPoint.X
                    FlareHem.Y = FLDartPoint.Y
                    LegLength = LINELENGTH(FlareHem, SideFrontHem)
                    LinePt(FlareHem, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    Select Case giGarmentType
                        Case 3
                        Case Else  ' Bill B-2904 - See comment above.
                            AddLineBP(WaistLeftDart, FLDartPoint)
                    End Select
                    AddLineBP(FlareHem, SideFrontHem)
                    Call FilledRectangleMarking(FLDartPoint)
                End If
                'Front Flare equal to Hip Depth "L" dart
            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                'The princess line is the primary dart
                FlareHem.X = FLDartPoint.X
                FlareHem.Y = -udtSetting.LFDartLength
                FlareWaist.X = FSideHip.X
                FlareWaist.Y = FSideHip.Y

                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25

                Call AddArcBP(FSideWaist, dpP1, FSideHip)
                dpP1.X = FlareWaist.X
                dpP1.Y = SideFrontHem.Y

                dAngle = INCHtoRAD(FlareWaist, dpP1, udtSetting.HemFlare / 3)

                LegLength = LINELENGTH(FlareWaist, dpP1)
                LinePt(FlareWaist, dpP1, LegLength, -dAngle, FSideHem)
                AddLineBP(FlareWaist, FSideHem)
                'The flare is less than the princess dart
                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    ' The princess line runs straight from the dart point down to hip level, then
                    ' flares from there to the hem.
                    FlareHem.Y = FSideHip.Y
                    LegLength = LINELENGTH(FlareHem, SideFrontHem)
                    LinePt(FlareHem, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    AddLineBP(WaistLeftDart, FLDartPoint)
                    AddLineBP(FLDartPoint, FlareHem)
                    AddLineBP(FlareHem, SideFrontHem)
                    Call FilledRectangleMarking(FLDartPoint)
                Else 'The flare is deeper than the princess dart
                    ' Here the princess line flares directly from the dart point.
                    FlareHem.Y = FLDartPoint.Y
                    LegLength = LINELENGTH(FlareHem, SideFrontHem)
                    LinePt(FlareHem, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    AddLineBP(WaistLeftDart, FLDartPoint)
                    AddLineBP(FlareHem, SideFrontHem)
                    Call FilledRectangleMarking(FLDartPoint)
                End If
                'Flare deeper than the hipdepth or equal to the front hemline
            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25

                Call AddArcBP(FSideWaist, dpP1, FSideHip)
                ' FlareWaist lies FlareDepth minus HipDepth below the hip along the side seam;
                ' FlareDepth 12 and HipDepth 8 put it 4 below the hip.
                Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FlareWaist)
                AddLineBP(FSideHip, FlareWaist)
                dpP1.X = FlareWaist.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(FlareWaist, dpP1, udtSetting.HemFlare / 3)

                LegLength = LINELENGTH(FlareWaist, dpP1)
                LinePt(FlareWaist, dpP1, LegLength, -dAngle, FSideHem)
                AddLineBP(FlareWaist, FSideHem)
                AddLineBP(WaistLeftDart, FLDartPoint)
                Call FilledRectangleMarking(FLDartPoint)
                FlareHem.X = FLDartPoint.X
                ' The princess line drops straight to FlareWaist level before flaring, keeping
                ' both seams flaring from the same depth.
                FlareHem.Y = FlareWaist.Y
                AddLineBP(FLDartPoint, FlareHem)
                LegLength = LINELENGTH(FlareHem, SideFrontHem)
                LinePt(FlareHem, SideFrontHem, LegLength, dAngle, SideFrontHem)
                AddLineBP(FlareHem, SideFrontHem)

            End If

            ' Draw the Hemline and Finline
            dpP1.X = SideFrontHem.X - 3
            dpP1.Y = FrontFinLength

            AddArcBP(FSideHem, dpP1, SideFrontHem)
            ' The total front hemline adds the arc length to gdHemLength and the back extension
            ' gdBHemlineExt.
            gdFHemline = LENGTHOFARC(SideFrontHem, dpP1, FSideHem) + gdHemLength + gdBHemlineExt

        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    Friend Sub SheathXDartSkirtFront(ByVal UFSideWaist As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, ByVal FHip As Double)

        Try

            ' Layer 1 receives all lines added by this routine.
            Call GetLayer(iLayerNum, colLayerColor, 1)

            ' The hemline is calculated before FSideHip is reset below, so it uses the incoming
            ' FSideHip.
            Call modCalcSkirtLengths.CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)  'Recalculate the front without the side dart

            ' The X dart itself is drawn by DrawSheathSkirtXDart before the side seam is added.
            Call DrawSheathSkirtXDart()

            ' Side hip is placed FHip in and HipDepth down, e.g. FHip 9 and HipDepth 8 give (-9,
            ' -8).
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25


            ' Marks the hip point, then draws the straight side seam from hip to hem.
            Call FilledRectangleMarking(FSideHip)
            AddLineBP(FSideHip, FSideHem)

            ' The hem shape is drawn between the centre front hem and the side hem.
            Call SkirtFrontHemShapes(CfHem, FSideHem)

        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a straight front with a side placket strip beside the side seam, its fold marking and
    ''' hemline, then the hem shape and an optional kick pleat.
    ''' </summary>
    Friend Sub SheathStraightSkirtFrontForSidePlacket(ByVal FSideWaist As modStructures.Point2d, ByVal FHip As Double,
                                         ByVal iLayerNum As Integer, ByVal colLayerColor As System.Drawing.Color)
        '**********************************************************************
        'Name:        SheathStraightSkirtFrontForSidePlacket()
        'Inputs:          FSideWaist, FHip,  iLayerNum, colLayerColor
        'Returns:         None
        'Description:     Draws the straight front on sheath skirt for a side placket
        'Creation Date:   September 7, 2015
        'Revision Date:   
        'Requirements:
        'Asumptions:      All variables needed to draw the component are going to be passed
        'Notes:
        '**********************************************************************
        Dim FMarkPoint0 As modStructures.Point2d
        Dim FMarkPoint1 As modStructures.Point2d
        Dim FDrapePoint0 As modStructures.Point2d
        Dim FDrapePoint1 As modStructures.Point2d
        Dim FDrapePoint As modStructures.Point2d
        Dim PanelLength As Double = 0
        Dim PanelLength2 As Double = 0
        Dim SeamWidth As Double = 0

        ' Ball hem shapes lower the side hem: FrontHemDepth 2 drops SsBall by 2 and P5Ball by 1.
        Select Case udtStyle.HemShape
            Case enumHemShape.SsBall
                FSideHem.Y = FSideHem.Y - udtSetting.FrontHemDepth
            Case enumHemShape.P5Ball
                FSideHem.Y = FSideHem.Y - udtSetting.FrontHemDepth / 2
        End Select

        ' A hemline treatment, CfExtension, tummy adjustment or any hem shape other than 1 uses
        ' SeamAll for the hem allowance; otherwise HemWidth is used.
        If udtStyle.HemlineTreatment > 0 Or udtSetting.CfExtension <> 0 Or (udtSetting.TummyAdj > 0) Or udtStyle.HemShape <> 1 Then
            SeamWidth = udtSetting.SeamAll
        Else
            SeamWidth = udtSetting.HemWidth
        End If
        ' Placket width is two button widths plus 0.375 plus SeamAll, e.g. ButtonWidth 1 and
        ' SeamAll 0.625 give 3.
        PanelLength2 = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll

        'Recalculate the Front to include the HemAll 
        Call modCalcSkirtLengths.CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

        ' The hip point is set after the hemline calculation, so that calculation sees the
        ' previous FSideHip.
        FSideHip.X = FSideWaist.X
        FSideHip.Y = -udtSetting.HipDepth

        ' Set the Fpanel Variables
        FDrapePoint.X = FSideHip.X
        FDrapePoint.Y = FSideWaist.Y
        ' The placket line sits PanelLength2 left of the side hem, running from waist level down.
        FDrapePoint0.X = FSideHem.X - PanelLength2
        FDrapePoint0.Y = FDrapePoint.Y
        ' Incorporates the Hem Depth

        FDrapePoint1.X = FDrapePoint0.X
        FDrapePoint1.Y = FSideHem.Y
        ' The placket bottom gets the ball-shape drop again, taken from FSideHem as it stands
        ' after the hemline calculation.
        If udtStyle.HemShape = enumHemShape.SsBall Then
            FDrapePoint1.Y = FSideHem.Y - udtSetting.FrontHemDepth
        End If
        If udtStyle.HemShape = enumHemShape.P5Ball Then
            FDrapePoint1.Y = FSideHem.Y - udtSetting.FrontHemDepth / 2
        End If
        ' Layer and colour come from the parameters and are set directly on the CAD object rather
        ' than through GetLayer.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, colLayerColor)

        Call DrawMarkings(FSideWaist, FSideHem)
        AddLineBP(FDrapePoint0, FDrapePoint1)

        ' The fold marking runs halfway across the placket, e.g. 1.5 for a placket width of 3.
        FMarkPoint0.X = FSideHem.X - PanelLength2 / 2
        FMarkPoint0.Y = FDrapePoint0.Y
        FMarkPoint1.X = FMarkPoint0.X
        FMarkPoint1.Y = FDrapePoint1.Y

        Call DrawMarkings(FMarkPoint0, FMarkPoint1)
        '****************************************************************************
        ' Hemline
        dpP0.X = FSideHem.X
        dpP0.Y = FDrapePoint1.Y
        ' The styled hemline is used only for an untreated SsHH1 hem with no centre front
        ' extension; other cases get a plain line.
        If (udtStyle.HemlineTreatment = 0 And udtStyle.HemShape = enumHemShape.SsHH1 And udtSetting.CfExtension = 0) Then
            Call DrawHemline(FDrapePoint1, dpP0)
        Else
            AddLineBP(FDrapePoint1, dpP0)
        End If

        Select Case udtStyle.HemlineTreatment
            Case enumHemlineTreatment.Standard
                ' The allowance is drawn as a vertical line SeamAll left of the placket, SeamWidth
                ' deep, then a horizontal line back to the side hem X.
                If (udtSetting.SeamAll > 0# And udtStyle.HemShape = enumHemShape.SsHH1) Then
                    dpP0.X = FDrapePoint1.X - udtSetting.SeamAll
                    dpP0.Y = FDrapePoint1.Y
                    dpP1.X = dpP0.X
                    dpP1.Y = FDrapePoint1.Y - SeamWidth
                    Call DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FSideHem.X
                    dpP0.Y = FSideHem.Y - SeamWidth
                    dpP1.X = FDrapePoint1.X - udtSetting.SeamAll
                    dpP1.Y = dpP0.Y
                    Call DrawHemlineSeam(dpP0, dpP1)

                End If
        End Select

        ' Draw the Hem Shape
        Call SkirtFrontHemShapes(CfHem, FSideHem)

        If udtStyle.FKickPleat Then
            ' Kick pleat placement is keyed to the centre front hem depth.
            Call DrawFrontKickPleat(CfHem.Y)
        End If

    End Sub
    ''' <summary>
    ''' Draws the straight back with a side placket strip placed to the right of the side hem,
    ''' mirroring the front routine but with a single button width.
    ''' </summary>
    Friend Sub SheathStraightSkirtBackForSidePlacket(ByVal BSideWaist As modStructures.Point2d, ByVal BHip As Double _
                                        , ByVal iLayerNum As Integer, ByVal colLayerColor As System.Drawing.Color)
        '**********************************************************************
        'Name:            SheathStraightSkirtBackForSidePlacket ()
        'Inputs:          BSideWaist, BHip,  iLayerNum, colLayerColor
        'Returns:    None
        'Description: Draws the straight back on sheath skirt for a side placket 

        Dim BottomHipEase As Double = 0
        Dim BottomWaistEase As Double = 0
        Dim BDrapePoint0 As modStructures.Point2d
        Dim BDrapePoint1 As modStructures.Point2d
        Dim BDrapePoint As modStructures.Point2d
        Dim PanelLength As Double = 0
        Dim PanelLength2 As Double = 0
        Dim SeamWidth As Double = 0

        ' The back ball shapes also use FrontHemDepth, so front and back hems drop by the same
        ' amount.
        Select Case udtStyle.HemShape
            Case enumHemShape.SsBall
                BSideHem.Y = BSideHem.Y - udtSetting.FrontHemDepth
            Case enumHemShape.P5Ball
                BSideHem.Y = BSideHem.Y - udtSetting.FrontHemDepth / 2

        End Select

        If (udtStyle.HemlineTreatment > 0 Or udtSetting.CbExtension <> 0 Or udtStyle.HemShape <> enumHemShape.SsHH1) Then
            ' SsHH5 keeps HemWidth even when the other conditions would choose SeamAll.
            If (udtStyle.HemShape = enumHemShape.SsHH5) Then
                SeamWidth = udtSetting.HemWidth
            Else
                SeamWidth = udtSetting.SeamAll
            End If
        Else
            SeamWidth = udtSetting.HemWidth
        End If
        ' Back placket uses one button width: ButtonWidth 1 and SeamAll 0.625 give 2.
        PanelLength2 = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll

        ' GetChest fills both ease values; only BottomWaistEase sets the side hip X here.
        Call GetChest(BottomHipEase, BottomWaistEase)
        BSideHip.X = -(gdBodyWidth - BottomWaistEase)
        ' This hip point is placed at waist level, so the hemline calculation and markings start
        ' from the waist.
        BSideHip.Y = BSideWaist.Y
        Call modCalcSkirtLengths.CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' Set the Fpanel Variables
        BDrapePoint.X = BSideHip.X
        BDrapePoint.Y = BSideWaist.Y
        ' Plus moves the placket line right of the side hem, opposite to the front.
        BDrapePoint0.X = BSideHem.X + PanelLength2   ' Incorporates the seam allowance
        BDrapePoint0.Y = BDrapePoint.Y
        BDrapePoint1.X = BDrapePoint0.X
        BDrapePoint1.Y = BSideHem.Y


        If udtStyle.HemShape = enumHemShape.SsBall Then
            BDrapePoint1.Y = BSideHem.Y - udtSetting.FrontHemDepth
        End If
        If udtStyle.HemShape = enumHemShape.P5Ball Then
            BDrapePoint1.Y = BSideHem.Y - udtSetting.FrontHemDepth / 2
        End If


        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, colLayerColor)

        Call DrawMarkings(BSideHip, BSideHem)
        AddLineBP(BDrapePoint0, BDrapePoint1)
        ' Calculate for the Markings 

        P0.X = BSideHem.X + PanelLength2 / 2
        P0.Y = BDrapePoint0.Y
        P1.X = P0.X
        P1.Y = BDrapePoint1.Y

        Call DrawMarkings(P0, P1)
        '****************************************************************************
        ' Hemline
        dpP0.X = BSideHem.X
        dpP0.Y = BDrapePoint1.Y
        ' And binds tighter than Or, so this reads as untreated SsHH1, or any SsHH4, or SsHH5 with
        ' no CbExtension.
        If udtStyle.HemlineTreatment = 0 And udtStyle.HemShape = enumHemShape.SsHH1 Or
            udtStyle.HemShape = enumHemShape.SsHH4 Or udtStyle.HemShape = enumHemShape.SsHH5 And udtSetting.CbExtension = 0 Then
            Call DrawHemline(BDrapePoint1, dpP0)
        Else
            AddLineBP(BDrapePoint1, dpP0)
        End If
        Select Case udtStyle.HemlineTreatment
            Case enumHemlineTreatment.Standard
                ' Again And binds first: SeamAll above zero with SsHH1, or SsHH4, or SsHH5
                ' triggers the allowance lines.
                If (udtSetting.SeamAll > 0 And udtStyle.HemShape = enumHemShape.SsHH1 Or
                    udtStyle.HemShape = enumHemShape.SsHH4 Or udtStyle.HemShape = enumHemShape.SsHH5) Then
                    ' The allowance lines mirror the front ones, offset SeamAll to the right of
                    ' the placket line.
                    dpP0.X = BDrapePoint1.X + udtSetting.SeamAll
                    dpP0.Y = BDrapePoint1.Y
                    dpP1.X = dpP0.X
                    dpP1.Y = BDrapePoint1.Y - SeamWidth
                    Call DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = BSideHem.X
                    dpP0.Y = BSideHem.Y - SeamWidth
                    dpP1.X = BDrapePoint1.X + udtSetting.SeamAll
                    dpP1.Y = dpP0.Y
                    Call DrawHemlineSeam(dpP0, dpP1)

                End If
        End Select

        Call SkirtBackHemShapes(CbHem, BSideHem)

        If udtStyle.BKickPleat Then
            ' Unlike the front, the back kick pleat is keyed to the side hem depth.
            Call DrawBackKickPleat(BSideHem.Y)
        End If


    End Sub


End Module
