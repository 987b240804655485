''' <summary>
''' Draws the center-front edge of a front piece on the active CAD layer, choosing the edge shape
''' from the style's closure code. DrawCenterFront and DrawAlternateCenterFront build the CF neck
''' and hem points, hand them to one closure routine, then add a box pleat when the style asks for
''' one. Each closure routine sets the layer and color, then draws the CF line, an extension edge
''' toward positive X (usually at FExtension), and hem and seam allowances read from the global
''' style and setting records. The routines share the module-level scratch points dpP0, dpP1 and
''' dpP2 and overwrite them segment by segment. Several routines also leave results in globals such
''' as gdFinCFLength, gdStartButton and gdpCfPleatAtNeck. Hem allowances are laid off by subtracting
''' from CfHem.Y and neck seam allowances by adding to CfNeckPt.Y, with the CF line at X = 0.
''' </summary>
Module modNecklineClosuresFront

    ''' <summary>
    ''' Scratch endpoints reused by the routines in this module; each segment assigns the
    ''' coordinates it needs just before its draw call, so no value is relied on from one call to
    ''' the next.
    ''' </summary>
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    Private dpMidDart As modStructures.Point2d
    ''' <summary>
    ''' Hem-end and neck-end points of the flared-front seam allowance, assigned only in the flared
    ''' branch of DrawFrontNoClosure.
    ''' </summary>
    Private P1 As modStructures.Point2d
    Private P0 As modStructures.Point2d
    Private FUDartPoint As modStructures.Point2d
    Private CenterTop As modStructures.Point2d
    Private CenterBottom As modStructures.Point2d
    Private DartPt As modStructures.Point2d
    Private BustAdj As Double
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last when the CF line is tagged as a mirror line; nothing
    ''' in this module reads it afterwards.
    ''' </summary>
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Length of the CF line from neck point to hem; in the flared branch it is the leg length for
    ''' the rotated hem point, elsewhere it decides whether the CF and fold labels fit.
    ''' </summary>
    Private LegLength As Double = 0
    Private dAngle As Double = 0

    ''' <summary>
    ''' Entry point for the regular front: sets up the CF neck point, the front neck point and the
    ''' CF hem, then dispatches on udtStyle.UClosure. Closure codes that are not listed in the
    ''' Select, such as 9 or 10, draw no CF edge, though the box pleat check still runs.
    ''' </summary>
    Friend Sub DrawCenterFront(ByVal FinLength As Double, ByVal FExtension As Double, ByVal HemAllowance As Double,
                               ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        ' Routine to draw center front, neckline, button shape and hemline
        Dim ButtonAdj As Double = 0
        Dim CfHem As modStructures.Point2d
        Dim CfNeckPt As modStructures.Point2d
        Dim FNeckPt As modStructures.Point2d

        ' Layer and color are set before dispatch so everything drawn lands on the caller's layer;
        ' each closure routine sets them again, so it can also be called directly.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        'initialize points
        GetCfNeckPoint(CfNeckPt)
        ' FNeckPt is copied from the global front neck point, so the closure routine gets its own
        ' local value to work with.
        FNeckPt.X = gdpFNeckPt.X : FNeckPt.Y = gdpFNeckPt.Y
        ' The hem sits on the CF line at X = 0 with Y = FinLength, so FinLength is used as a Y
        ' coordinate rather than as a distance from the neck.
        CfHem.X = 0 : CfHem.Y = FinLength

        ' Codes 0, 4, 5, 6 and 14 share the plain no-closure drawing; the surplice routine is not
        ' given the CF neck point and the diagonal routine is not given the front neck point,
        ' because their parameter lists omit them.
        Select Case udtStyle.UClosure
            Case 0 'no closure
                DrawFrontNoClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)
            Case 1, 2 'single breasted, straight, angled
                DrawSingleBreastedClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)
            Case 3, 17 'zipper angled, straight
                DrawFrontZipperClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)
            Case 4 'tie front
                DrawFrontNoClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)
            Case 5 'other overlap
                DrawFrontNoClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)
            Case 6 'pullover
                DrawFrontNoClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)
            Case 14 'front notched or open
                DrawFrontNoClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)
            Case 13 'surplice
                DrawSurpliceClosure(FExtension, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)
            Case 8 'button placket
                DrawButtonPlacketClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)
            Case 7 'hidden placket
                DrawHiddenPlacketClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)
            Case 11 'Vee front
                DrawVeeFrontClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)
            Case 12 'diagonal
                DrawDiagonalClosure(FExtension, CfNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)
        End Select

        ' The pleat is skipped for continuous-lay pieces (giComponentFlag = 2);
        ' DrawAlternateCenterFront does not make this check.
        If udtStyle.CFBoxPleat And giComponentFlag <> 2 Then
            DrawCenterFrontBoxPleat(CfNeckPt, CfHem, HemAllowance)
        End If

    End Sub
    ''' <summary>
    ''' Draws the CF for fronts with no buttoned overlap, through one of several exclusive layouts:
    ''' continuous lay, one-piece or overall styles, flared fronts, the scarf wrap, and the general
    ''' fold line with its place-on-fold label.
    ''' </summary>
    Friend Sub DrawFrontNoClosure(ByVal FExtension As Double, ByVal CfNeckPt As modStructures.Point2d, ByVal FNeckPt As modStructures.Point2d,
                                   ByVal CfHem As modStructures.Point2d, ByVal HemAllowance As Double,
                                   ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        ' Purpose: This subroutine draws the center line.
        '    Tag: DrawVELSANIAFrontNoClosure

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        ' no closure
        If giComponentFlag = 2 Then     'continuous lay pattern pieces
            ' In continuous lay the CF line runs past both ends by SeamAll; with SeamAll 0.625,
            ' CfHem.Y -20 and CfNeckPt.Y 0 it spans Y -20.625 to 0.625.
            dpP0.X = CfHem.X
            dpP0.Y = CfHem.Y - udtSetting.SeamAll
            dpP1.X = CfNeckPt.X
            dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
            DrawCF(dpP0, dpP1)

            dpP0.X = -0.125
            dpP0.Y = CfNeckPt.Y - 1
            DrawCFText(dpP0)   'draw cf text
        Else
            ' One-piece garments (type 5) and overalls. Neckline 14 skips only this first CF line;
            ' the style Select below can still draw one.
            If giGarmentType = 5 Or udtStyleText.UStyle = "Overalls" Then
                Select Case udtStyle.FNeckline
                    Case 14
                    Case Else
                        DrawCF(CfHem, CfNeckPt)
                End Select

                Select Case udtStyleText.UStyle
                    Case "Leotard", "Skirted Leotard"
                        Select Case udtStyleText.LeotardLegStyle
                            Case "Little Boy"
                                ' The "Little Boy" leg style gets a plain line instead of the CF
                                ' line style, and it has no neck extension.
                                AddLineBP(CfHem, CfNeckPt) 'draw CF line from hem to neckpoint
                            Case Else
                                ' Other leotards draw the CF from the hem up to the neck seam
                                ' allowance, and only when that allowance is positive; with
                                ' SeamAll = 0 no CF line is drawn for them here.
                                dpP1.X = 0
                                dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                                If udtSetting.SeamAll > 0 Then
                                    DrawCF(CfHem, dpP1)
                                End If
                        End Select

                    Case Else
                        ' ULength 1 to 3 add two short CF segments beyond the main line, from neck
                        ' to neck plus SeamAll and from hem to hem minus HemAllowance, both only
                        ' when SeamAll is positive.
                        Select Case udtStyle.ULength
                            Case 1, 2, 3
                                '3/4 length, hip length or short
                                DrawCF(CfHem, CfNeckPt)

                                'Draw the CF neckpoint up to the Cf neckline seam  -- < 0.02 is sensative to numerical error
                                If udtSetting.SeamAll > 0 Then
                                    dpP1.X = CfNeckPt.X
                                    dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                                    DrawCF(CfNeckPt, dpP1)

                                    'hem allowance for skirt, shorts etc.
                                    dpP1.X = CfHem.X
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    DrawCF(CfHem, dpP1)
                                Else
                                    'no seam allowance
                                End If

                            Case Else
                                DrawCF(CfHem, CfNeckPt)
                        End Select
                End Select
                ' The CF label sits 0.125 left of the line, halfway between Y = 0 and the neck
                ' point's Y.
                dpP0.X = -0.125
                dpP0.Y = CfNeckPt.Y / 2
                DrawCFText(dpP0)  'draw cf text

            Else
                'draw closure line for  all other garment types
                If gbFlareCf Then
                    'dart out a point on line just below the neck point
                    dpP0.X = 0 : dpP0.Y = 0
                    ' INCHtoRAD measures the flare against a vertical reference line from the
                    ' origin to udtMeas.Cf; the angle goes into the global gdRAngle, which is then
                    ' halved.
                    dpP1.X = 0 : dpP1.Y = udtMeas.Cf
                    gdRAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)

                    'determine angle of the hemflare from cf
                    gdRAngle = gdRAngle / 2

                    ' Point on Leg Length from dpP0 at angle 180 to  dpP1 (display curve or line)
                    LegLength = LINELENGTH(CfNeckPt, CfHem)
                    ' CfHem is a ByVal parameter, so a hem point written back into it here changes
                    ' only this routine's copy; the hemline and seam below use that value, and the
                    ' caller's hem is untouched.
                    LinePt(CfNeckPt, CfHem, LegLength, gdRAngle, CfHem)
                    ' The flared CF is drawn as a plain line from the rotated hem back to the neck
                    ' point.
                    AddLineBP(CfHem, CfNeckPt)

                    'draw hemline for flared front
                    dpP0.X = 0 : dpP0.Y = CfHem.Y
                    ' The two points are 0.25 apart at CfHem's current Y, and DrawHemlineCurve
                    ' takes them together with CfHem as its third point.
                    dpP1.X = 0.25 : dpP1.Y = CfHem.Y
                    DrawHemlineCurve(dpP0, dpP1, CfHem)

                    dpP0.X = -0.125
                    dpP0.Y = CfNeckPt.Y / 2
                    DrawCFText(dpP0)  'draw cf text

                    ' For the flared seam allowance, P0 is built from the hem end and P1 from the
                    ' neck end, each SeamAll along the CF and turned through the flare angle with
                    ' opposite signs: -gdRAngle at the hem and +gdRAngle at the neck.
                    If udtSetting.SeamAll > 0 Then
                        'flared front with CF neckline seam allowance
                        ' hem
                        'Determine perpendicular hem extension
                        Locate(CfHem, CfNeckPt, udtSetting.SeamAll, P0)
                        LinePt(CfHem, P0, udtSetting.SeamAll, -gdRAngle, P0)

                        'Determine perpendicular neck extension
                        Locate(CfNeckPt, CfHem, udtSetting.SeamAll, P1)
                        LinePt(CfNeckPt, P1, udtSetting.SeamAll, gdRAngle, P1)

                        'Determine curve depth
                        Locate(P0, P1, -udtSetting.HemWidth, P1)
                        DrawHemlineSeam(P0, P1)

                        ' The seam curve repeats the hemline curve's 0.25 lead-in, dropped by
                        ' HemAllowance.
                        dpP0.X = 0 : dpP0.Y = CfHem.Y - HemAllowance
                        dpP1.X = 0.25 : dpP1.Y = CfHem.Y - HemAllowance
                        DrawHemlineSeamCurve(dpP0, dpP1, P1)
                    End If

                Else
                    ' Scarf wrap replaces the FExtension it was given with 12; because FExtension
                    ' is ByVal, the caller's value stays unchanged.
                    If udtStyleText.UStyle = "Scarf Wrap" Then
                        FExtension = 12 ' gave scarf wrap a constant extension
                        ' The CF is drawn as markings here, and the cut edge is a box out to X =
                        ' 12: top edge at neck level, side edge at X = 12, and a hemline along the
                        ' bottom.
                        DrawMarkings(CfNeckPt, CfHem)

                        dpP0.X = FExtension
                        dpP0.Y = CfNeckPt.Y
                        AddLineBP(dpP0, CfNeckPt) 'draw CF line from hem to neckpoint

                        dpP0.X = FExtension : dpP0.Y = CfNeckPt.Y
                        dpP1.X = FExtension : dpP1.Y = CfHem.Y
                        AddLineBP(dpP0, dpP1)
                        DrawHemline(CfHem, dpP1)

                        ' The hem allowance box is a vertical line at X = 12 + SeamAll running
                        ' from the hem down by HemAllowance, joined by a bottom line that starts
                        ' at CF and spans the whole extension plus SeamAll.
                        If udtSetting.SeamAll > 0 Then
                            dpP0.X = FExtension + udtSetting.SeamAll
                            dpP0.Y = CfHem.Y

                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)

                            dpP0.X = 0
                            dpP0.Y = CfHem.Y - HemAllowance

                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                    Else
                        ' For general fronts, the front neckline code decides whether and how the
                        ' CF line is drawn.
                        Select Case udtStyle.FNeckline
                            ' Neckline 8 draws nothing here; it and necklines 9, 10, 15 and 18 get
                            ' no CF or fold label, because the labels are drawn only under Case
                            ' Else.
                            Case 8
                                'don't draw a CF line for a drop shoulder neckline

                            Case 9, 10, 15, 18
                                ' diagonal, stand-up, W/tied collar, rotated U/D
                                AddLineBP(CfHem, CfNeckPt)

                            Case Else
                                Select Case udtStyleText.UStyle
                                    ' Jumpsuits, playsuits and sleepers get a plain line rather
                                    ' than the CF line style, and they are never tagged as a
                                    ' mirror line.
                                    Case "Jumpsuit", "Playsuit", "Sleeper"
                                        AddLineBP(CfHem, CfNeckPt) 'draw CF line from hem to neckpoint

                                    Case Else

                                        DrawCF(CfHem, CfNeckPt)
                                        ' With no box pleat and a neckline other than 14, the CF
                                        ' is tagged as a mirror line. Last is read right after
                                        ' DrawCF, before anything else is added, so glEHandle0
                                        ' refers to that CF line.
                                        If udtStyle.CFBoxPleat = False And udtStyle.FNeckline <> 14 Then
                                            bReturnVal = gActiveCAD.Last(glEHandle0)
                                            SetMirrorLineXData(glEHandle0)   'Set the Mirror Line xdata
                                        End If
                                End Select
                                ' The labels need a CF longer than 3; a CF 2.5 long gets neither
                                ' the CF text (1 below the neck) nor the fold text (2 below the
                                ' neck).
                                LegLength = LINELENGTH(CfNeckPt, CfHem)
                                If LegLength > 3 Then
                                    dpP0.X = -0.125
                                    dpP0.Y = CfNeckPt.Y - 1
                                    DrawCFText(dpP0)   'draw cf text
                                End If

                                ' The place-on-fold label has the same conditions as the mirror
                                ' tag plus the length check, and it is drawn at the angle held in
                                ' the global gdRAngle.
                                If udtStyle.FNeckline <> 14 And LegLength > 3 Then
                                    If udtStyle.CFBoxPleat = False Then
                                        dpP0.X = -0.125
                                        dpP0.Y = CfNeckPt.Y - 2
                                        DrawPlaceOnFoldText(dpP0, gdRAngle)   'draw cf text
                                    End If
                                End If
                        End Select

                        ' The hem allowance is drawn only for fronts without a box pleat;
                        ' necklines 9, 10 and 15 and the vest, cropped and jumpsuit-like styles
                        ' listed below are skipped.
                        If udtSetting.SeamAll > 0 Then
                            If udtStyle.CFBoxPleat = False Then
                                Select Case udtStyle.FNeckline

                                    Case 9, 10, 15  ' diagonal neckline, stand-up, W/tied collar
                                        ' do not draw a hemline seam line for these necklines
                                    Case Else
                                        Select Case udtStyleText.UStyle

                                            Case "Formal Vest", "Classic Vest", "Pinafore", "Pinafore Vest", "Crop Top", "Cropped", "Jumpsuit", "Playsuit", "Sleeper"
                                            Case Else
                                                ' With FExtension 1, SeamAll 0.625, HemAllowance 1.5
                                                ' and CfHem.Y -20, the vertical runs from (1.625,
                                                ' -20) to (1.625, -21.5), and the bottom line from
                                                ' (1, -21.5) to (1.625, -21.5).
                                                dpP0.X = FExtension + udtSetting.SeamAll 'FExtension doesn't have Seamall for a waistcoat
                                                dpP0.Y = CfHem.Y

                                                dpP1.X = FExtension + udtSetting.SeamAll
                                                dpP1.Y = CfHem.Y - HemAllowance
                                                DrawHemlineSeam(dpP0, dpP1)

                                                dpP0.X = FExtension
                                                dpP0.Y = CfHem.Y - HemAllowance

                                                dpP1.X = FExtension + udtSetting.SeamAll
                                                dpP1.Y = CfHem.Y - HemAllowance
                                                DrawHemlineSeam(dpP0, dpP1)
                                        End Select
                                End Select
                            Else
                                ' Box-pleated fronts draw only the CF neck and hem extensions, and
                                ' only for jumpsuit-like styles on garment types other than 1.
                                If giGarmentType <> 1 Then
                                    Select Case udtStyleText.UStyle  ' draw CF and hem allowance for long pants
                                        Case "Jumpsuit", "Playsuit", "Sleeper"
                                            dpP1.X = CfNeckPt.X
                                            dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                                            DrawCF(CfNeckPt, dpP1)

                                            dpP1.X = CfHem.X
                                            dpP1.Y = CfHem.Y - HemAllowance
                                            DrawCF(CfHem, dpP1)
                                        Case Else
                                    End Select
                                End If
                            End If
                        Else
                            ' neckline or hemline seam allowance is zero
                        End If
                    End If
                End If
            End If

            ' The pleat's neck point is half a pleat width off CF at neck level. It is set on
            ' every path except continuous lay, whether or not a pleat is drawn.
            gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
            gdpCfPleatAtNeck.Y = CfNeckPt.Y

        End If

        ' This runs only for closure code 0 with collar style 11, so it is skipped when reached
        ' through codes 4, 5, 6 or 14. The facing line sits left of CF at half of ButtonWidth plus
        ' 0.5; ButtonWidth 0.75 puts it at X = -0.625, running from the neck seam line down 6
        ' units and then across to CF.
        If udtStyle.UClosure = 0 And udtStyle.CollarStyle = 11 Then
            dpP0.X = -(udtSetting.ButtonWidth + 0.5) / 2
            dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
            dpP1.X = -(udtSetting.ButtonWidth + 0.5) / 2
            dpP1.Y = CfNeckPt.Y - 6
            DrawMarkings(dpP0, dpP1)     'draw line delineating the position of the CF Blind buttonhole facing

            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y - 6
            dpP1.X = -(udtSetting.ButtonWidth + 0.5) / 2
            dpP1.Y = CfNeckPt.Y - 6
            DrawMarkings(dpP0, dpP1)     'draw line delineating the position of the CF Blind buttonhole facing
        End If

    End Sub
    ''' <summary>
    ''' Single-breasted front: CF line, an extension edge at X = FExtension joined to the neck
    ''' point, a hem edge, then globals for the button layout and the hem allowance.
    ''' </summary>
    Friend Sub DrawSingleBreastedClosure(ByVal FExtension As Double,
                              ByVal CfNeckPt As modStructures.Point2d, ByVal FNeckPt As modStructures.Point2d,
                              ByVal CfHem As modStructures.Point2d, ByVal HemAllowance As Double,
                              ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.HemShape
            ' For a boxed hem, the CF and the extension edge stop 3 above the hem, and an arc
            ' through (-2.75, hem) to (-3, hem) replaces the straight hem corner.
            Case 6 'boxed

                dpP0.X = CfHem.X : dpP0.Y = CfHem.Y + 3
                DrawCF(dpP0, CfNeckPt)

                dpP1.X = FExtension
                dpP1.Y = CfNeckPt.Y
                AddLineBP(CfNeckPt, dpP1) 'draw line from cfneck point to button marking

                dpP0.X = FExtension : dpP0.Y = CfHem.Y + 3
                dpP1.X = FExtension : dpP1.Y = CfNeckPt.Y
                AddLineBP(dpP0, dpP1)

                dpP0.X = FExtension : dpP0.Y = CfHem.Y + 3
                dpP1.X = -2.75 : dpP1.Y = CfHem.Y
                dpP2.X = -3 : dpP2.Y = CfHem.Y
                AddArcBP(dpP0, dpP1, dpP2)

            Case Else   'all other hemline shapes

                DrawCF(CfHem, CfNeckPt)
                dpP0.X = FExtension
                dpP0.Y = CfHem.Y
                dpP1.X = FExtension
                dpP1.Y = CfNeckPt.Y
                AddLineBP(dpP0, dpP1) 'draw line from hem to button marking
                dpP1.X = FExtension
                dpP1.Y = CfNeckPt.Y

                ' Necklines 11 and 12 draw the top edge as markings instead of a cut line.
                Select Case udtStyle.FNeckline
                    Case 11, 12
                        'center button with markings
                        DrawMarkings(CfNeckPt, dpP1)
                    Case Else
                        AddLineBP(CfNeckPt, dpP1) 'draw line from fnpt to button marking
                End Select

                dpP0.X = FExtension
                dpP0.Y = CfHem.Y
                ' Only a one-piece hem (HemShape 1) with treatment 0 on a separate-piece garment
                ' that is not a continuous-lay set gets the hemline style; the listed styles,
                ' one-piece garments and every other case get a plain line.
                Select Case udtStyle.HemShape
                    Case 1  'hemline is one piece

                        If udtStyle.HemlineTreatment = 0 Then
                            Select Case udtStyleText.UStyle
                                Case "Playsuit", "Jumpsuit", "Sleeper", "Vest", "Formal Vest", "Classic Vest", "Pinafore", "Pinafore Vest", "Crop Top", "Cropped", "Oversized", "Oversized Shirt"
                                    AddLineBP(dpP0, CfHem)

                                Case Else
                                    If giGarmentType = 5 Then  'don't hemline over a seam for a one piece garment
                                        AddLineBP(dpP0, CfHem)
                                    Else
                                        If giComponentFlag = 2 Then  't sets
                                            AddLineBP(dpP0, CfHem)
                                        Else
                                            DrawHemline(dpP0, CfHem)
                                        End If
                                    End If
                            End Select
                        Else
                            AddLineBP(dpP0, CfHem)
                        End If

                    Case Else
                        AddLineBP(dpP0, CfHem)
                End Select
        End Select

        ' The finished CF length and the Y of the first button are left in globals; the button
        ' start is the CF neck point's Y, not a point on the extension.
        gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)

        gdStartButton = CfNeckPt.Y

        dpP0.X = -0.125
        dpP0.Y = CfNeckPt.Y / 2
        DrawCFText(dpP0)  'draw cf text

        ' The hem allowance is drawn only for HemShape 1 with treatment 0, on garments other than
        ' type 5, and not for the listed styles; its bottom line runs from CF out to FExtension
        ' plus SeamAll.
        If udtSetting.SeamAll > 0 Then
            Select Case udtStyleText.UStyle
                Case "Playsuit", "Jumpsuit", "Sleeper", "Vest", "Formal Vest", "Classic Vest", "Pinafore", "Pinafore Vest", "Crop Top", "Cropped", "Oversized", "Oversized Shirt"

                Case Else
                    If giGarmentType <> 5 Then 'no side seams


                        If udtStyle.HemlineTreatment = 0 Then
                            Select Case udtStyle.HemShape

                                Case 1 'needs hemline seam

                                    dpP0.X = 0
                                    dpP0.Y = CfHem.Y - HemAllowance

                                    dpP1.X = FExtension + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)

                                    dpP0.X = FExtension + udtSetting.SeamAll
                                    dpP0.Y = CfHem.Y

                                    dpP1.X = FExtension + udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)
                                Case Else  ' don't need hemline seam
                            End Select
                        Else
                            'no hem seam
                        End If
                    End If
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Button placket: the piece spans X = 0 to 3 × FExtension with a fold marking at FExtension;
    ''' FExtension 0.5 puts the fold at 0.5, the edge at 1.5 and the hem allowance side at 1.5 plus
    ''' SeamAll.
    ''' </summary>
    Friend Sub DrawButtonPlacketClosure(ByVal FExtension As Double,
                              ByVal CfNeckPt As modStructures.Point2d, ByVal FNeckPt As modStructures.Point2d,
                              ByVal CfHem As modStructures.Point2d, ByVal HemAllowance As Double,
                              ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        ' button placket is finished length
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' The CF is drawn from neck to hem here, where most other routines draw it from hem to
        ' neck.
        DrawCF(CfNeckPt, CfHem)

        gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)

        gdStartButton = CfNeckPt.Y

        dpP0.X = 0
        dpP0.Y = CfNeckPt.Y - 2
        DrawCFText(dpP0)  'draw cf text

        dpP0.X = FExtension
        dpP0.Y = CfHem.Y
        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y
        ' The fold is drawn as markings rather than a cut line, and its label sits 2 below the
        ' neck level.
        DrawMarkings(dpP0, dpP1)

        dpP0.X = FExtension
        dpP0.Y = CfNeckPt.Y - 2
        DrawFoldlineText(dpP0)   'draw foldline text

        dpP0.X = FExtension * 3
        dpP0.Y = CfHem.Y
        dpP1.X = FExtension * 3
        dpP1.Y = CfNeckPt.Y
        AddLineBP(dpP0, dpP1) 'draw line from hem to button marking

        dpP1.X = FExtension * 3
        dpP1.Y = CfNeckPt.Y
        AddLineBP(CfNeckPt, dpP1) 'draw line from fnpt to button marking

        dpP0.X = FExtension * 3
        dpP0.Y = CfHem.Y
        Select Case udtStyle.HemShape
            Case 1 'one piece hemline
                If udtStyle.HemlineTreatment = 0 Then
                    Select Case udtStyleText.UStyle
                        Case "Crop Top", "Cropped", "Oversized", "Oversized Shirt"
                            AddLineBP(dpP0, CfHem)
                        Case Else
                            If giGarmentType = 5 Then  'don't hemline over a seam for a one piece garment
                                AddLineBP(dpP0, CfHem)
                            Else
                                DrawHemline(dpP0, CfHem)

                            End If
                    End Select
                Else
                    AddLineBP(dpP0, CfHem)
                End If

            Case Else 'pleated at close  darted skirt  --  add the hem allowance to begin of of the pleat or toe of dart
                AddLineBP(dpP0, CfHem)
        End Select


        If udtSetting.SeamAll > 0 Then
            If giGarmentType <> 5 Then ' no side seams for one-piece garments
                If udtStyle.HemlineTreatment = 0 Then 'has hemmed hemline
                    ' For multi-piece hems (HemShape above 1) the hem allowance is replaced by
                    ' SeamAll; HemAllowance is ByVal, so only this call sees the change.
                    If udtStyle.HemShape > 1 Then   ' is multi-piece hemline
                        HemAllowance = udtSetting.SeamAll
                    End If
                    dpP0.X = CfHem.X
                    dpP0.Y = CfHem.Y - HemAllowance

                    dpP1.X = FExtension * 3 + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = FExtension * 3 + udtSetting.SeamAll
                    dpP0.Y = CfHem.Y

                    dpP1.X = FExtension * 3 + udtSetting.SeamAll
                    dpP1.Y = CfHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                Else
                    'hemline continues

                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Hidden placket: three marking lines at multiples of a unit w = ButtonWidth/2 + ButtonAdj,
    ''' plus a stepped top edge that rises 0.125 at 3w and again at FExtension.
    ''' </summary>
    Friend Sub DrawHiddenPlacketClosure(ByVal FExtension As Double,
                              ByVal CfNeckPt As modStructures.Point2d, ByVal FNeckPt As modStructures.Point2d,
                              ByVal CfHem As modStructures.Point2d, ByVal HemAllowance As Double,
                              ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        ' invisible placket is drafted to the button width
        Dim ButtonAdj As Double = 0
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' ButtonAdj is 0.25 for widths below 0.75 and 0.5 otherwise; ButtonWidth 0.5 gives w = 0.5
        ' and lines at X = 0.5, 1.5 and 2.375 (5w - 0.125).
        If udtSetting.ButtonWidth < 0.75 Then      'reduce and increase the facing allowance based on button size
            ButtonAdj = 0.25
        End If

        If udtSetting.ButtonWidth >= 0.75 Then
            ButtonAdj = 0.5
        End If

        DrawCF(CfHem, CfNeckPt)

        ' gdFinCFLength and gdStartButton are taken from the CF neck point.
        gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)

        gdStartButton = CfNeckPt.Y

        dpP0.X = -0.125
        dpP0.Y = CfNeckPt.Y / 2
        DrawCFText(dpP0)   'draw centerfront text

        dpP0.X = FExtension
        dpP0.Y = CfHem.Y
        Select Case udtStyle.HemShape
            Case 1 'hemline is one piece
                'don't draw a hemline over a seam for a one piece garment
                If giGarmentType = 5 Then
                    AddLineBP(dpP0, CfHem)
                Else
                    ' Unlike the other routines, this test uses the text form of the hemline
                    ' treatment, "None", rather than the numeric code.
                    If udtStyleText.HemlineTreatment = "None" Then
                        DrawHemline(dpP0, CfHem)
                    Else
                        AddLineBP(dpP0, CfHem)
                    End If
                End If
            Case Else 'pleated at close  darted skirt  --  add the hem allowance to begin of of the pleat or toe of dart
                AddLineBP(dpP0, CfHem)
        End Select

        dpP0.X = udtSetting.ButtonWidth / 2 + ButtonAdj
        dpP0.Y = CfHem.Y
        dpP1.X = udtSetting.ButtonWidth / 2 + ButtonAdj
        dpP1.Y = CfNeckPt.Y
        DrawMarkings(dpP0, dpP1)

        dpP0.X = (udtSetting.ButtonWidth / 2 + ButtonAdj) * 3
        dpP0.Y = CfHem.Y
        dpP1.X = (udtSetting.ButtonWidth / 2 + ButtonAdj) * 3
        dpP1.Y = CfNeckPt.Y + 0.125
        DrawMarkings(dpP0, dpP1)

        dpP0.X = (udtSetting.ButtonWidth / 2 + ButtonAdj) * 5 - 0.125
        dpP0.Y = CfHem.Y
        dpP1.X = (udtSetting.ButtonWidth / 2 + ButtonAdj) * 5 - 0.125
        dpP1.Y = CfNeckPt.Y
        DrawMarkings(dpP0, dpP1)

        ' The outer edge uses FExtension as given; nothing in this routine ties it to w.
        dpP0.X = FExtension
        dpP0.Y = CfHem.Y
        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y + 0.125
        AddLineBP(dpP0, dpP1)

        ' The top edge goes from the CF neck point to w at neck level, up 0.125 at 3w, back down
        ' at 5w - 0.125, and up again at FExtension; each segment starts where the previous one
        ' ended.
        dpP1.X = udtSetting.ButtonWidth / 2 + ButtonAdj
        dpP1.Y = CfNeckPt.Y
        AddLineBP(CfNeckPt, dpP1)

        dpP0.X = udtSetting.ButtonWidth / 2 + ButtonAdj
        dpP0.Y = CfNeckPt.Y
        dpP1.X = (udtSetting.ButtonWidth / 2 + ButtonAdj) * 3
        dpP1.Y = CfNeckPt.Y + 0.125
        AddLineBP(dpP0, dpP1)

        dpP0.X = (udtSetting.ButtonWidth / 2 + ButtonAdj) * 3
        dpP0.Y = CfNeckPt.Y + 0.125
        dpP1.X = (udtSetting.ButtonWidth / 2 + ButtonAdj) * 5 - 0.125
        dpP1.Y = CfNeckPt.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = (udtSetting.ButtonWidth / 2 + ButtonAdj) * 5 - 0.125
        dpP0.Y = CfNeckPt.Y
        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y + 0.125
        AddLineBP(dpP0, dpP1)

        'draw the hemline and hem allowance
        If udtSetting.SeamAll > 0 Then
            If giGarmentType <> 5 Then ' no side seams for one-piece garments
                If udtStyle.HemlineTreatment = 0 Then 'has hemmed hemline
                    Select Case udtStyle.HemShape

                        Case 1 'needs hemline seam

                            dpP0.X = CfHem.X
                            dpP0.Y = CfHem.Y - HemAllowance

                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)

                            dpP0.X = FExtension + udtSetting.SeamAll
                            dpP0.Y = CfHem.Y

                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)

                        Case Else
                    End Select

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Zipper front: no extension edge is drawn, only the CF line, its label and, for some styles,
    ''' a hem allowance beyond FExtension.
    ''' </summary>
    Friend Sub DrawFrontZipperClosure(ByVal FExtension As Double,
                              ByVal CfNeckPt As modStructures.Point2d, ByVal FNeckPt As modStructures.Point2d,
                              ByVal CfHem As modStructures.Point2d, ByVal HemAllowance As Double,
                              ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        'Purpose: This subroutine draws the zipper closure
        '    Tag: DrawVELSANIAFrontZipper

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' Continuous lay gets a plain line and a label 1 below the neck, and no hem allowance.
        If giComponentFlag = 2 Then     'continuous lay pattern pieces
            AddLineBP(CfHem, CfNeckPt)

            dpP0.X = -0.125
            dpP0.Y = CfNeckPt.Y - 1
            DrawCFText(dpP0)  'draw cf text
        Else
            Select Case udtStyle.HemShape
                ' For a boxed hem, the CF line stops 3 above the hem, and an arc runs from
                ' (FExtension, hem + 3) through (-2.75, hem) to (-3, hem).
                Case 6  'boxed

                    dpP0.X = CfHem.X : dpP0.Y = CfHem.Y + 3
                    AddLineBP(dpP0, CfNeckPt)

                    dpP0.X = FExtension
                    dpP0.Y = CfHem.Y + 3
                    dpP1.X = -2.75
                    dpP1.Y = CfHem.Y
                    dpP2.X = -3
                    dpP2.Y = CfHem.Y
                    AddArcBP(dpP0, dpP1, dpP2)

                Case Else   'all other hemline shapes
                    AddLineBP(CfHem, CfNeckPt) 'draw CF line from hem to neckpoint
            End Select

            gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)

            If giComponentFlag <> 2 Then
                dpP0.X = -0.125
                dpP0.Y = CfNeckPt.Y / 2
                DrawCFText(dpP0)  'draw cf text
            End If


            If udtSetting.SeamAll > 0 Then
                Select Case udtStyleText.UStyle
                    Case "Classic Vest", "Formal Vest", "Pinafore", "Pinafore Vest", "Crop Top", "Cropped" 'no extension for the front on a vest
                    Case Else
                        Select Case udtStyle.HemShape
                            Case 1
                                ' The allowance needs a one-piece hem, a piece that is not
                                ' continuous lay, a garment type other than 3 or 5, and a neckline
                                ' other than 14; types 13 and 14 also exclude sleepers, jumpsuits,
                                ' playsuits and overalls.
                                If giComponentFlag <> 2 And giGarmentType <> 3 And udtStyle.FNeckline <> 14 And giGarmentType <> 5 Then
                                    ' draw extension when not creating an undergarment
                                    Select Case giGarmentType
                                        Case 13, 14
                                            Select Case udtStyleText.UStyle
                                                Case "Sleeper", "Jumpsuit", "Playsuit", "Overalls"
                                                Case Else
                                                    dpP0.X = FExtension + udtSetting.SeamAll
                                                    dpP0.Y = CfHem.Y
                                                    dpP1.X = FExtension + udtSetting.SeamAll
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    DrawHemlineSeam(dpP0, dpP1)

                                                    dpP0.X = FExtension
                                                    dpP0.Y = CfHem.Y - HemAllowance
                                                    dpP1.X = FExtension + udtSetting.SeamAll
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    DrawHemlineSeam(dpP0, dpP1)
                                            End Select
                                        Case Else
                                            dpP0.X = FExtension + udtSetting.SeamAll
                                            dpP0.Y = CfHem.Y
                                            dpP1.X = FExtension + udtSetting.SeamAll
                                            dpP1.Y = CfHem.Y - HemAllowance
                                            DrawHemlineSeam(dpP0, dpP1)

                                            dpP0.X = FExtension
                                            dpP0.Y = CfHem.Y - HemAllowance
                                            dpP1.X = FExtension + udtSetting.SeamAll
                                            dpP1.Y = CfHem.Y - HemAllowance
                                            DrawHemlineSeam(dpP0, dpP1)

                                    End Select
                                    'no hem allowance required for suit pant  or undergarments
                                End If
                            Case Else
                        End Select
                End Select
            End If
        End If

    End Sub
    ''' <summary>
    ''' Surplice: the front edge runs diagonally from a front neck point to a point on the extension
    ''' line, not from the CF neck point, which this routine is not given.
    ''' </summary>
    Friend Sub DrawSurpliceClosure(ByVal FExtension As Double, ByVal FNeckPt As modStructures.Point2d,
                              ByVal CfHem As modStructures.Point2d, ByVal HemAllowance As Double,
                              ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        ' SURPLICE CLOSURE
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case giGarmentType
            ' For skirt types, ULength 4 ends the diagonal at (FExtension, 0) and drops a vertical
            ' to the hem; other lengths run the diagonal straight to (FExtension, hem) and draw
            ' the CF only from the hem up to Y = 8.
            Case 3, 5 'skirt
                Select Case udtStyle.ULength
                    Case 4  'has hemline

                        dpP1.X = 0 : dpP1.Y = 0
                        DrawCF(CfHem, dpP1)

                        dpP1.X = FExtension : dpP1.Y = 0
                        AddLineBP(FNeckPt, dpP1)

                        dpP0.X = FExtension : dpP0.Y = 0
                        dpP1.X = FExtension : dpP1.Y = CfHem.Y
                        AddLineBP(dpP0, dpP1)

                        dpP1.X = FExtension : dpP1.Y = CfHem.Y
                        AddLineBP(CfHem, dpP1)

                    Case Else   'other lengths don't have hemline
                        dpP1.X = 0 : dpP1.Y = 8
                        DrawCF(CfHem, dpP1)

                        dpP1.X = FExtension : dpP1.Y = CfHem.Y
                        AddLineBP(FNeckPt, dpP1)

                        dpP1.X = FExtension : dpP1.Y = CfHem.Y
                        AddLineBP(CfHem, dpP1)

                End Select
            Case Else

                ' The CF line and the extension's vertical are drawn only when the hem lies below
                ' Y = 0; otherwise the diagonal alone meets the hem edge.
                If CfHem.Y < 0 Then
                    dpP1.X = 0 : dpP1.Y = 0
                    DrawCF(CfHem, dpP1)
                End If

                dpP1.X = FExtension
                If udtStyle.BeltedFront = True Then
                    dpP1.Y = udtSetting.KickPleatHeight ' belted front
                Else
                    dpP1.Y = 0 '   extend the surplice to CF on a one-piece garment
                End If
                ' This branch starts from the global gdpFNeckPt; the FNeckPt argument is used only
                ' in the skirt branch.
                AddLineBP(gdpFNeckPt, dpP1)

                If CfHem.Y < 0 Then
                    dpP0.X = FExtension
                    dpP0.Y = 0

                    dpP1.X = FExtension
                    dpP1.Y = CfHem.Y
                    AddLineBP(dpP0, dpP1)
                End If

                ' A nonzero hemline treatment or a multi-piece hem gets a plain line; only a plain
                ' one-piece hem gets the hemline style.
                dpP1.X = FExtension
                dpP1.Y = CfHem.Y
                ' pleated at close  darted Skirt  --  add the hem allowance to in front of the pleat or toe of dart
                If udtStyle.HemlineTreatment > 0 Then
                    AddLineBP(CfHem, dpP1)
                ElseIf udtStyle.HemShape > 1 Then
                    AddLineBP(CfHem, dpP1)
                Else
                    DrawHemline(CfHem, dpP1)
                End If

        End Select

        'draw hem allowance
        If udtSetting.SeamAll > 0 Then
            ' The allowance box here has three segments: the vertical at FExtension + SeamAll, and
            ' the bottom line split at FExtension into a CF-to-FExtension part and a
            ' FExtension-to-seam part.
            If giGarmentType <> 3 And giGarmentType <> 5 Then  ' no alternative draft for skirt
                Select Case udtStyle.HemShape
                    Case 1  'hemline is one piece
                        Select Case udtStyleText.HemlineTreatment
                            Case "None"

                                dpP0.X = FExtension + udtSetting.SeamAll
                                dpP0.Y = CfHem.Y

                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)

                                dpP0.X = 0
                                dpP0.Y = CfHem.Y - HemAllowance

                                dpP1.X = FExtension
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)

                                dpP0.X = FExtension
                                dpP0.Y = CfHem.Y - HemAllowance

                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                        End Select

                End Select
            End If
        End If

    End Sub
    ''' <summary>
    ''' Vee front: a line runs from a neck point to a point on the extension, and in some branches a
    ''' second line runs from the hem up to the same point; garment types other than 2, 4, 7, 3 and
    ''' 5 draw nothing.
    ''' </summary>
    Friend Sub DrawVeeFrontClosure(ByVal FExtension As Double,
                                   ByVal CfNeckPt As modStructures.Point2d, ByVal FNeckPt As modStructures.Point2d, ByVal CfHem As modStructures.Point2d,
                                   ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        ' VEE FRONT

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        Select Case giGarmentType
            Case 2, 4, 7 'waistcoat

                Select Case udtStyleText.UStyle
                    ' For peplum and cropped styles, the CF runs from 0.5 above the hem to 4 below
                    ' the neck, and both legs of the V meet at (FExtension, half the neck Y).
                    Case "Peplum", "Crop Top", "Cropped"

                        dpP0.X = 0 : dpP0.Y = CfHem.Y + 0.5
                        dpP1.X = 0 : dpP1.Y = CfNeckPt.Y - 4
                        DrawCF(dpP0, dpP1)

                        dpP1.X = FExtension : dpP1.Y = CfNeckPt.Y / 2
                        AddLineBP(gdpFNeckPt, dpP1)

                        dpP1.X = FExtension : dpP1.Y = CfNeckPt.Y / 2
                        AddLineBP(CfHem, dpP1)

                    Case Else
                        Select Case udtStyleText.UStyle
                            ' Other waistcoat styles draw only a short CF segment between fixed Y
                            ' values (0 or -3, up to 5), and the V ends at (FExtension, 0) with no
                            ' line from the hem.
                            Case "Box"
                                dpP0.X = 0 : dpP0.Y = 0
                                dpP1.X = 0 : dpP1.Y = 5

                            Case Else
                                dpP0.X = 0 : dpP0.Y = -3
                                dpP1.X = 0 : dpP1.Y = 5
                        End Select
                        DrawCF(dpP0, dpP1)

                        dpP1.X = FExtension : dpP1.Y = 0
                        Select Case udtStyleText.UStyle
                            ' Raglan styles start the V at the global mid-neck point instead of
                            ' the front neck point.
                            Case "Raglan"
                                AddLineBP(gdpFMidNeck, dpP1)
                            Case Else
                                AddLineBP(gdpFNeckPt, dpP1)
                        End Select
                End Select

            Case 3, 5 'skirt
                Select Case udtStyle.ULength
                    Case 4  'has a hemline

                        dpP0.X = 0 : dpP0.Y = -3
                        dpP1.X = 0 : dpP1.Y = 5
                        DrawCF(dpP0, dpP1)

                        dpP1.X = FExtension : dpP1.Y = 0
                        Select Case udtStyleText.UStyle
                            Case "Raglan"
                                AddLineBP(gdpFMidNeck, dpP1)
                            Case Else
                                AddLineBP(gdpFNeckPt, dpP1)
                        End Select

                        dpP1.X = FExtension : dpP1.Y = 0
                        AddLineBP(CfHem, dpP1)

                    ' For skirt types without ULength 4, the V meets the extension FNeckDepth
                    ' below the CF neck point, and the line from the hem rises to that same point.
                    Case Else
                        dpP0.X = 0 : dpP0.Y = CfHem.Y + 0.5
                        dpP1.X = 0 : dpP1.Y = CfNeckPt.Y - 4
                        DrawCF(dpP0, dpP1)

                        dpP1.X = FExtension : dpP1.Y = CfNeckPt.Y - udtSetting.FNeckDepth
                        Select Case udtStyleText.UStyle
                            Case "Raglan"
                                AddLineBP(gdpFMidNeck, dpP1)
                            Case Else
                                AddLineBP(gdpFNeckPt, dpP1)
                        End Select

                        dpP1.X = FExtension : dpP1.Y = CfNeckPt.Y - udtSetting.FNeckDepth
                        AddLineBP(CfHem, dpP1)

                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Diagonal: the CF line, a short top edge to (FExtension, neck - 0.25), then a straight edge
    ''' from there back to the CF hem, so the extension edge meets the CF at the hem.
    ''' </summary>
    Friend Sub DrawDiagonalClosure(ByVal FExtension As Double, ByVal CfNeckPt As modStructures.Point2d,
                       ByVal CfHem As modStructures.Point2d, ByVal HemAllowance As Double,
                       ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)


        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' diagonal closure
        DrawCF(CfNeckPt, CfHem)

        dpP1.X = FExtension : dpP1.Y = CfNeckPt.Y - 0.25
        AddLineBP(CfNeckPt, dpP1)

        dpP0.X = FExtension : dpP0.Y = CfNeckPt.Y - 0.25
        AddLineBP(dpP0, CfHem)

        ' The hem allowance box sits at X = SeamAll rather than FExtension + SeamAll, because the
        ' diagonal edge reaches CF at the hem.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = 0
            dpP0.Y = CfHem.Y - HemAllowance

            dpP1.X = udtSetting.SeamAll
            dpP1.Y = CfHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = udtSetting.SeamAll
            dpP0.Y = CfHem.Y

            dpP1.X = udtSetting.SeamAll
            dpP1.Y = CfHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
    End Sub
    ''' <summary>
    ''' Alternate front: the caller supplies the CF neck point, and the CF ends at CfButton instead
    ''' of at FinLength; the closure and pleat routines are the same as in DrawCenterFront.
    ''' </summary>
    Friend Sub DrawAlternateCenterFront(ByVal CfNeckPt As modStructures.Point2d,
                                        ByVal FinLength As Double, ByVal FExtension As Double, ByVal HemAllowance As Double,
                                        ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        Dim ButtonAdj As Double = 0
        Dim CfButton As modStructures.Point2d
        Dim CfHem As modStructures.Point2d
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        'initialize points    'Draw alternate center front without cf extension
        CfButton.X = CfNeckPt.X
        ' FinLength 24 with CfExtension 1 puts CfButton at Y = 23 on the CF line.
        CfButton.Y = FinLength - udtSetting.CfExtension

        If udtSetting.ButtonWidth < 0.75 Then      'reduce and increase the facing allowance based on button size
            ButtonAdj = 0.25
        End If

        If udtSetting.ButtonWidth >= 0.75 Then
            ButtonAdj = 0.5
        End If

        ' For ULength 1, 3 and 4 the hem allowance passed on is replaced by SeamAll; other lengths
        ' keep the caller's value.
        Select Case udtStyle.ULength

            Case 1, 3, 4
                HemAllowance = udtSetting.SeamAll
        End Select

        Select Case udtStyle.UClosure
            Case 0 'no closure
                ' CfButton is passed in the hem position, so each closure routine ends the CF line
                ' at FinLength less the CF extension. The local CfHem is passed in the
                ' front-neck-point position, except to the surplice routine, and is never assigned here.
                DrawFrontNoClosure(FExtension, CfNeckPt, CfHem, CfButton, HemAllowance, iLayerNum, LayerColor)
            Case 1, 2 'single breasted, straight, angled
                DrawSingleBreastedClosure(FExtension, CfNeckPt, CfHem, CfButton, HemAllowance, iLayerNum, LayerColor)
            Case 3, 17 'zipper angled, straight
                DrawFrontZipperClosure(FExtension, CfNeckPt, CfHem, CfButton, HemAllowance, iLayerNum, LayerColor)
            Case 4 'tie front
                DrawFrontNoClosure(FExtension, CfNeckPt, CfHem, CfButton, HemAllowance, iLayerNum, LayerColor)
            Case 5 'other overlap
                DrawFrontNoClosure(FExtension, CfNeckPt, CfHem, CfButton, HemAllowance, iLayerNum, LayerColor)
            Case 6 'pullover
                DrawFrontNoClosure(FExtension, CfNeckPt, CfHem, CfButton, HemAllowance, iLayerNum, LayerColor)
            Case 14 'front notched or open
                DrawFrontNoClosure(FExtension, CfNeckPt, CfHem, CfButton, HemAllowance, iLayerNum, LayerColor)
            Case 13 ' surplice
                ' The surplice routine again receives the global front neck point directly.
                DrawSurpliceClosure(FExtension, gdpFNeckPt, CfButton, HemAllowance, iLayerNum, LayerColor)
            Case 8 'button placket
                DrawButtonPlacketClosure(FExtension, CfNeckPt, CfHem, CfButton, HemAllowance, iLayerNum, LayerColor)
            Case 7 'hidden placket
                DrawHiddenPlacketClosure(FExtension, CfNeckPt, CfHem, CfButton, HemAllowance, iLayerNum, LayerColor)
            Case 11 'Vee front
                DrawVeeFrontClosure(FExtension, CfNeckPt, CfHem, CfButton, HemAllowance, iLayerNum, LayerColor)
            Case 12 ' diagonal closure
                DrawDiagonalClosure(FExtension, CfNeckPt, CfButton, HemAllowance, iLayerNum, LayerColor)

        End Select

        ' Unlike DrawCenterFront, the pleat is drawn here even for continuous-lay pieces, and it
        ' ends at CfButton.
        If udtStyle.CFBoxPleat Then
            DrawCenterFrontBoxPleat(CfNeckPt, CfButton, HemAllowance)
        End If

    End Sub

End Module
