' Draws a garment pattern's neckline facing pieces into the active CAD drawing, mainly the front
' facing and, for some necklines and styles, the back facing. Each edge's shape is chosen from
' numeric style codes (front and back neckline, closure, hem shape, garment type) and from text
' style names. SheathNecklineFacings, ShirtNecklineFacings and NoDartNecklineFacings first work
' out fin lengths, neck points and facing extensions into module-level fields. They then draw in a
' fixed order: the front neckline, DrawCenterFrontFacing, DrawFacingFrontShoulderLine (which goes
' on to DrawUpperOutsideEdge) and DrawLowerOutsideEdge. AddSeams follows when SeamAll is positive.
' Finished pieces are moved apart by layer number with SeparatePieces.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' The fields below are shared by every routine here. dpP0, dpP1 and dpP2 are scratch points that
''' each drawing step overwrites. FShoulderPt is set by DrawFacingFrontShoulderLine or
''' DrawSteppedInsetPanelFrontFacing and read afterwards by the outside-edge and tunic routines.
''' CfNeckPt and CfHem are reassigned by several routines, so a value seen after a call may not be
''' the one set before it.
''' </summary>
Module modNecklineFacings
	'UPGRADE_WARNING: Arrays in structure dpP0 may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
	Dim dpP0 As Point2d
	'UPGRADE_WARNING: Arrays in structure dpP1 may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
	Dim dpP1 As Point2d
	'UPGRADE_WARNING: Arrays in structure dpP2 may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
	Dim dpP2 As Point2d
    ''' <summary>
    ''' Receives the Boolean returned by gActiveCAD.SelectAll in the garment type 14 layout step of
    ''' SheathNecklineFacings.
    ''' </summary>
    Dim bReturnVal As Boolean

    'UPGRADE_WARNING: Arrays in structure BNeckPt may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
    Dim BNeckPt As Point2d
    'UPGRADE_WARNING: Arrays in structure Int1 may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
    Dim Int1 As Point2d
    'UPGRADE_WARNING: Arrays in structure FShoulderPt may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
    Dim FShoulderPt As Point2d
    'UPGRADE_WARNING: Arrays in structure BShoulderPt may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
    Dim BShoulderPt As Point2d
    'UPGRADE_WARNING: Arrays in structure P0 may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
    Dim P0 As Point2d
    'UPGRADE_WARNING: Arrays in structure P1 may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
    Dim P1 As Point2d
    ''' <summary>
    ''' FHip and BHip are filled by GetHip at the start of DrawLowerOutsideEdge. FHip places the
    ''' side hem point at X = -FHip for the closure 11 hem line.
    ''' </summary>
    Dim FHip As Double
    Dim BHip As Double
    ''' <summary>
    ''' FExtension and BExtension are set by GetFacingExtensions. DrawCenterFrontFacing receives
    ''' FExtension as an argument, while DrawUpperOutsideEdge and DrawLowerOutsideEdge read this
    ''' field directly as the X of the facing's front edge end.
    ''' </summary>
    Dim FExtension As Double
    Dim BExtension As Double
    ''' <summary>
    ''' Written by GetHemAllowance, and set to SeamAll by DrawCenterFrontFacing and in some
    ''' NoDartNecklineFacings branches.
    ''' </summary>
    Dim HemAllowance As Double
    ''' <summary>
    ''' Set by BustCupAdjustment in SheathNecklineFacings and forced to 0 by the shirt and no-dart
    ''' routines. DrawLowerOutsideEdge reads this field directly for neckline codes 4 and 7, and
    ''' DrawSteppedInsetPanelFrontFacing passes it to DrawFrontNeckline.
    ''' </summary>
    Dim BustAdj As Double
    'UPGRADE_WARNING: Arrays in structure CfHem may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
    Dim CfHem As Point2d
    'UPGRADE_WARNING: Arrays in structure FSideHem may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
    Dim FSideHem As Point2d
    'UPGRADE_WARNING: Arrays in structure MaxZoom may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
    Dim MaxZoom As Point2d
    'UPGRADE_WARNING: Arrays in structure CfNeckPt may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
    'UPGRADE_WARNING: Arrays in structure FNeckPt may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
    Dim CfNeckPt, FNeckPt As Point2d
    'UPGRADE_WARNING: Arrays in structure CfWaistPt may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
    Dim CfWaistPt As Point2d
    ''' <summary>
    ''' The facing's lower Y relative to Y = 0, set by each entry routine from garment type and
    ''' style. For example, FinLength 1.5 gives -1.5 and HipDepth 8 gives -4. Drawing calls receive
    ''' it minus CfExtension or CbExtension.
    ''' </summary>
    Dim FrontFinLength As Double
    ''' <summary>
    ''' Back counterpart of FrontFinLength. Some branches of the entry routines leave it untouched,
    ''' so it then keeps the value from the previous run.
    ''' </summary>
    Dim BackFinLength As Double
    Dim SideDartAngle As Double
    'UPGRADE_WARNING: Arrays in structure CbNeckPt may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
    Dim CbNeckPt As Point2d

    ''' <summary>
    ''' Entry point for the sheath-style facings. It fills bust adjustment, neck points, hem
    ''' allowance and fin lengths, and computes facing extensions and neckline geometry. It then
    ''' draws the front facing by neckline code, adds back facings for certain back necklines, and
    ''' lays the pieces out. Neckline codes 56, 35, 34 and 57 return early and skip the back-facing
    ''' and layout steps.
    ''' </summary>
    Friend Sub SheathNecklineFacings()

        '* Start Stitched Version *
        Call BustCupAdjustment(BustAdj)
        ' Both neck points are stored in module fields. CfNeckPt is later passed to the
        ' shoulder-line and lower-edge routines, and CbNeckPt to the back-edge routines used for
        ' neckline 56.
        Call GetCfNeckPoint(CfNeckPt)
        Call GetCbNeckPoint(CbNeckPt)
        Call GetHemAllowance(HemAllowance)

        ' Fin lengths are chosen by garment type. Types 20, 5, 3 and 16 set them here directly,
        ' and any other type asks GetSkirtFinLength for both the front and back values.
        Select Case giGarmentType

            Case 20 ' Drop Panel Top
                Select Case udtStyle.ULength
                    ' ULength codes 0, 1 and 4 put the front end FinLength below Y = 0. Other
                    ' lengths use RaiseWaist. The back then copies the front value.
                    Case 0, 1, 4 'Crop Top
                        FrontFinLength = -udtSetting.FinLength
                    Case Else
                        FrontFinLength = udtSetting.RaiseWaist
                End Select
                BackFinLength = FrontFinLength

            Case 5
                ' Half the hip depth below Y = 0 for both pieces. For example, HipDepth 8 gives
                ' -4.
                FrontFinLength = -udtSetting.HipDepth / 2
                BackFinLength = -udtSetting.HipDepth / 2

            Case 3, 16
                ' Neckline codes 30 and 59 move only the front end to RaiseWaist. The back stays
                ' at -FinLength.
                Select Case udtStyle.FNeckline
                    Case 30, 59
                        FrontFinLength = udtSetting.RaiseWaist
                    Case Else
                        FrontFinLength = -udtSetting.FinLength
                End Select
                BackFinLength = -udtSetting.FinLength

            Case Else
                Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0)

        End Select

        ' Extensions must exist before drawing because FExtension and BExtension are passed to the
        ' centre-front and centre-back facing calls below.
        Call GetFacingExtensions(FExtension, BExtension)
        Call CalcNeckline()
        Call CalcNeckShoulderPoints(BustAdj)

        ' Style names override the fin lengths computed above. Cropped styles collapse both to 0,
        ' and the listed Peplum styles put the front at RaiseWaist. Any other style leaves the
        ' values as they are.
        Select Case udtStyleText.UStyle
            Case "Cropped", "Crop Top"
                FrontFinLength = 0
                BackFinLength = 0
            Case "Peplum"
                Select Case udtStyleText.PeplumStyle
                    Case "Straight", "Gathered", "Graduated", "Pleated"
                        FrontFinLength = FrontFinLength
                    Case "Petal", "Circle", "Split", "Handkerchief", "Waistband"
                        FrontFinLength = udtSetting.RaiseWaist
                End Select
        End Select

        ' "Yoked with Placket" draws no front facing in this routine. Control goes straight to the
        ' back-neckline check.
        Select Case udtStyleText.UStyle
            Case "Yoked with Placket"
            Case Else
                Select Case udtStyle.FNeckline
                    ' Neckline 56 builds the complete front facing on layer 129 and the complete
                    ' back facing on layer 139 here. It then exits, so the layout steps at the end
                    ' do not run for it.
                    Case 56
                        'front facing
                        Call DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength - udtSetting.CfExtension, 129, colFacingFront)
                        Call DrawCenterFrontFacing(BustAdj, FrontFinLength - udtSetting.CfExtension, FExtension)
                        Call DrawFacingFrontShoulderLine(CfNeckPt)
                        ' The tunic edge reads FShoulderPt, which the shoulder-line call just
                        ' before it has set.
                        Call TunicNecklineFrontFacing()
                        If udtSetting.SeamAll > 0 Then Call AddSeams(129, colFacingFront, True)

                        'back facing
                        Call DrawBackNeckline(BackFinLength - udtSetting.CbExtension, 139, colFacingBack)
                        Call DrawCenterBackFacing(BackFinLength - udtSetting.CbExtension, BExtension)
                        Call DrawFacingBackShoulderLine(CbNeckPt)
                        Call DrawBackUpperOutsideEdge(CbNeckPt, BackFinLength - udtSetting.CbExtension)
                        Call DrawBackLowerOutsideEdge(CbNeckPt, BackFinLength - udtSetting.CbExtension)
                        If udtSetting.SeamAll > 0 Then Call AddSeams(139, colFacingBack, True)

                        Exit Sub
                    ' Codes 35, 34 and 57 hand the whole facing to dedicated routines and return
                    ' at once, skipping all the steps below.
                    Case 35
                        Call SallyNecklineFacing()
                        Exit Sub
                    Case 34, 57
                        Call ShelleyNecklineFacing()
                        Exit Sub
                    Case 24
                        ' Code 24 replaces DrawFrontNeckline with the pleated arcs, then continues
                        ' with the shared steps below.
                        Call PleatedFrontNeckFacing()
                    Case Else
                        Call DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength - udtSetting.CfExtension, 129, colFacingFront)
                End Select
                ' The shared front steps follow for every neckline code that did not exit above:
                ' the centre front, then the shoulder line with the upper edge, then the lower
                ' edge.
                Call DrawCenterFrontFacing(BustAdj, FrontFinLength - udtSetting.CfExtension, FExtension)
                Call DrawFacingFrontShoulderLine(CfNeckPt)
                ' The lower edge needs FShoulderPt from the shoulder-line call on the line before.
                Call DrawLowerOutsideEdge(CfNeckPt, FrontFinLength - udtSetting.CbExtension)
                ' Seams are added only after every front edge is on layer 129, and only when
                ' SeamAll is positive.
                If udtSetting.SeamAll > 0 Then Call AddSeams(129, colFacingFront, True)
                Select Case udtStyleText.UStyle
                    Case "Stepped Inset Panel"
                        ' This adds a second, mirrored right-front facing on layer 177.
                        Call DrawSteppedInsetPanelFrontFacing(FrontFinLength)
                End Select
        End Select

        ' Back neckline codes 8 and 9 get separate back facings only for the three listed style
        ' names. Other combinations draw no back facing in this routine.
        Select Case udtStyle.BNeckline
            Case 8, 9
                Select Case udtStyleText.UStyle
                    Case "Kimono Yoke with Pleats", "Oversized Kimono", "Square Hemline Top"
                        Call BackNecklineFacings()
                End Select
        End Select

        ' For garment type 14, everything is selected and zoomed so GetCurrentZoomBP can report
        ' the drawing's extent. Layers 129 and 139 are then moved to X = MaxZoom.X + 25. For
        ' example, an extent reaching X 30 puts both pieces at X 55.
        Select Case giGarmentType
            Case 14
                bReturnVal = gActiveCAD.SelectAll
                gActiveCAD.ZoomSelectedTool()
                Call GetCurrentZoomBP(dpP1, MaxZoom)
                dpP0.X = MaxZoom.X + 25
                dpP0.Y = 0
                Call SeparatePieces(129, dpP0)
                dpP0.Y = 0
                Call SeparatePieces(139, dpP0)

            Case Else
                ' Hem shapes 7 and 10 move the back facing layer 139 by X = -3.
                If udtStyle.HemShape = 7 Or udtStyle.HemShape = 10 Then
                    dpP0.X = -3
                    dpP0.Y = 0
                    Call SeparatePieces(139, dpP0)
                End If
        End Select

        ' This runs after the garment-type layout whichever branch was taken, moving layer 139 by
        ' X = -3 for combination facings.
        If gbComboFacing = True Then
            dpP0.X = -3
            dpP0.Y = 0
            Call SeparatePieces(139, dpP0)
        End If

        '* End Stitched Version *
    End Sub
    ''' <summary>
    ''' Draws two arcs on layer 129 that share an end point at X = gdpFNeckPt.X + 0.6875 +
    ''' FNeckWidth and Y = CfNeckPt.Y + 0.8125 + FNeckHeight. With FNeckWidth and FNeckHeight both 0
    ''' and CfNeckPt at Y 14, that point is at Y 14.8125. Callers draw the centre front and shoulder
    ''' line afterwards.
    ''' </summary>
    Friend Sub PleatedFrontNeckFacing()

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        ' This refreshes the module-level CfNeckPt, which the second arc starts from.
        Call GetCfNeckPoint(CfNeckPt)

        ' The first arc joins the shared point to gdpFNeckPt, with a control point 0.25 right of
        ' the neck point and 1.75 above CfNeckPt.
        dpP1.X = gdpFNeckPt.X + 0.25
        dpP1.Y = CfNeckPt.Y + 1.75
        dpP2.X = gdpFNeckPt.X + 0.6875 + udtSetting.FNeckWidth
        dpP2.Y = CfNeckPt.Y + 0.8125 + udtSetting.FNeckHeight
        AddArcBP(dpP2, dpP1, gdpFNeckPt)

        ' The second arc joins CfNeckPt to the same shared point, with a control point 0.25 left
        ' of X = 0 at the neck height.
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        dpP2.X = gdpFNeckPt.X + 0.6875 + udtSetting.FNeckWidth
        dpP2.Y = CfNeckPt.Y + 0.8125 + udtSetting.FNeckHeight
        AddArcBP(CfNeckPt, dpP1, dpP2)


    End Sub
    ''' <summary>
    ''' Entry point for shirt facings. It draws the front facing only, with no bust adjustment and
    ''' no side dart angle, and adds back facings for the listed back-neckline and style pairs.
    ''' Codes 35, 34 and 57 return early through their dedicated routines.
    ''' </summary>
    Friend Sub ShirtNecklineFacings()

        ' Neckline geometry and extensions are computed before the neck points and before any
        ' drawing.
        Call CalcNeckline()
        Call GetFacingExtensions(FExtension, BExtension)
        Call GetCfNeckPoint(CfNeckPt)
        Call GetCbNeckPoint(CbNeckPt)
        Call GetHemAllowance(HemAllowance)

        ' Only garment types 2, 3, 4, 7 and 5 set fin lengths here. Any other type keeps whatever
        ' the module fields hold from an earlier run.
        Select Case giGarmentType
            Case 2, 3, 4, 7
                FrontFinLength = -udtSetting.FinLength
                BackFinLength = -udtSetting.FinLength
            Case 5
                FrontFinLength = -udtSetting.HipDepth / 2
                BackFinLength = -udtSetting.HipDepth / 2
        End Select

        ' Zeroing BustAdj means DrawLowerOutsideEdge's neckline 4 and 7 positions use no bust
        ' term. For example, Cf 14 with ExtendFacing 2.5 gives Y 12.5 for code 7.
        BustAdj = 0

        Select Case udtStyle.FNeckline
            Case 35
                Call SallyNecklineFacing()
                Exit Sub
            Case 34, 57
                Call ShelleyNecklineFacing()
                Exit Sub
            Case 24
                Call PleatedFrontNeckFacing()
            Case Else
                Call DrawFrontNeckline(BustAdj, 0, FrontFinLength - udtSetting.CfExtension, 129, colFacingFront)
        End Select

        Call DrawCenterFrontFacing(BustAdj, FrontFinLength - udtSetting.CfExtension, FExtension)
        Call DrawFacingFrontShoulderLine(CfNeckPt)

        ' The lower edge reads FShoulderPt, which the shoulder-line call just above has set.
        Call DrawLowerOutsideEdge(CfNeckPt, FrontFinLength - udtSetting.CbExtension)

        If udtSetting.SeamAll > 0 Then Call AddSeams(129, colFacingFront, True)

        Select Case udtStyle.BNeckline
            Case 8, 9
                Select Case udtStyleText.UStyle
                    Case "Kimono Yoke with Pleats", "Oversized Kimono", "Square Hemline Top"
                        Call BackNecklineFacings()
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Entry point for dartless tops. It sets fin lengths from garment type or style name, then
    ''' draws the front facing in the same order as the shirt routine. It adds back facings for the
    ''' listed pairs and moves layer 139 for combination facings.
    ''' </summary>
    Friend Sub NoDartNecklineFacings()
        Call GetCfNeckPoint(CfNeckPt)
        Call GetCbNeckPoint(CbNeckPt)

        Select Case giGarmentType

            Case 5
                FrontFinLength = -udtSetting.HipDepth / 2
                BackFinLength = -udtSetting.HipDepth / 2
                ' For garment type 5, hem allowance becomes the plain seam allowance.
                HemAllowance = udtSetting.SeamAll

            Case Else
                Select Case udtStyleText.UStyle
                    Case "Capelet"
                        ' For a Capelet the front end sits at two thirds of the Cf measurement
                        ' less 2. For example, Cf 15 gives 8. BackFinLength is not set in this
                        ' case.
                        FrontFinLength = udtMeas.Cf / 3 * 2 - 2
                    Case "Tie Front"
                        ' Tie Front ends the front 2 below Y = 0, and the back FinLength below.
                        FrontFinLength = -2
                        BackFinLength = -udtSetting.FinLength
                    Case Else
                        FrontFinLength = -udtSetting.FinLength
                        BackFinLength = -udtSetting.FinLength
                End Select
        End Select

        Call CalcNeckline()
        Call GetFacingExtensions(FExtension, BExtension)
        Call GetHemAllowance(HemAllowance)
        ' TrainStyle 1 replaces the allowance GetHemAllowance gave with SeamAll.
        If udtStyle.TrainStyle = 1 Then
            HemAllowance = udtSetting.SeamAll
        End If
        BustAdj = 0

        Select Case udtStyle.FNeckline
            Case 35
                Call SallyNecklineFacing()
                Exit Sub
            Case 34, 57
                Call ShelleyNecklineFacing()
                Exit Sub
            Case 24
                Call PleatedFrontNeckFacing()
            Case Else
                Call DrawFrontNeckline(BustAdj, 0, FrontFinLength - udtSetting.CfExtension, 129, colFacingFront)
        End Select

        Call DrawCenterFrontFacing(BustAdj, FrontFinLength - udtSetting.CfExtension, FExtension)
        Call DrawFacingFrontShoulderLine(CfNeckPt)
        Call DrawLowerOutsideEdge(CfNeckPt, FrontFinLength - udtSetting.CbExtension)
        ' Tie Front gets no seams on the front facing layer.
        If udtStyleText.UStyle <> "Tie Front" Then
            If udtSetting.SeamAll > 0 Then Call AddSeams(129, colFacingFront, True)
        End If


        Select Case udtStyle.BNeckline
            Case 8, 9
                Select Case udtStyleText.UStyle
                    Case "Kimono Yoke with Pleats", "Oversized Kimono", "Square Hemline Top"
                        Call BackNecklineFacings()
                End Select
        End Select

        If gbComboFacing = True Then
            dpP0.X = -3
            dpP0.Y = 0
            Call SeparatePieces(139, dpP0)
        End If

    End Sub


    ''' <summary>
    ''' Draws the facing's shoulder segment from gdpFNeckPt to FShoulderPt on layer 129, then always
    ''' hands on to DrawUpperOutsideEdge. The CfNeckPt argument is a structure passed ByVal, so this
    ''' routine works on a copy.
    ''' </summary>
    Friend Sub DrawFacingFrontShoulderLine(ByVal CfNeckPt As Point2d)

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        Select Case udtStyle.FNeckline
            ' Neckline codes 22 and 23 draw no shoulder segment and leave FShoulderPt as it was.
            ' Their upper edges start from gdpFArmscyeInt or gdpFShldPt instead.
            Case 22, 23
            Case Else
                If gbComboFacing = False Then
                    ' The point is found along the neck-to-shoulder line from the neck point using
                    ' FacingWidth. Combination facings use gdFShLth in its place.
                    Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth, FShoulderPt)
                Else
                    Locate(gdpFNeckPt, gdpFShldPt, gdFShLth, FShoulderPt)
                End If
                AddLineBP(gdpFNeckPt, FShoulderPt)

        End Select

        Call DrawUpperOutsideEdge(CfNeckPt)
    End Sub
    'called by DrawFacingFrontShoulderLine
    Friend Sub DrawUpperOutsideEdge(ByVal CfNeckPt As Point2d)

        ' DrawUpperOutsideEdge draws the edge from the shoulder end of the facing down to the
        ' outer corner, at X = -ExtendFacing and ExtendFacing below CfNeckPt. Its shape is chosen
        ' from the neckline code, closure, garment type and lining. Combination facings draw
        ' armhole-combined edges instead.
        Dim NeckPt As Point2d
        Dim PeakPt As Point2d
        Dim ExtendFacing As Double = 0


        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        ' For combination facings, the armhole type alone chooses which combined front routine
        ' draws the edge. The neckline cases below are then skipped.
        If gbComboFacing = True Then
            Select Case udtStyle.ArmholeType
                Case 11
                    Call ComboHalterArmholeFacingFront(129, colFacingFront)
                Case 10
                    Call ComboSheathSquareArmholeFacingFront(129, colFacingFront)
                Case Else
                    Call ComboSheathArmholeFacingFront(129, colFacingFront)
            End Select

        Else
            ' These codes measure the facing depth from the centre-front waist point. CfNeckPt is
            ' a ByVal copy here, so the caller's point is unchanged.
            Select Case udtStyle.FNeckline
                Case 41, 42, 43, 46, 47, 48, 52, 55
                    CfNeckPt.X = gdpCfWaistPt.X
                    CfNeckPt.Y = gdpCfWaistPt.Y
            End Select

            ' Neckline 51 makes the facing twice as deep. For example, FacingWidth 2.5 gives 5.
            Select Case udtStyle.FNeckline
                Case 51
                    ExtendFacing = udtSetting.FacingWidth * 2
                Case Else
                    ExtendFacing = udtSetting.FacingWidth
            End Select


            ' Jeans with zipper type 3 use an arc from FShoulderPt to the outer corner. Its middle
            ' point is 0.25 further out at the same Y. For example, with FacingWidth 2.5 and
            ' CfNeckPt at Y 14, the corner is (-2.5, 11.5) and the middle point is (-2.75, 11.5).
            If (udtStyleText.UStyle = "Jeans") And (udtSetting.ZipperType = 3) Then
                dpP0.X = -ExtendFacing
                dpP0.Y = CfNeckPt.Y - ExtendFacing
                dpP1.X = -(udtSetting.FacingWidth + 0.25)
                dpP1.Y = CfNeckPt.Y - ExtendFacing
                AddArcBP(FShoulderPt, dpP1, dpP0)
            Else
                Select Case udtStyle.FNeckline
                    Case 11, 12, 34, 57
                        dpP0.X = -ExtendFacing
                        dpP0.Y = CfNeckPt.Y - ExtendFacing
                        AddLineBP(dpP0, FShoulderPt)
                    Case 1, 24, 25, 33
                        ' Closures 1, 2 and 15, and garment type 4 with Lining 2, end the arc at
                        ' the outer corner. Otherwise the arc ends at X = FExtension, with its
                        ' middle point 0.25 lower in X.
                        Select Case udtStyle.UClosure
                            Case 1, 2, 15
                                dpP0.X = -ExtendFacing
                                dpP0.Y = CfNeckPt.Y - ExtendFacing
                                dpP1.X = -(udtSetting.FacingWidth + 0.25)
                                dpP1.Y = CfNeckPt.Y - ExtendFacing
                                AddArcBP(FShoulderPt, dpP1, dpP0)
                            Case Else
                                If giGarmentType = 4 Then
                                    Select Case udtStyle.Lining
                                        Case 2
                                            dpP0.X = -ExtendFacing
                                            dpP0.Y = CfNeckPt.Y - ExtendFacing
                                            dpP1.X = -(udtSetting.FacingWidth + 0.25)
                                            dpP1.Y = CfNeckPt.Y - ExtendFacing
                                            AddArcBP(FShoulderPt, dpP1, dpP0)
                                        Case Else
                                            dpP0.X = FExtension
                                            dpP0.Y = CfNeckPt.Y - ExtendFacing
                                            dpP1.X = dpP0.X - 0.25
                                            dpP1.Y = CfNeckPt.Y - ExtendFacing
                                            AddArcBP(FShoulderPt, dpP1, dpP0)
                                    End Select
                                Else
                                    dpP0.X = FExtension
                                    dpP0.Y = CfNeckPt.Y - ExtendFacing
                                    dpP1.X = dpP0.X - 0.25
                                    dpP1.Y = CfNeckPt.Y - ExtendFacing
                                    AddArcBP(FShoulderPt, dpP1, dpP0)
                                End If
                        End Select
                    Case 13
                        ' Code 13 runs straight from the shoulder end to the origin.
                        dpP1.X = 0
                        dpP1.Y = 0
                        AddLineBP(FShoulderPt, dpP1)
                    Case 3, 16, 19, 28, 38, 53
                        dpP1.X = -ExtendFacing
                        dpP1.Y = CfNeckPt.Y - ExtendFacing
                        AddLineBP(FShoulderPt, dpP1)
                    Case 41, 45, 46, 47, 48, 52, 54
                        ' Only the drop from the shoulder X to facing depth is drawn here. The
                        ' horizontal run to FExtension comes from DrawLowerOutsideEdge for these
                        ' codes.
                        dpP1.X = FShoulderPt.X
                        dpP1.Y = CfNeckPt.Y - ExtendFacing
                        AddLineBP(FShoulderPt, dpP1)
                    Case 2, 27, 40, 43, 58

                        ' For these codes, NeckPt is built from an arc at the neck: dpP2 is 0.6875
                        ' right of the neck point and 1.8125 above CfNeckPt. LocatePtArc is called
                        ' with 0.25, and with -0.25 if the first result lies above dpP2. LinePt
                        ' then offsets it 0.25 at -gdRAngle, and Locate measures FacingWidth from
                        ' dpP2 through it.
                        Select Case udtStyle.UClosure
                            Case 1, 2, 15
                                dpP0.X = 0
                                dpP0.Y = CfNeckPt.Y
                                dpP1.X = -0.25
                                dpP1.Y = CfNeckPt.Y
                                dpP2.X = gdpFNeckPt.X + 0.6875
                                dpP2.Y = CfNeckPt.Y + 1.8125
                                Call LocatePtArc(dpP2, dpP1, dpP0, 0.25, NeckPt)
                                If NeckPt.Y > dpP2.Y Then
                                    Call LocatePtArc(dpP2, dpP1, dpP0, -0.25, NeckPt)
                                End If

                                Call LinePt(dpP2, NeckPt, 0.25, -gdRAngle, NeckPt)
                                Call Locate(dpP2, NeckPt, udtSetting.FacingWidth, NeckPt)
                                'UPGRADE_WARNING: Arrays in parameter NeckPt of AddLineBP may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
                                AddLineBP(NeckPt, FShoulderPt)

                                ' The curve closes to the outer corner through a point 0.05 right
                                ' of and 0.25 below NeckPt.
                                dpP0.X = -ExtendFacing
                                dpP0.Y = CfNeckPt.Y - ExtendFacing
                                dpP1.X = NeckPt.X + 0.05
                                dpP1.Y = NeckPt.Y - 0.25
                                AddArcBP(NeckPt, dpP1, dpP0)
                            Case 3
                                ' Closure 3 repeats the closure 1 shape for garment type 4.
                                ' Otherwise the curve ends at X = FExtension, like closures 0 and
                                ' 5 below.
                                If giGarmentType = 4 Then
                                    dpP0.X = 0
                                    dpP0.Y = CfNeckPt.Y
                                    dpP1.X = -0.25
                                    dpP1.Y = CfNeckPt.Y
                                    dpP2.X = gdpFNeckPt.X + 0.6875
                                    dpP2.Y = CfNeckPt.Y + 1.8125
                                    Call LocatePtArc(dpP2, dpP1, dpP0, 0.25, NeckPt)
                                    If NeckPt.Y > dpP2.Y Then
                                        Call LocatePtArc(dpP2, dpP1, dpP0, -0.25, NeckPt)
                                    End If

                                    Call LinePt(dpP2, NeckPt, 0.25, -gdRAngle, NeckPt)
                                    Call Locate(dpP2, NeckPt, udtSetting.FacingWidth, NeckPt)
                                    'UPGRADE_WARNING: Arrays in parameter NeckPt of AddLineBP may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
                                    AddLineBP(NeckPt, FShoulderPt)

                                    dpP0.X = -ExtendFacing
                                    dpP0.Y = CfNeckPt.Y - ExtendFacing
                                    dpP1.X = NeckPt.X + 0.05
                                    dpP1.Y = NeckPt.Y - 0.25
                                    AddArcBP(NeckPt, dpP1, dpP0)
                                Else
                                    dpP0.X = 0
                                    dpP0.Y = CfNeckPt.Y
                                    dpP1.X = -0.25
                                    dpP1.Y = CfNeckPt.Y
                                    dpP2.X = gdpFNeckPt.X + 0.6875
                                    dpP2.Y = CfNeckPt.Y + 1.8125
                                    Call LocatePtArc(dpP2, dpP1, dpP0, 0.25, NeckPt)
                                    If NeckPt.Y > dpP2.Y Then
                                        Call LocatePtArc(dpP2, dpP1, dpP0, -0.25, NeckPt)
                                    End If

                                    Call LinePt(dpP2, NeckPt, 0.25, -gdRAngle, NeckPt)
                                    Call Locate(dpP2, NeckPt, udtSetting.FacingWidth, NeckPt)
                                    'UPGRADE_WARNING: Arrays in parameter NeckPt of AddLineBP may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
                                    AddLineBP(NeckPt, FShoulderPt)

                                    dpP0.X = FExtension
                                    dpP0.Y = CfNeckPt.Y - ExtendFacing
                                    dpP1.X = dpP0.X - 0.25
                                    dpP1.Y = CfNeckPt.Y - ExtendFacing
                                    AddArcBP(NeckPt, dpP1, dpP0)
                                End If
                            Case 0, 5
                                dpP0.X = 0
                                dpP0.Y = CfNeckPt.Y
                                dpP1.X = -0.25
                                dpP1.Y = CfNeckPt.Y
                                dpP2.X = gdpFNeckPt.X + 0.6875
                                dpP2.Y = CfNeckPt.Y + 1.8125
                                Call LocatePtArc(dpP2, dpP1, dpP0, 0.25, NeckPt)
                                If NeckPt.Y > dpP2.Y Then
                                    Call LocatePtArc(dpP2, dpP1, dpP0, -0.25, NeckPt)
                                End If

                                Call LinePt(dpP2, NeckPt, 0.25, -gdRAngle, NeckPt)
                                Call Locate(dpP2, NeckPt, udtSetting.FacingWidth, NeckPt)
                                'UPGRADE_WARNING: Arrays in parameter NeckPt of AddLineBP may need to be initialized before they can be used. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="814DF224-76BD-4BB4-BFFC-5A6819B77481"'
                                AddLineBP(NeckPt, FShoulderPt)

                                dpP0.X = FExtension
                                dpP0.Y = CfNeckPt.Y - ExtendFacing
                                dpP1.X = dpP0.X - 0.25
                                dpP1.Y = CfNeckPt.Y - ExtendFacing
                                AddArcBP(NeckPt, dpP1, dpP0)
                            ' Closure 4 draws no upper edge for these necklines.
                            Case 4
                        End Select
                    Case 51
                        dpP0.X = -ExtendFacing
                        dpP0.Y = CfNeckPt.Y - ExtendFacing
                        AddLineBP(dpP0, FShoulderPt)
                    Case 6, 26, 44, 49
                        ' An L shape: down from the shoulder end to facing depth, then across to
                        ' the outer edge.
                        dpP0.X = FShoulderPt.X
                        dpP0.Y = CfNeckPt.Y - ExtendFacing
                        AddLineBP(dpP0, FShoulderPt)
                        dpP0.X = FShoulderPt.X
                        dpP0.Y = CfNeckPt.Y - ExtendFacing
                        dpP1.X = -ExtendFacing
                        dpP1.Y = CfNeckPt.Y - ExtendFacing
                        AddLineBP(dpP0, dpP1)
                    Case 5, 50, 55
                        ' The peak sits 1 above CfNeckPt, at X = gdpFNeckPt.X + 0.5 -
                        ' ExtendFacing. For example, neck X 3 and FacingWidth 2.5 give X 1.
                        PeakPt.X = gdpFNeckPt.X + 0.5 - ExtendFacing
                        PeakPt.Y = CfNeckPt.Y + 1
                        AddLineBP(PeakPt, FShoulderPt)

                        dpP0.X = -ExtendFacing
                        dpP0.Y = CfNeckPt.Y - ExtendFacing
                        dpP1.X = PeakPt.X + 0.05
                        dpP1.Y = PeakPt.Y - 0.25
                        AddArcBP(PeakPt, dpP1, dpP0)

                    Case 4, 17
                        dpP0.X = -ExtendFacing
                        dpP0.Y = CfNeckPt.Y - ExtendFacing
                        AddLineBP(dpP0, FShoulderPt)
                    Case 7, 15
                        dpP1.X = -ExtendFacing
                        dpP1.Y = CfNeckPt.Y - ExtendFacing
                        AddLineBP(FShoulderPt, dpP1)
                    Case 30, 59
                        dpP0.X = -ExtendFacing
                        dpP0.Y = CfNeckPt.Y - ExtendFacing
                        dpP1.X = FShoulderPt.X
                        ' The arc leaves the shoulder end through a point 0.25 below it and ends
                        ' at the outer corner.
                        dpP1.Y = FShoulderPt.Y - 0.25
                        AddArcBP(FShoulderPt, dpP1, dpP0)
                    Case 22
                        ' Code 22 drops from the armhole intersection point to facing depth, then
                        ' runs across to the outer edge.
                        dpP0.X = gdpFArmscyeInt.X
                        dpP0.Y = CfNeckPt.Y - ExtendFacing
                        AddLineBP(gdpFArmscyeInt, dpP0)

                        dpP1.X = -ExtendFacing
                        dpP1.Y = CfNeckPt.Y - ExtendFacing
                        AddLineBP(dpP0, dpP1)
                    Case 23
                        ' Code 23 drops from 1 right of the shoulder point to facing depth, then
                        ' runs across to the outer edge.
                        dpP0.X = gdpFShldPt.X + 1
                        dpP0.Y = CfNeckPt.Y - ExtendFacing
                        AddLineBP(gdpFShldPt, dpP0)

                        dpP1.X = -ExtendFacing
                        dpP1.Y = CfNeckPt.Y - ExtendFacing
                        AddLineBP(dpP0, dpP1)
                    Case 9, 10, 18, 42
                        ' The same L shape as codes 6, 26, 44 and 49, drawn from the shoulder end
                        ' down.
                        dpP0.X = FShoulderPt.X
                        dpP0.Y = CfNeckPt.Y - ExtendFacing
                        AddLineBP(FShoulderPt, dpP0)
                        dpP1.X = -ExtendFacing
                        dpP1.Y = CfNeckPt.Y - ExtendFacing
                        AddLineBP(dpP0, dpP1)


                End Select
            End If
        End If

    End Sub
    ''' <summary>
    ''' Draws the facing's lower and front edges on layer 129, chosen by neck finish, then closure,
    ''' then neckline, garment type and style. It ends by adding zipper hem shapes for closures 0, 3
    ''' and 5. CfNeckPt and FrontFinLength are ByVal parameters that hide the module fields.
    ''' BustAdj, FExtension and FShoulderPt are read from module fields.
    ''' </summary>
    Friend Sub DrawLowerOutsideEdge(ByVal CfNeckPt As Point2d, ByVal FrontFinLength As Double)

        Dim ExtendFacing As Double = 0
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        ' FHip is needed only by the closure 11 hem line.
        Call GetHip(FHip, BHip)

        Select Case udtStyle.FNeckline
            Case 41, 42, 43, 46, 47, 48, 52, 55
                CfNeckPt.X = gdpCfWaistPt.X
                CfNeckPt.Y = gdpCfWaistPt.Y
        End Select

        Select Case udtStyle.FNeckline
            Case 51
                ExtendFacing = udtSetting.FacingWidth * 2
            Case Else
                ExtendFacing = udtSetting.FacingWidth
        End Select


        ' Neck finish 2 extends the facing 6 below its usual depth. For example, CfNeckPt at Y 14
        ' and ExtendFacing 2.5 give CfHem.Y 5.5. It then draws the hem across and the outer side
        ' up, and the closure cases are skipped.
        Select Case udtStyle.NeckFinish
            Case 2
                CfHem.X = 0
                CfHem.Y = CfNeckPt.Y - ExtendFacing - 6

                dpP0.X = -ExtendFacing
                dpP0.Y = CfHem.Y
                AddLineBP(CfHem, dpP0)

                dpP0.X = -ExtendFacing
                dpP0.Y = CfHem.Y
                dpP1.X = -ExtendFacing
                dpP1.Y = CfNeckPt.Y - ExtendFacing
                AddLineBP(dpP0, dpP1)

                ' The marking runs from 1 above the hem at X = 0 to 0.25 left of centre at the
                ' neck plus SeamAll.
                dpP0.X = CfHem.X
                dpP0.Y = CfHem.Y + 1
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                Call DrawMarkings(dpP0, dpP1)

                If udtSetting.SeamAll > 0 Then
                    ' With a seam allowance and closure 0, a marking drops SeamAll below the
                    ' centre hem point.
                    If udtStyle.UClosure = 0 Then
                        dpP0.X = CfHem.X
                        dpP0.Y = CfHem.Y - udtSetting.SeamAll
                        Call DrawMarkings(CfHem, dpP0)
                    End If
                End If
            Case Else
                Select Case udtStyle.UClosure

                    Case 11
                        ' Closure 11 draws only for garment types 2, 4, 7, 3 and 5. Other types
                        ' get no lower edge from this case.
                        Select Case giGarmentType
                            Case 2, 4, 7
                                Select Case udtStyleText.UStyle
                                    ' Peplum draws the hem across at the fin length and a slanted
                                    ' line from X = FExtension - 3 at the neck height down to the
                                    ' outer hem corner.
                                    Case "Peplum"
                                        dpP0.X = 0
                                        dpP0.Y = FrontFinLength
                                        dpP1.X = -ExtendFacing
                                        dpP1.Y = FrontFinLength
                                        AddLineBP(dpP0, dpP1)

                                        dpP0.X = FExtension - 3
                                        dpP0.Y = CfNeckPt.Y
                                        If gbComboFacing = False Then AddLineBP(FShoulderPt, dpP0)
                                        dpP1.X = -ExtendFacing
                                        dpP1.Y = FrontFinLength
                                        AddLineBP(dpP0, dpP1)
                                    Case Else
                                        ' The hem runs from the centre, FrontHemDepth below the
                                        ' fin length, up to the side at -FHip. For example,
                                        ' FExtension 0, fin length -1.5 and FrontHemDepth 1 put
                                        ' CfHem at (0, -2.5). The lines after it form a second
                                        ' outline ending at X = -(FExtension + 1) and 3 above the
                                        ' side hem.
                                        CfHem.X = -FExtension
                                        CfHem.Y = FrontFinLength - udtSetting.FrontHemDepth

                                        FSideHem.X = -FHip
                                        FSideHem.Y = FrontFinLength

                                        AddLineBP(CfHem, FSideHem)
                                        dpP0.X = FExtension - 3
                                        dpP0.Y = 0
                                        If gbComboFacing = False Then AddLineBP(FShoulderPt, dpP0)
                                        dpP1.X = -(FExtension + 1)
                                        dpP1.Y = FrontFinLength
                                        AddLineBP(dpP0, dpP1)
                                        dpP0.X = FSideHem.X
                                        dpP0.Y = FrontFinLength + 3
                                        AddLineBP(FSideHem, dpP0)
                                        dpP1.X = -(FExtension + 1)
                                        dpP1.Y = FrontFinLength
                                        AddLineBP(dpP0, dpP1)
                                        dpP0.X = FExtension
                                        dpP0.Y = 0
                                        AddLineBP(dpP0, CfHem)
                                End Select

                            Case 3, 5
                                Select Case udtStyle.ULength
                                    ' ULength 4 starts the slanted line at Y 0. Other lengths
                                    ' start it FNeckDepth below CfNeckPt.
                                    Case 4
                                        dpP0.X = 0
                                        dpP0.Y = FrontFinLength
                                        dpP1.X = -ExtendFacing
                                        dpP1.Y = FrontFinLength
                                        AddLineBP(dpP0, dpP1)

                                        dpP0.X = FExtension - 3
                                        dpP0.Y = 0
                                        If gbComboFacing = False Then AddLineBP(FShoulderPt, dpP0)
                                        dpP1.X = -ExtendFacing
                                        dpP1.Y = FrontFinLength
                                        AddLineBP(dpP0, dpP1)
                                    Case Else
                                        dpP0.X = 0
                                        dpP0.Y = FrontFinLength
                                        dpP1.X = -ExtendFacing
                                        dpP1.Y = FrontFinLength
                                        AddLineBP(dpP0, dpP1)

                                        dpP0.X = FExtension - 3
                                        dpP0.Y = CfNeckPt.Y - udtSetting.FNeckDepth
                                        If gbComboFacing = False Then AddLineBP(FShoulderPt, dpP0)
                                        dpP1.X = -ExtendFacing
                                        dpP1.Y = FrontFinLength
                                        AddLineBP(dpP0, dpP1)
                                End Select
                        End Select
                    Case 3
                        ' Jeans with zipper type 3 draw the outer side and the hem, then exit.
                        ' This skips the zipper hem shapes at the end of this routine.
                        If (udtStyleText.UStyle = "Jeans") And (udtSetting.ZipperType = 3) Then
                            dpP0.X = -ExtendFacing
                            dpP0.Y = CfNeckPt.Y - ExtendFacing
                            dpP1.X = -ExtendFacing
                            dpP1.Y = FrontFinLength
                            AddLineBP(dpP0, dpP1)

                            dpP0.X = FExtension
                            dpP0.Y = FrontFinLength
                            dpP1.X = -ExtendFacing
                            dpP1.Y = FrontFinLength
                            AddLineBP(dpP0, dpP1)
                            Exit Sub
                        Else
                            Select Case udtStyle.FNeckline
                                Case 3, 5, 6, 16, 17, 22, 23, 26, 28, 44, 49, 50, 51, 53, 55
                                    ' Collar 33, and garment type 4, run the outer side down to
                                    ' the fin length with a hem across. Other garments get only a
                                    ' horizontal edge at facing depth.
                                    Select Case udtStyle.CollarStyle
                                        Case 33
                                            dpP0.X = FExtension
                                            dpP0.Y = FrontFinLength
                                            dpP1.X = -ExtendFacing
                                            dpP1.Y = FrontFinLength
                                            AddLineBP(dpP0, dpP1)
                                            dpP0.X = -ExtendFacing
                                            dpP0.Y = CfNeckPt.Y - ExtendFacing
                                            dpP1.X = -ExtendFacing
                                            dpP1.Y = FrontFinLength
                                            AddLineBP(dpP0, dpP1)
                                        Case Else
                                            If giGarmentType = 4 Then
                                                dpP0.X = FExtension
                                                dpP0.Y = FrontFinLength
                                                dpP1.X = -ExtendFacing
                                                dpP1.Y = FrontFinLength
                                                AddLineBP(dpP0, dpP1)
                                                dpP0.X = -ExtendFacing
                                                dpP0.Y = CfNeckPt.Y - ExtendFacing
                                                dpP1.X = -ExtendFacing
                                                dpP1.Y = FrontFinLength
                                                AddLineBP(dpP0, dpP1)
                                            Else
                                                dpP0.X = FExtension
                                                dpP0.Y = CfNeckPt.Y - ExtendFacing
                                                dpP1.X = -ExtendFacing
                                                dpP1.Y = CfNeckPt.Y - ExtendFacing
                                                AddLineBP(dpP0, dpP1)
                                            End If
                                    End Select
                                Case 45, 46, 47, 48, 52, 54
                                    ' These necklines join X = FExtension to the vertical from
                                    ' DrawUpperOutsideEdge at the shoulder X.
                                    dpP0.X = FExtension
                                    dpP0.Y = CfNeckPt.Y - ExtendFacing
                                    dpP1.X = FShoulderPt.X
                                    dpP1.Y = CfNeckPt.Y - ExtendFacing
                                    AddLineBP(dpP0, dpP1)
                                Case 4, 7, 9, 10, 15, 18, 42
                                    If giGarmentType = 4 Then
                                        dpP0.X = FExtension
                                        dpP0.Y = FrontFinLength
                                        dpP1.X = -ExtendFacing
                                        dpP1.Y = FrontFinLength
                                        AddLineBP(dpP0, dpP1)
                                        dpP0.X = -ExtendFacing
                                        dpP0.Y = CfNeckPt.Y - ExtendFacing
                                        dpP1.X = -ExtendFacing
                                        dpP1.Y = FrontFinLength
                                        AddLineBP(dpP0, dpP1)
                                    Else
                                        dpP0.X = FExtension
                                        dpP0.Y = CfNeckPt.Y - ExtendFacing
                                        dpP1.X = -ExtendFacing
                                        dpP1.Y = CfNeckPt.Y - ExtendFacing
                                        AddLineBP(dpP0, dpP1)
                                    End If
                            End Select
                        End If
                    Case 0, 5
                        Select Case udtStyle.FNeckline
                            Case 3, 5, 6, 16, 17, 19, 22, 23, 26, 28, 38, 44, 49, 50, 51, 53, 55
                                dpP0.X = FExtension
                                dpP0.Y = CfNeckPt.Y - ExtendFacing
                                dpP1.X = -ExtendFacing
                                dpP1.Y = CfNeckPt.Y - ExtendFacing
                                AddLineBP(dpP0, dpP1)
                            Case 41, 45, 46, 47, 48, 52, 54
                                dpP0.X = FExtension
                                dpP0.Y = CfNeckPt.Y - ExtendFacing
                                dpP1.X = FShoulderPt.X
                                dpP1.Y = CfNeckPt.Y - ExtendFacing
                                AddLineBP(dpP0, dpP1)
                            Case 7
                                dpP0.X = FExtension
                                ' Code 7 places the edge 1 above Cf plus twice BustAdj, less the
                                ' facing depth. For example, Cf 14, BustAdj 0.25 and ExtendFacing
                                ' 2.5 give Y 13. Code 4 uses 0.5 in place of 1.
                                dpP0.Y = udtMeas.Cf + 1 + BustAdj * 2 - ExtendFacing
                                dpP1.X = -ExtendFacing
                                dpP1.Y = udtMeas.Cf + 1 + BustAdj * 2 - ExtendFacing
                                AddLineBP(dpP0, dpP1)
                            Case 4
                                dpP0.X = FExtension
                                dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 - ExtendFacing
                                dpP1.X = -ExtendFacing
                                dpP1.Y = udtMeas.Cf + 0.5 + BustAdj * 2 - ExtendFacing
                                AddLineBP(dpP0, dpP1)
                            Case 9, 10, 15, 18, 42
                                dpP0.X = FExtension
                                dpP0.Y = CfNeckPt.Y - ExtendFacing
                                dpP1.X = -ExtendFacing
                                dpP1.Y = CfNeckPt.Y - ExtendFacing
                                AddLineBP(dpP0, dpP1)

                        End Select
                    Case 12
                        ' Closure 12 draws the outer side down to the fin length and the hem back
                        ' to X = 0.
                        dpP0.X = -ExtendFacing
                        dpP0.Y = CfNeckPt.Y - ExtendFacing
                        dpP1.X = -ExtendFacing
                        dpP1.Y = FrontFinLength
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -ExtendFacing
                        dpP0.Y = FrontFinLength
                        dpP1.X = 0
                        dpP1.Y = FrontFinLength
                        AddLineBP(dpP0, dpP1)

                        ' With a seam allowance, two markings are drawn SeamAll outside the outer
                        ' edge and below the hem.
                        If udtSetting.SeamAll > 0 Then
                            dpP0.X = -ExtendFacing - udtSetting.SeamAll
                            dpP0.Y = CfNeckPt.Y - ExtendFacing + udtSetting.SeamAll

                            dpP1.X = -ExtendFacing - udtSetting.SeamAll
                            dpP1.Y = FrontFinLength - udtSetting.SeamAll

                            Call DrawMarkings(dpP0, dpP1)

                            dpP0.X = -ExtendFacing
                            dpP0.Y = FrontFinLength - udtSetting.SeamAll

                            dpP1.X = -ExtendFacing - udtSetting.SeamAll
                            dpP1.Y = FrontFinLength - udtSetting.SeamAll

                            Call DrawMarkings(dpP0, dpP1)

                        End If
                    Case 1, 2, 15
                        Select Case udtStyle.FNeckline
                            ' Necklines 4 and 7 always draw a straight outer side and hem. Other
                            ' necklines let the hem shape choose a shaped front hem routine first.
                            Case 4, 7
                                dpP0.X = -ExtendFacing
                                dpP0.Y = CfNeckPt.Y - ExtendFacing
                                dpP1.X = -ExtendFacing
                                dpP1.Y = FrontFinLength
                                AddLineBP(dpP0, dpP1)

                                dpP0.X = FExtension
                                dpP0.Y = FrontFinLength
                                dpP1.X = -ExtendFacing
                                dpP1.Y = FrontFinLength
                                AddLineBP(dpP0, dpP1)
                            Case Else
                                Select Case udtStyle.HemShape
                                    Case 3, 10
                                        Call DrawVFrontHemShape(FrontFinLength)
                                    Case 4
                                        Call DrawWeskitHemShape(FrontFinLength)
                                    Case 6
                                        Call DrawRoundFrontHemShape(FrontFinLength)
                                    Case Else
                                        ' Tie Front ends the outer side at Y 0 and draws its hem
                                        ' from FExtension to X = 0 at the fin length, so those two
                                        ' lines do not meet.
                                        If udtStyleText.UStyle = "Tie Front" Then
                                            dpP0.X = -ExtendFacing
                                            dpP0.Y = CfNeckPt.Y - ExtendFacing
                                            dpP1.X = -ExtendFacing
                                            dpP1.Y = 0
                                            AddLineBP(dpP0, dpP1)
                                            dpP0.X = FExtension
                                            dpP0.Y = FrontFinLength
                                            dpP1.X = 0
                                            dpP1.Y = FrontFinLength
                                            AddLineBP(dpP0, dpP1)
                                        Else
                                            Select Case udtStyle.FNeckline
                                                ' These necklines also draw the horizontal from the
                                                ' outer corner to the shoulder X, matching the
                                                ' vertical drawn by DrawUpperOutsideEdge.
                                                Case 41, 46, 48, 52, 54
                                                    dpP0.X = -ExtendFacing
                                                    dpP0.Y = CfNeckPt.Y - ExtendFacing
                                                    dpP1.X = FShoulderPt.X
                                                    dpP1.Y = CfNeckPt.Y - ExtendFacing
                                                    AddLineBP(dpP0, dpP1)
                                                    dpP0.X = -ExtendFacing
                                                    dpP0.Y = CfNeckPt.Y - ExtendFacing
                                                    dpP1.X = -ExtendFacing
                                                    dpP1.Y = FrontFinLength
                                                    AddLineBP(dpP0, dpP1)
                                                    dpP0.X = FExtension
                                                    dpP0.Y = FrontFinLength
                                                    dpP1.X = -ExtendFacing
                                                    dpP1.Y = FrontFinLength
                                                    AddLineBP(dpP0, dpP1)
                                                Case Else
                                                    dpP0.X = -ExtendFacing
                                                    dpP0.Y = CfNeckPt.Y - ExtendFacing
                                                    dpP1.X = -ExtendFacing
                                                    dpP1.Y = FrontFinLength
                                                    AddLineBP(dpP0, dpP1)
                                                    dpP0.X = FExtension
                                                    dpP0.Y = FrontFinLength
                                                    dpP1.X = -ExtendFacing
                                                    dpP1.Y = FrontFinLength
                                                    AddLineBP(dpP0, dpP1)
                                            End Select
                                        End If
                                End Select
                        End Select
                    ' Closures 4 and 6 to 10 draw no lower edge in this step.
                    Case 4
                    Case 6
                    Case 7
                    Case 8
                    Case 9
                    Case 10
                End Select


        End Select

        ' Closures 0, 3 and 5 add a zipper-specific hem shape for hem shapes 3, 4, 6, 7 and 10.
        ' This runs after the neck-finish and closure drawing above.
        Select Case udtStyle.UClosure
            Case 0, 3, 5
                Select Case udtStyle.HemShape
                    Case 4
                        Call DrawWeskitHemShapeForZipper(FrontFinLength)
                    Case 3, 10
                        Call DrawVFrontHemShapeForZipper(FrontFinLength)
                    Case 7
                        Call DrawStraightFrontHemShapeForZipper(FrontFinLength)
                    Case 6
                        Call DrawRoundFrontHemShapeForZipper(FrontFinLength)
                End Select
        End Select

    End Sub
    'Called By SheathNecklineFacing
    Friend Sub DrawCenterFrontFacing(ByVal BustAdj As Double, ByVal FrontFinLength As Double, ByVal FExtension As Double)
        ' DrawCenterFrontFacing draws the centre-front edge of the front facing on layer 129 with
        ' the closure-specific routine, then labels the piece. Its BustAdj, FrontFinLength and
        ' FExtension parameters hide the module fields, but CfNeckPt, FNeckPt, CfHem and
        ' HemAllowance here are the module fields themselves.
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        ' GetCfNeckPoint writes the module-level CfNeckPt. For the listed neckline codes it is
        ' then replaced by the waist point, so later routines that receive this field get the
        ' waist point.
        Call GetCfNeckPoint(CfNeckPt)

        Select Case udtStyle.FNeckline
            Case 41, 42, 43, 46, 47, 48, 52, 55
                CfNeckPt.X = gdpCfWaistPt.X
                CfNeckPt.Y = gdpCfWaistPt.Y
        End Select

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y


        ' The centre hem starts at the fin length. Neck finish 2 moves it to FacingWidth plus 6
        ' below the neck. For example, neck Y 14 and FacingWidth 2.5 give 5.5.
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        Select Case udtStyle.NeckFinish
            Case 2
                CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth - 6
        End Select

        HemAllowance = udtSetting.SeamAll

        Select Case udtStyle.UClosure
            ' Without a front opening, the centre hem sits one facing width below the neck.
            ' Neckline 56 uses half FNeckDepth instead. Neckline 51 uses FacingWidth + 2 -
            ' FNeckHeight: for example, 14 - 2.5 - 2 + 0.5 gives 10.
            Case 0, 5, 14
                Select Case udtStyle.FNeckline
                    Case 56
                        CfHem.Y = CfNeckPt.Y - udtSetting.FNeckDepth / 2
                    Case 51
                        CfHem.X = 0
                        CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth - 2 + udtSetting.FNeckHeight
                    Case Else
                        CfHem.X = 0
                        CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth
                End Select
                Call DrawFrontNoClosure(FExtension, CfNeckPt, FNeckPt, CfHem, 0, 129, colFacingFront)

            Case 1, 2
                Select Case udtStyleText.UStyle
                    Case "Stepped Inset Panel"
                        ' The stepped inset panel draws by style only while giFBodySide is 1,
                        ' which DrawSteppedInsetPanelFrontFacing sets while drawing its
                        ' right-front piece.
                        Select Case giFBodySide
                            Case 1
                                Call DrawFrontClosureByStyle(FExtension, CfNeckPt, FNeckPt, CfHem, 0, 129, colFacingFront)
                            Case Else
                                Call DrawSingleBreastedClosure(FExtension, CfNeckPt, FNeckPt, CfHem, 129, colFacingFront)
                        End Select
                    Case Else
                        Call DrawSingleBreastedClosure(FExtension, CfNeckPt, FNeckPt, CfHem, 129, colFacingFront)
                End Select

            Case 3, 17, 18
                ' Jeans with zipper type 3 use the single-breasted edge down to the fin length.
                ' Other zipper closures stop one facing width below the neck, with the same
                ' neckline 51 rule as above.
                If (udtStyleText.UStyle = "Jeans") And (udtSetting.ZipperType = 3) Then
                    CfHem.X = 0
                    CfHem.Y = FrontFinLength
                    DrawSingleBreastedClosure(FExtension, CfNeckPt, FNeckPt, CfHem, 129, colFacingFront)
                Else
                    CfHem.X = 0
                    CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth
                    Select Case udtStyle.FNeckline
                        Case 51
                            CfHem.X = 0
                            CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth - 2 + udtSetting.FNeckHeight
                    End Select
                    Call DrawFrontZipperClosure(FExtension, CfNeckPt, FNeckPt, CfHem, 0, 129, colFacingFront)
                End If
            Case 15
                Select Case udtStyleText.UStyle
                    ' Closure 15 is treated as a zipper only for the Pie Wedge Top style.
                    ' Otherwise it is drawn as single-breasted.
                    Case "Pie Wedge Top"
                        CfHem.X = 0
                        CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        Call DrawFrontZipperClosure(FExtension, CfNeckPt, FNeckPt, CfHem, 0, 129, colFacingFront)
                    Case Else
                        Call DrawSingleBreastedClosure(FExtension, CfNeckPt, FNeckPt, CfHem, 129, colFacingFront)
                End Select
            Case 13
                ' The remaining closures each use a dedicated routine. Any closure code not listed
                ' draws no centre-front edge.
                Call DrawSurpliceClosure(FExtension, FNeckPt, CfHem, 129, colFacingFront)
            Case 8
                Call DrawButtonPlacketClosure(FExtension, CfNeckPt, FNeckPt, CfHem, 129, colFacingFront)
            Case 7
                Call DrawHiddenPlacketClosure(FExtension, CfNeckPt, FNeckPt, CfHem, 129, colFacingFront)
            Case 11
                Call DrawVeeFrontClosure(FExtension, CfNeckPt, FNeckPt, CfHem, 129, colFacingFront)
            Case 12
                Call DrawDiagonalClosure(FExtension, CfNeckPt, CfHem, 129, colFacingFront)
        End Select

        ' The label sits 0.25 inside the outer facing edge and 0.5 below the neck. For example,
        ' FacingWidth 2.5 puts it at X -2.25. The piece name is set in gsPieceName before DrawText
        ' is called with the point and layer.
        dpP0.X = -(udtSetting.FacingWidth - 0.25)
        dpP0.Y = CfNeckPt.Y - 0.5
        gsPieceName = "Neck Facing Front"
        Call DrawText(dpP0, 129)

    End Sub

    ''' <summary>
    ''' Returns front and back extensions through its ByRef arguments, and also sets the matching
    ''' hemline globals gdFHemlineExt and gdBHemlineExt. Extensions are built from half the button
    ''' width plus a margin: 1/4 below a 3/4 button width and 1/2 from it upward, with 1/4 more for
    ''' neckline 28.
    ''' </summary>
    Friend Sub GetFacingExtensions(ByRef FExtension As Double, ByRef BExtension As Double)

        Dim ExtendFacing As Double = 0

        If udtSetting.ButtonWidth < 3 / 4 Then ExtendFacing = 1 / 4
        If udtSetting.ButtonWidth >= 3 / 4 Then ExtendFacing = 1 / 2

        Select Case udtStyle.FNeckline
            Case 28
                ExtendFacing = ExtendFacing + 1 / 4
        End Select


        Select Case udtStyle.UClosure
            Case 1
                ' For example, ButtonWidth 0.5 gives margin 0.25, so FExtension is 0.25 + 0.25 =
                ' 0.5.
                FExtension = udtSetting.ButtonWidth / 2 + ExtendFacing
                gdFHemlineExt = udtSetting.ButtonWidth / 2 + ExtendFacing
            Case 13
                FExtension = udtMeas.BustPoint + 1
                gdFHemlineExt = udtMeas.BustPoint - 0.25
            Case 2
                ' Closure 2 adds the button extension to BustPoint - 1. For example, BustPoint 3.5
                ' and ButtonWidth 0.5 give 3.
                FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ExtendFacing)
                gdFHemlineExt = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ExtendFacing)
            Case 3, 15
                FExtension = 0
                gdFHemlineExt = 0
            Case 7
                ' Closure 7 multiplies the button extension by 7 and subtracts 1/2, but its
                ' hemline extension stays single. For example, ButtonWidth 1 gives extension 1, so
                ' FExtension is 6.5 and gdFHemlineExt is 1.
                FExtension = (udtSetting.ButtonWidth / 2 + ExtendFacing) * 7 - 1 / 2
                gdFHemlineExt = udtSetting.ButtonWidth / 2 + ExtendFacing
            Case 12
                FExtension = udtMeas.BustPoint + 1
                gdFHemlineExt = 0
            Case 11
                FExtension = udtMeas.BustPoint + 1
                gdFHemlineExt = 0
            Case Else
                FExtension = 0
                gdFHemlineExt = 0
        End Select

        Select Case udtStyle.BClosure
            Case 3
                BExtension = udtSetting.ButtonWidth / 2 + ExtendFacing
                gdBHemlineExt = udtSetting.ButtonWidth / 2 + ExtendFacing
            Case 4
                ' Back closure 4 uses three quarters of half the back width. For example, BWidth 8
                ' gives 3.
                BExtension = (udtMeas.BWidth / 2) * 3 / 4
                gdBHemlineExt = 0
            Case Else
                BExtension = 0
                gdBHemlineExt = 0
        End Select

    End Sub

    ''' <summary>
    ''' Draws an extra right-front facing on layer 177 for the stepped inset panel: neckline,
    ''' centre-front, shoulder, arc and hem edges plus a label. It then flips the layer vertically
    ''' and moves it 15 along X.
    ''' </summary>
    Private Sub DrawSteppedInsetPanelFrontFacing(ByVal FrontFinLength As Double)

        ' While giFBodySide is 1, DrawCenterFrontFacing picks the by-style closure. It is reset to
        ' 0 before the piece is moved.
        giFBodySide = 1

        gActiveCAD.SetLayer(-1, 177)
        gActiveCAD.SetColor(-1, colFacingSideFront)

        Call GetCfNeckPoint(CfNeckPt)
        Call DrawFrontNeckline(BustAdj, 0, FrontFinLength, 177, colFacingSideFront)

        ' The extra parentheses pass a copy of CfNeckPt, so DrawCF cannot change the module field
        ' even if its parameter is ByRef.
        Call DrawCF((CfNeckPt), gdpCenterBottom)

        ' The outline closes through the neck top, centre top and centre bottom points from the
        ' global geometry.
        AddLineBP(CfNeckPt, gdpNeckTop)
        AddLineBP(gdpNeckTop, gdpCenterTop)
        AddLineBP(gdpCenterTop, gdpCenterBottom)

        Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth, FShoulderPt)
        AddLineBP(gdpFNeckPt, FShoulderPt)

        ' The outer corner is one facing width left of centre and below the neck. The arc into it
        ' starts at FShoulderPt through a point 0.25 below it.
        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth

        dpP1.X = FShoulderPt.X
        dpP1.Y = FShoulderPt.Y - 0.25
        AddArcBP(FShoulderPt, dpP1, dpP0)

        ' The outer side runs down to the centre-bottom height, and the bottom edge joins it back
        ' to the centre.
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = gdpCenterBottom.Y
        AddLineBP(dpP0, dpP1)

        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = gdpCenterBottom.Y
        AddLineBP(gdpCenterBottom, dpP1)


        dpP0.X = -(udtSetting.FacingWidth - 0.25)
        dpP0.Y = CfNeckPt.Y - 1 / 2
        gsPieceName = "Neck Facing Right Front"
        Call DrawText(dpP0, 177)

        If udtSetting.SeamAll > 0 Then Call AddSeams(177, colFacingSideFront, True)

        ' The flip happens after seams are added, so the seam lines are flipped with the piece.
        Call FlipSelectedVertical(177)

        giFBodySide = 0
        dpP0.X = 15
        dpP0.Y = 0
        Call SeparatePieces(177, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the outer edge for neckline 56, reading FShoulderPt from the preceding shoulder-line
    ''' call. It runs an arc to a peak at the outer facing edge, down to CfNeckPt.Y - (EndExtension
    ''' - 1), then across to the centre front at CfNeckPt.Y - EndExtension.
    ''' </summary>
    Friend Sub TunicNecklineFrontFacing()
        Dim EndExtension As Double
        '*** 3/20/12 - Instead of Hard-Coded 1/2, must calculate value of
        '               EndExtension (depends on value of FNeckDepth variable) ***
        EndExtension = udtSetting.FNeckDepth / 2

        Dim NeckPt As Point2d
        Dim PeakPt As Point2d

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        Call GetCfNeckPoint(CfNeckPt)

        NeckPt.X = CfNeckPt.X - 1 / 2 + udtSetting.FNeckWidth
        NeckPt.Y = udtMeas.Cf - 1 / 2 + udtSetting.FNeckHeight

        ' The peak sits one facing width left of centre and FacingWidth below Cf - 1/2 +
        ' FNeckHeight. For example, Cf 14, FNeckHeight 0 and FacingWidth 2.5 give (-2.5, 11).
        PeakPt.X = -udtSetting.FacingWidth
        PeakPt.Y = udtMeas.Cf - 1 / 2 + udtSetting.FNeckHeight - udtSetting.FacingWidth


        dpP1.X = FShoulderPt.X
        dpP1.Y = FShoulderPt.Y - 0.25

        ' Combination facings skip the arc and the vertical, because their upper edge comes from
        ' the armhole routines.
        If gbComboFacing = False Then AddArcBP(FShoulderPt, dpP1, PeakPt)

        dpP1.X = PeakPt.X
        ' For example, FNeckDepth 3 gives EndExtension 1.5. The vertical ends 0.5 below
        ' CfNeckPt.Y, and the closing line reaches centre front 1.5 below it.
        dpP1.Y = CfNeckPt.Y - (EndExtension - 1)
        If gbComboFacing = False Then AddLineBP(PeakPt, dpP1)

        ' This closing line is drawn even for combination facings, joining centre front to the
        ' dpP1 point set above.
        dpP0.X = CfNeckPt.X
        dpP0.Y = CfNeckPt.Y - EndExtension
        AddLineBP(dpP0, dpP1)

    End Sub


End Module
