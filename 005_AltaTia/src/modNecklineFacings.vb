' Draws the neck facing pattern pieces into the active CAD drawing, with front facing geometry on
' layer 129 and back facing geometry on layer 139. Each entry routine (sheath, back-only, shirt
' and no-dart) picks the y levels of the facing's lower edges from the garment type and style,
' fills the front and back extensions and calls CalcNeckline. It then draws the pieces its style
' needs: neckline, center front and center back edges, shoulder segments, upper and lower outside
' edges, and seam allowances. The helpers share module-level points such as FShoulderPt,
' BShoulderPt, CfHem and the scratch points dpP0 to dpP2, so the call order matters. Shoulder
' segments are drawn before the outside edges that start from their end points, and
' DrawCenterFrontFacing sets CfHem before DrawLowerOutsideEdge reads it. Helpers that switch to
' the back layer set the front layer and color again before returning.
Option Strict Off
Option Explicit On

Imports CADEngineCameo.NET
Module modNecklineFacings
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' dpP0, dpP1 and dpP2 are scratch points shared by the drawing routines; each routine assigns
    ''' them before use, so callers should not expect them to keep a value across calls.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    ''' <summary>
    ''' BNeckPt and BShoulderPt are set by DrawFacingBackShoulderLine; DrawBackUpperOutsideEdge
    ''' reads both for back necklines 10 and 11, so the back shoulder segment has to be drawn first
    ''' for those styles.
    ''' </summary>
    Private BNeckPt As Point2d
    Private Int1 As Point2d
    ''' <summary>
    ''' FShoulderPt is set by DrawFacingFrontShoulderLine and is an end of most lines in
    ''' DrawUpperOutsideEdge and of the closure 11 diagonals in DrawLowerOutsideEdge; necklines 22
    ''' and 23 leave it unchanged, and their edge branches draw from global points instead.
    ''' </summary>
    Private FShoulderPt As Point2d
    Private BShoulderPt As Point2d
    Private Depth As Double
    Private P0 As Point2d
    Private P1 As Point2d
    ''' <summary>
    ''' Front and back hip widths, filled by GetHip in DrawLowerOutsideEdge; only FHip is read, as
    ''' the front side seam at x = -FHip.
    ''' </summary>
    Private FHip, BHip As Double
    ''' <summary>
    ''' FExtension and BExtension are filled by GetFacingExtensions (GetExtensions in
    ''' BackNecklineFacings) and read later by the edge routines; HemAllowance and BustAdj are also
    ''' set by the entry routines and passed on or read by the helpers.
    ''' </summary>
    Private FExtension, BExtension, LegLength, dAngle, HemAllowance, BustAdj As Double
    ''' <summary>
    ''' CfHem is written by DrawCenterFrontFacing and by the closure 11 branch of
    ''' DrawLowerOutsideEdge; the HemShape 4 branches of DrawLowerOutsideEdge read CfHem.y, so their
    ''' lines depend on the closure DrawCenterFrontFacing last handled.
    ''' </summary>
    Private CfHem As Point2d
    ''' <summary>
    ''' FSideHem is the front side hem point; wherever it is set it sits at x = -FHip and y = the
    ''' front lower-edge level.
    ''' </summary>
    Private FSideHem As Point2d
    ''' <summary>
    ''' Builds facings for close-fitting styles in two passes over the garment type. The first pass
    ''' sets the lengths and hem allowance before GetFacingExtensions and CalcNeckline run. The
    ''' second pass runs for types 2 and 4 only and overrides those values for cropped and peplum
    ''' styles. Here BackFinLength positions the front pieces and FinLength the back pieces, the
    ''' reverse of ShirtNecklineFacings.
    ''' </summary>
    Friend Sub SheathNecklineFacings()
        ' Dart is passed to GetSkirtFinLength in the first Peplum branch and later becomes
        ' BackFinLength for straight, gathered, graduated and pleated peplums; unless that call
        ' changes it, it stays 0.
        Dim Dart As Double

        'Close fitting sheath styles
        Dim CfNeckPt As Point2d
        Dim CbNeckPt As Point2d
        Dim FinLength As Double 'alert neck facings extend to side seam at hipline but what if apron on cf
        Dim BackFinLength As Double
        ' Both neck points are fetched up front because they are handed to the shoulder-line and
        ' lower-edge routines at the end.
        GetCfNeckPoint(CfNeckPt)
        GetCbNeckPoint(CbNeckPt)
        Select Case giGarmentType
            ' Type 5 ties the facing depth to half the hip depth: a HipDepth of 8 makes both
            ' lengths -4. HemAllowance is assigned only in some branches; elsewhere it keeps
            ' whatever the module field already holds.
            Case 5
                BackFinLength = -udtSetting.HipDepth / 2
                FinLength = -udtSetting.HipDepth / 2
                HemAllowance = udtSetting.SeamAll
            Case 3
                With udtStyle
                    ' For front neckline 30, BackFinLength, which this routine uses for the front
                    ' pieces, takes the raised waist value (a positive y) instead of dropping by
                    ' FinLength.
                    If .FNeckline = 30 Then
                        BackFinLength = udtSetting.RaiseWaist
                    Else
                        BackFinLength = -udtSetting.FinLength
                    End If
                End With
                FinLength = -udtSetting.FinLength 'apron??
            Case 2, 4
                With udtStyleText
                    Select Case .UStyle
                        ' Capelet sets only BackFinLength from the center front length: a Cf of 15
                        ' gives 15 / 3 * 2 - 2 = 8. FinLength keeps its default of 0.
                        Case "Capelet"
                            BackFinLength = udtMeas.Cf / 3 * 2 - 2
                        Case "Peplum"
                            GetSkirtFinLength(Dart, FinLength, Dart, FinLength, HemAllowance)
                        Case Else
                            BackFinLength = -udtSetting.FinLength
                            FinLength = -udtSetting.FinLength
                    End Select
                End With
            Case Else
                BackFinLength = -udtSetting.FinLength
                FinLength = -udtSetting.FinLength
        End Select
        ' Fills the module FExtension and BExtension, plus the global hemline extensions, before
        ' any drawing; the front and back edge routines read these fields.
        GetFacingExtensions(FExtension, BExtension)
        'Calculate Neckline
        CalcNeckline()
        ' The second pass runs after CalcNeckline. Cropped styles set both lengths to 0. Peplums
        ' set BackFinLength to Dart or to the raised waist, depending on the peplum style.
        ' Unlisted peplum styles keep the first-pass values.
        Select Case giGarmentType
            Case 2
                With udtStyleText
                    Select Case .UStyle
                        Case "Crop Top"
                            BackFinLength = 0
                            FinLength = 0
                        Case "Peplum"
                            With udtStyleText
                                Select Case .PeplumStyle
                                    Case "Straight", "Gathered", "Graduated", "Pleated"
                                        BackFinLength = Dart
                                    Case "Petal", "Circle", "Split", "Handkerchief", "Waistband"
                                        BackFinLength = udtSetting.RaiseWaist
                                    Case Else
                                End Select
                            End With
                        Case Else
                    End Select
                End With
            Case 4
                With udtStyleText
                    Select Case .UStyle
                        Case "Cropped"
                            BackFinLength = 0
                            FinLength = 0
                        Case "Peplum"
                            With udtStyleText
                                Select Case .PeplumStyle
                                    Case "Straight", "Gathered", "Graduated", "Pleated"
                                        BackFinLength = Dart
                                    Case "Petal", "Circle", "Split", "Handkerchief", "Waistband"
                                        BackFinLength = udtSetting.RaiseWaist
                                    Case Else
                                End Select
                            End With
                        Case Else
                    End Select
                End With
        End Select
        'Draw Neckline Front
        Select Case udtStyle.FNeckline
            ' Necklines 35, 34 and 24 have dedicated front facing routines. All others draw the
            ' front neckline on layer 129 with the lower edge at BackFinLength - CfExtension; for
            ' a FinLength setting of 8 and CfExtension of 0.5 that is -8 - 0.5 = -8.5.
            Case 35
                SallyNecklineFacing()
            Case 34
                'New shawl facing
                ShelleyNecklineFacing()
            Case 24
                PleatedFrontNeckFacing()
            Case Else
                DrawFrontNeckline(BackFinLength - udtSetting.CfExtension, 129, colFacingFront)
        End Select
        ' For necklines 34 and 35 nothing is drawn after their own routine runs, not even the back
        ' facing or seam allowances.
        If (udtStyle.FNeckline = 34) Or (udtStyle.FNeckline = 35) Then
            'don't draw anything
        Else
            DrawCenterFrontFacing(BackFinLength - udtSetting.CfExtension, FExtension, HemAllowance)
            'Draw Neckline Back
            If udtStyle.BNeckline <> 8 And udtStyle.BNeckline <> 9 Then
                ' Back necklines 8 and 9 get no back neckline or center back edge, but the
                ' shoulder, lower-edge and seam calls below still run.
                DrawBackNeckline(FinLength - udtSetting.CbExtension, 139, colFacingBack)
                DrawCenterBackFacing(FinLength - udtSetting.CbExtension, HemAllowance, BExtension)
            End If
            ' Runs before DrawLowerOutsideEdge because it sets FShoulderPt, which the closure 11
            ' lower-edge diagonals start from.
            DrawFacingFrontShoulderLine(CfNeckPt, CbNeckPt)
            'Draw Lower Facing Edge
            DrawLowerOutsideEdge(CfNeckPt, CbNeckPt, BackFinLength - udtSetting.CfExtension, FinLength - udtSetting.CbExtension)
            ' Seam allowances are added layer by layer, front (129) then back (139), and only when
            ' a positive seam allowance is set.
            If udtSetting.SeamAll > 0 Then
                AddSeams(129, colFacingFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(139, colFacingBack, True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws the front facing curve for neckline 24 with two AddArcBP calls on the front layer that
    ''' share dpP2. dpP2 sits 0.6875 plus FNeckWidth beyond the neck point in x and 0.8125 plus
    ''' FNeckHeight above the center front neck in y. The first call takes dpP2, a point 0.25 right
    ''' of and 1.75 above the relevant neck points, and gdpFNeckPt. The second takes CfNeckPt, a
    ''' point at x = -0.25 level with it, and dpP2. dpP1 and dpP2 are left changed for later
    ''' routines.
    ''' </summary>
    Friend Sub PleatedFrontNeckFacing()
        Dim CfNeckPt As Point2d
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        GetCfNeckPoint(CfNeckPt)
        dpP1.x = gdpFNeckPt.x + 0.25
        dpP1.y = CfNeckPt.y + 1.75
        dpP2.x = gdpFNeckPt.x + 0.6875 + udtSetting.FNeckWidth
        dpP2.y = CfNeckPt.y + 0.8125 + udtSetting.FNeckHeight

        AddArcBP(dpP2, dpP1, gdpFNeckPt)

        ' dpP2 is assigned the same coordinates again, so both AddArcBP calls use the identical
        ' point.
        dpP1.x = -0.25
        dpP1.y = CfNeckPt.y
        dpP2.x = gdpFNeckPt.x + 0.6875 + udtSetting.FNeckWidth
        dpP2.y = CfNeckPt.y + 0.8125 + udtSetting.FNeckHeight

        AddArcBP(CfNeckPt, dpP1, dpP2)

    End Sub
    ''' <summary>
    ''' Draws only the back neck facing. Extensions come from GetExtensions rather than
    ''' GetFacingExtensions. Back zipper and placket closures (3 and 4) run the facing to -FinLength
    ''' and get a lower outside edge; every other back closure uses a length of 0 and gets none.
    ''' </summary>
    Friend Sub BackNecklineFacings()
        'Close fitting sheath facing
        Dim CbNeckPt As Point2d
        Dim FinLength As Double 'alert neck facings extend to side seam at hipline but what if apron on cf?????
        GetCbNeckPoint(CbNeckPt)
        GetExtensions(FExtension, BExtension)
        'Calculate Neckline
        CalcNeckline()
        'Neckline at zero to allow for skirt tuck finlink is different
        Select Case udtStyle.BClosure
            Case 3, 4 'zipper closure in center back, placket
                FinLength = -udtSetting.FinLength
            Case Else
                FinLength = 0
        End Select
        ' HemAllowance is set here, but DrawCenterBackFacing chooses its own allowance from the
        ' garment type and hem shape.
        HemAllowance = udtSetting.SeamAll
        If udtStyle.BNeckline <> 8 And udtStyle.BNeckline <> 9 Then 'No Draw Halter
            DrawBackNeckline(FinLength - udtSetting.CbExtension, 139, colFacingBack)
            DrawCenterBackFacing(FinLength - udtSetting.CbExtension, HemAllowance, BExtension)
            ' Runs before DrawBackUpperOutsideEdge so that BNeckPt and BShoulderPt are set for
            ' back necklines 10 and 11.
            DrawFacingBackShoulderLine()
            DrawBackUpperOutsideEdge(CbNeckPt)
            'Draw Lower Facing Edge
            Select Case udtStyle.BClosure
                Case 3, 4 'zipper closure in center back, placket
                    DrawBackLowerOutsideEdge(CbNeckPt, FinLength - udtSetting.CbExtension)
            End Select

        End If
        ' Back seams are added even for halter necklines 8 and 9, where this routine drew nothing
        ' else.
        If udtSetting.SeamAll > 0 Then
            AddSeams(139, colFacingBack, True)
        End If
    End Sub
    ''' <summary>
    ''' Follows the same drawing sequence as the sheath routine, but FinLength positions the front
    ''' pieces and BackFinLength the back. CalcNeckline and GetFacingExtensions run before the
    ''' lengths are chosen. Garment types other than 2, 3, 4, 5 and 7 leave both lengths at 0 and
    ''' HemAllowance at whatever the module field already held.
    ''' </summary>
    Friend Sub ShirtNecklineFacings()
        'Shirt facing 
        'Shirt Front Neck - 
        'All neck facings for shirts extend down to bottom of garment
        'buttonholes will be added manually 
        'all body styles to same point with exceptions 
        'astyle = 9 (baby doll), 19 (gathered top shirt), 23 (hipbone length tunic - see front bp)
        'Neck facings seperate from front and back facings
        Dim FinLength, BackFinLength As Double
        Dim CfNeckPt As Point2d
        Dim CbNeckPt As Point2d
        CalcNeckline()
        GetFacingExtensions(FExtension, BExtension)
        GetCfNeckPoint(CfNeckPt)
        GetCbNeckPoint(CbNeckPt)
        Select Case giGarmentType
            Case 2, 3, 4, 7
                FinLength = -udtSetting.FinLength
                BackFinLength = -udtSetting.FinLength
                HemAllowance = udtSetting.SeamAll
            Case 5
                BackFinLength = -udtSetting.HipDepth / 2
                FinLength = -udtSetting.HipDepth / 2
                HemAllowance = udtSetting.SeamAll
        End Select
        ' BustAdj is reset so the neckline 4 and 7 closing-line heights in DrawLowerOutsideEdge
        ' use no bust adjustment.
        BustAdj = 0
        Select Case udtStyle.FNeckline
            Case 35
                SallyNecklineFacing()
            Case 34
                ShelleyNecklineFacing()
            Case 24
                PleatedFrontNeckFacing()
            Case Else
                DrawFrontNeckline(FinLength - udtSetting.CfExtension, 129, colFacingFront)
        End Select

        If (udtStyle.FNeckline = 34) Or (udtStyle.FNeckline = 35) Then
            'don't draw anything 
        Else
            DrawCenterFrontFacing(FinLength - udtSetting.CfExtension, FExtension, HemAllowance)
            If udtStyle.BNeckline <> 8 And udtStyle.BNeckline <> 9 Then
                DrawBackNeckline(BackFinLength - udtSetting.CbExtension, 139, colFacingBack)
                DrawCenterBackFacing(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension)
            End If


            DrawFacingFrontShoulderLine(CfNeckPt, CbNeckPt)
            DrawLowerOutsideEdge(CfNeckPt, CbNeckPt, FinLength - udtSetting.CfExtension, BackFinLength - udtSetting.CbExtension)
            If udtSetting.SeamAll > 0 Then
                AddSeams(129, colFacingFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(139, colFacingBack, True)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Facing for garments without lining darts, with the lengths chosen once from the style text.
    ''' Tie Front fixes BackFinLength at -2. Capelet sets only BackFinLength, leaving FinLength at
    ''' 0. As in the sheath routine, BackFinLength positions the front pieces and FinLength the back
    ''' pieces.
    ''' </summary>
    Friend Sub NoDartNecklineFacings()
        'Shirt facing, similar to shirt facing, but without darts in lining. House coats, suit jackets, caftans, etc...
        Dim FinLength, BackFinLength As Double
        Dim CfNeckPt As Point2d
        Dim CbNeckPt As Point2d
        GetCfNeckPoint(CfNeckPt)
        GetCbNeckPoint(CbNeckPt)
        Select Case giGarmentType
            Case 5
                BackFinLength = -udtSetting.HipDepth / 2
                FinLength = -udtSetting.HipDepth / 2
                HemAllowance = udtSetting.SeamAll
            Case Else
                With udtStyleText
                    Select Case .UStyle
                        Case "Capelet"
                            BackFinLength = udtMeas.Cf / 3 * 2 - 2
                        Case "Tie Front"
                            BackFinLength = -2
                            FinLength = -udtSetting.FinLength
                        Case Else
                            BackFinLength = -udtSetting.FinLength
                            FinLength = -udtSetting.FinLength
                    End Select
                End With
        End Select
        CalcNeckline()
        GetFacingExtensions(FExtension, BExtension)
        BustAdj = 0
        'Blouse Neck Facings 
        'All neck facings extend down to bottom of garment
        'buttonholes manually added and facing positions adjusted
        If udtSetting.SeamAll > 0 Then
            ' The hem width is used only when seams are on; with SeamAll at 0, HemAllowance keeps
            ' its earlier module value. Both facing drawers then set their own allowance anyway.
            HemAllowance = udtSetting.HemWidth
        End If
        'make changes using no darts 
        Select Case udtStyle.FNeckline
            Case 35
                SallyNecklineFacing()
            Case 34
                ShelleyNecklineFacing()
            Case 24
                PleatedFrontNeckFacing()
            Case Else
                DrawFrontNeckline(BackFinLength - udtSetting.CfExtension, 129, colFacingFront)
        End Select
        If (udtStyle.FNeckline = 34) Or (udtStyle.FNeckline = 35) Then ' no need to draw center back and front
            'dont draw anything 
        Else
            DrawCenterFrontFacing(BackFinLength - udtSetting.CfExtension, FExtension, HemAllowance)
            If udtStyle.BNeckline <> 8 And udtStyle.BNeckline <> 9 Then
                DrawBackNeckline(FinLength - udtSetting.CbExtension, 139, colFacingBack)
                DrawCenterBackFacing(FinLength - udtSetting.CbExtension, HemAllowance, BExtension)
            End If

            DrawFacingFrontShoulderLine(CfNeckPt, CbNeckPt)
            DrawLowerOutsideEdge(CfNeckPt, CbNeckPt, BackFinLength - udtSetting.CfExtension, FinLength - udtSetting.CbExtension)
            ' Tie Front gets no seam allowance on the front layer; the back layer still gets one.
            If udtStyleText.UStyle <> "Tie Front" Then
                If udtSetting.SeamAll > 0 Then
                    AddSeams(129, colFacingFront, True)
                End If
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(139, colFacingBack, True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws the front shoulder segment of the facing from the neck point, then hands off to the
    ''' back shoulder segment and the upper outside edges. Locate fills FShoulderPt from the neck
    ''' point, the shoulder point and the facing width, using one unit less for neckline 7.
    ''' Necklines 22 and 23 draw no shoulder segment and leave FShoulderPt unchanged.
    ''' </summary>
    Friend Sub DrawFacingFrontShoulderLine(ByVal CfNeckPt As Point2d, ByVal CbNeckPt As Point2d)
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        Select Case udtStyle.FNeckline
            Case 7
                Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth - 1, FShoulderPt)
                AddLineBP(gdpFNeckPt, FShoulderPt)
            Case 22, 23
            Case Else
                Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth, FShoulderPt)
                AddLineBP(gdpFNeckPt, FShoulderPt)
        End Select
        'draw back shoulder line
        If udtStyle.BNeckline <> 8 And udtStyle.BNeckline <> 9 And udtStyle.BNeckline <> 16 And udtStyle.BNeckline <> 13 Then
            ' Back necklines 8, 9, 13 and 16 get no back shoulder segment;
            ' DrawBackUpperOutsideEdge draws 13 and 16 from the global shoulder and armhole points
            ' instead.
            DrawFacingBackShoulderLine()
        End If
        ' Always followed by the upper outside edges, which start from the FShoulderPt set above.
        DrawUpperOutsideEdge(CfNeckPt, CbNeckPt)
    End Sub
    ''' <summary>
    ''' Copies the global back neck and shoulder points into the module fields and replaces
    ''' BShoulderPt with the Locate result for the facing width (one less for back necklines 10 and
    ''' 11). It then draws the back shoulder segment on layer 139. The front layer and color are set
    ''' again at the end so callers keep drawing front geometry.
    ''' </summary>
    Friend Sub DrawFacingBackShoulderLine()
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        BNeckPt.x = gdpBNeckPt.x
        BNeckPt.y = gdpBNeckPt.y
        BShoulderPt.x = gdpBShldPt.x
        BShoulderPt.y = gdpBShldPt.y
        Select Case udtStyle.BNeckline
            Case 10, 11
                Locate(BNeckPt, BShoulderPt, udtSetting.FacingWidth - 1, BShoulderPt)
                AddLineBP(BShoulderPt, BNeckPt)
            Case Else
                Locate(BNeckPt, BShoulderPt, udtSetting.FacingWidth, BShoulderPt)
                AddLineBP(BShoulderPt, BNeckPt)
        End Select
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub
    ''' <summary>
    ''' Draws the front facing's upper outside edge, chosen by front neckline and for some necklines
    ''' by the front closure. The edge joins FShoulderPt (or a global point) to the inner side of
    ''' the facing one facing width below the center front neck. It finishes with the back upper
    ''' edge. Front necklines not listed draw no front upper edge.
    ''' </summary>
    Friend Sub DrawUpperOutsideEdge(ByVal CfNeckPt As Point2d, ByVal CbNeckPt As Point2d)
        ' This local Int1 hides the module field of the same name, so the points found below stay
        ' inside this routine.
        Dim Int1 As Point2d
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        Dim NeckEdgePt As Point2d
        Select Case udtStyle.FNeckline
            Case 11, 12
                ' With FacingWidth 2.5 and CfNeckPt.y 14 the edge ends at (-2.5, 11.5); most
                ' branches below end at this same corner.
                dpP0.x = -(udtSetting.FacingWidth)
                dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                AddLineBP(dpP0, FShoulderPt)
            ' These necklines use AddArcBP from FShoulderPt through a point 0.25 lower in x than,
            ' and level with, the inner end. Closures 1 and 2, and any closure on garment type 4,
            ' end at x = -FacingWidth. Otherwise the end is at x = FExtension, which
            ' GetFacingExtensions sets to 0 for closures 3 and 17.
            Case 1, 21, 24, 25
                Select Case udtStyle.UClosure
                    Case 1, 2
                        dpP0.x = -udtSetting.FacingWidth 'zipper
                        dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                        dpP1.x = -(udtSetting.FacingWidth + 0.25)
                        dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                        AddArcBP(FShoulderPt, dpP1, dpP0)
                    Case Else
                        If giGarmentType = 4 Then
                            dpP0.x = -udtSetting.FacingWidth 'zipper
                            dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                            dpP1.x = -(udtSetting.FacingWidth + 0.25)
                            dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                            AddArcBP(FShoulderPt, dpP1, dpP0)
                        Else
                            'Blouse Tie is dart intercept
                            dpP0.x = FExtension
                            dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                            dpP1.x = dpP0.x - 0.25
                            dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                            AddArcBP(FShoulderPt, dpP1, dpP0)
                        End If
                End Select
            ' A straight edge from FShoulderPt to the corner one facing width left of and below
            ' the center front neck.
            Case 3, 13, 16, 19, 28
                dpP1.x = -udtSetting.FacingWidth
                dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                AddLineBP(FShoulderPt, dpP1)
            ' The edge has two parts for these necklines. LocatePtArc is given dpP2 (0.6875 beyond
            ' the neck point in x, 1.8125 above the center front neck), dpP1 and dpP0 with 0.25
            ' and returns Int1; if Int1.y exceeds dpP2.y the lookup is repeated with -0.25. LinePt
            ' and Locate then move Int1 by 0.25 at -gdRAngle and by the facing width. A line joins
            ' Int1 to FShoulderPt, and an arc joins Int1 to the inner end.
            Case 2, 27
                Select Case udtStyle.UClosure 'center front
                    Case 1, 2
                        dpP0.x = 0
                        dpP0.y = CfNeckPt.y
                        dpP1.x = -0.25
                        dpP1.y = CfNeckPt.y

                        dpP2.x = gdpFNeckPt.x + 0.6875
                        dpP2.y = CfNeckPt.y + 1.8125
                        LocatePtArc(dpP2, dpP1, dpP0, 0.25, Int1)
                        If Int1.y > dpP2.y Then
                            LocatePtArc(dpP2, dpP1, dpP0, -0.25, Int1)
                        End If
                        LinePt(dpP2, Int1, 0.25, -gdRAngle, Int1)
                        Locate(dpP2, Int1, udtSetting.FacingWidth, Int1)
                        AddLineBP(Int1, FShoulderPt)

                        ' Closures 1 and 2 end the arc at x = -FacingWidth, through a point 0.05
                        ' right of and 0.25 below Int1.
                        dpP0.x = -udtSetting.FacingWidth 'zipper
                        dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                        dpP1.x = Int1.x + 0.05
                        dpP1.y = Int1.y - 0.25
                        AddArcBP(Int1, dpP1, dpP0)
                    ' Closures 3 and 17 repeat the same construction. Garment type 4 ends the arc
                    ' at -FacingWidth as closures 1 and 2 do; other types end it at FExtension,
                    ' which is 0 for these closures.
                    Case 3, 17
                        'Blouse Tie placket is at dart intercept 
                        If giGarmentType = 4 Then
                            dpP0.x = 0
                            dpP0.y = CfNeckPt.y
                            dpP1.x = -0.25
                            dpP1.y = CfNeckPt.y

                            dpP2.x = gdpFNeckPt.x + 0.6875
                            dpP2.y = CfNeckPt.y + 1.8125
                            LocatePtArc(dpP2, dpP1, dpP0, 0.25, Int1)
                            If Int1.y > dpP2.y Then
                                LocatePtArc(dpP2, dpP1, dpP0, -0.25, Int1)
                            End If
                            LinePt(dpP2, Int1, 0.25, -gdRAngle, Int1)
                            Locate(dpP2, Int1, udtSetting.FacingWidth, Int1)
                            AddLineBP(Int1, FShoulderPt)

                            dpP0.x = -udtSetting.FacingWidth 'zipper
                            dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                            dpP1.x = Int1.x + 0.05
                            dpP1.y = Int1.y - 0.25
                            AddArcBP(Int1, dpP1, dpP0)
                        Else
                            'Style 2 Scoop Front
                            dpP0.x = 0
                            dpP0.y = CfNeckPt.y
                            dpP1.x = -0.25
                            dpP1.y = CfNeckPt.y

                            dpP2.x = gdpFNeckPt.x + 0.6875
                            dpP2.y = CfNeckPt.y + 1.8125
                            LocatePtArc(dpP2, dpP1, dpP0, 0.25, Int1)
                            If Int1.y > dpP2.y Then
                                LocatePtArc(dpP2, dpP1, dpP0, -0.25, Int1)
                            End If
                            LinePt(dpP2, Int1, 0.25, -gdRAngle, Int1)
                            Locate(dpP2, Int1, udtSetting.FacingWidth, Int1)
                            AddLineBP(Int1, FShoulderPt)

                            dpP0.x = FExtension
                            dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                            dpP1.x = dpP0.x - 0.25
                            dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                            AddArcBP(Int1, dpP1, dpP0)
                        End If
                    ' Closures 7, 4 and 6, and any closure value not listed, draw no upper front
                    ' edge for necklines 2 and 27.
                    Case 7
                    Case 0, 5
                        dpP0.x = 0
                        dpP0.y = CfNeckPt.y
                        dpP1.x = -0.25
                        dpP1.y = CfNeckPt.y

                        dpP2.x = gdpFNeckPt.x + 0.6875
                        dpP2.y = CfNeckPt.y + 1.8125
                        LocatePtArc(dpP2, dpP1, dpP0, 0.25, Int1)
                        If Int1.y > dpP2.y Then
                            LocatePtArc(dpP2, dpP1, dpP0, -0.25, Int1)
                        End If
                        LinePt(dpP2, Int1, 0.25, -gdRAngle, Int1)
                        Locate(dpP2, Int1, udtSetting.FacingWidth, Int1)
                        AddLineBP(Int1, FShoulderPt)

                        dpP0.x = FExtension
                        dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                        dpP1.x = dpP0.x - 0.25
                        dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                        AddArcBP(Int1, dpP1, dpP0)
                    Case 4
                    Case 6
                End Select
            ' Full front opening: a horizontal line at facing level from FShoulderPt.x to
            ' -FacingWidth, plus a vertical from that level up to FShoulderPt, giving a square
            ' corner.
            Case 6, 26 'Full Front Opening
                dpP0.x = FShoulderPt.x
                dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                dpP1.x = -(udtSetting.FacingWidth)
                dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)
                dpP0.x = FShoulderPt.x
                dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                dpP1.x = FShoulderPt.x
                dpP1.y = FShoulderPt.y
                AddLineBP(dpP0, dpP1)
            ' The edge starts at NeckEdgePt, 0.5 beyond the neck point less the facing width and
            ' one unit above the center front neck; with gdpFNeckPt.x 3 and FacingWidth 2.5,
            ' NeckEdgePt.x = 3 + 0.5 - 2.5 = 1.
            Case 5
                NeckEdgePt.x = gdpFNeckPt.x + 0.5 - udtSetting.FacingWidth
                NeckEdgePt.y = CfNeckPt.y + 1
                AddLineBP(NeckEdgePt, FShoulderPt)
                dpP0.x = -udtSetting.FacingWidth
                dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                dpP1.x = NeckEdgePt.x + 0.05
                dpP1.y = NeckEdgePt.y - 0.25
                AddArcBP(NeckEdgePt, dpP1, dpP0)
            Case 4, 17
                dpP0.x = -udtSetting.FacingWidth
                dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                AddLineBP(dpP0, FShoulderPt)
            Case 7, 15
                dpP1.x = -udtSetting.FacingWidth
                dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                AddLineBP(FShoulderPt, dpP1)
            ' Neckline 30 arcs from FShoulderPt through a point 0.25 below it to the usual inner
            ' corner.
            Case 30
                dpP0.x = -udtSetting.FacingWidth
                dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                dpP1.x = FShoulderPt.x
                dpP1.y = FShoulderPt.y - 0.25
                AddArcBP(FShoulderPt, dpP1, dpP0)
            ' Neckline 22 has no shoulder segment, so its edge drops vertically from the global
            ' front armhole intersection to facing level and runs across; neckline 23 does the
            ' same from the shoulder point, one unit further out in x.
            Case 22
                dpP0.x = gdpFArmscyeInt.x
                dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                AddLineBP(gdpFArmscyeInt, dpP0)
                dpP1.x = -udtSetting.FacingWidth
                dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)
            Case 23
                dpP0.x = gdpFShldPt.x + 1
                dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                AddLineBP(gdpFShldPt, dpP0)
                dpP1.x = -udtSetting.FacingWidth
                dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)
            ' Necklines 9, 10 and 18 drop straight down from FShoulderPt to facing level, then run
            ' across to -FacingWidth.
            Case 9, 10, 18
                dpP0.x = FShoulderPt.x
                dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                AddLineBP(FShoulderPt, dpP0)
                dpP1.x = -udtSetting.FacingWidth
                dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)
        End Select
        ' The back upper edge is drawn after the front one for every front neckline.
        DrawBackUpperOutsideEdge(CbNeckPt)
    End Sub

    ''' <summary>
    ''' Draws the back facing's upper outside edge on layer 139 by back neckline, after computing
    ''' BShoulderPt again. Center back lies at x = -gdBodyWidth, so inner ends are placed as offsets
    ''' from it. Back necklines not listed, including 8 and 9, get no back upper edge. The front
    ''' layer and color are set again before returning.
    ''' </summary>
    Friend Sub DrawBackUpperOutsideEdge(ByVal CbNeckPt As Point2d)
        'blouse back upper outside neckline
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        Select Case udtStyle.BNeckline
            ' For 10 and 11, Locate starts from the BNeckPt and BShoulderPt left by
            ' DrawFacingBackShoulderLine, so that routine must run first. Every other neckline
            ' rebuilds BShoulderPt from the global back shoulder point, so its result does not
            ' depend on earlier calls.
            Case 10, 11
                Locate(BNeckPt, BShoulderPt, udtSetting.FacingWidth - 1, BShoulderPt)
            Case Else
                BShoulderPt.x = gdpBShldPt.x
                BShoulderPt.y = gdpBShldPt.y
                Locate(gdpBNeckPt, BShoulderPt, udtSetting.FacingWidth, BShoulderPt)
        End Select
        Select Case udtStyle.BNeckline
            ' Neckline 13 starts at the global back shoulder point, drops to facing level one unit
            ' lower in x, then runs across. Closure 3 stops one facing width plus one short of
            ' center back: with gdBodyWidth 8 and FacingWidth 2.5 the end is at -(8 - 2.5 - 1) =
            ' -4.5 instead of -8.
            Case 13
                dpP0.x = gdpBShldPt.x - 1
                dpP0.y = CbNeckPt.y - udtSetting.FacingWidth
                AddLineBP(gdpBShldPt, dpP0)
                Select Case udtStyle.BClosure
                    Case 3
                        dpP1.x = -(gdBodyWidth - udtSetting.FacingWidth - 1)
                    Case Else
                        dpP1.x = -gdBodyWidth
                End Select
                dpP1.y = CbNeckPt.y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)

            ' Neckline 16 works like 13 but starts from the back armhole intersection and drops
            ' vertically to facing level.
            Case 16
                dpP0.x = gdpBArmscyeInt.x
                dpP0.y = CbNeckPt.y - udtSetting.FacingWidth
                AddLineBP(gdpBArmscyeInt, dpP0)
                Select Case udtStyle.BClosure
                    Case 3
                        dpP1.x = -(gdBodyWidth - udtSetting.FacingWidth - 1)
                    Case Else
                        dpP1.x = -gdBodyWidth
                End Select
                dpP1.y = CbNeckPt.y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)
            ' Neckline 4 arcs from one facing width inside center back, 0.5 plus the facing width
            ' below the back neck point, to BShoulderPt.
            Case 4
                dpP0.x = -gdBodyWidth + udtSetting.FacingWidth
                dpP0.y = gdpBNeckPt.y - 0.5 - udtSetting.FacingWidth
                dpP1.x = dpP0.x + 0.25
                dpP1.y = dpP0.y
                AddArcBP(dpP0, dpP1, BShoulderPt)
            ' For 10 and 11 a straight line runs from BShoulderPt to a point one facing width
            ' inside center back at facing level.
            Case 10, 11 'curve neck back
                dpP0.x = gdpBNeckPt.x
                dpP0.y = gdpBNeckPt.y
                dpP1.x = -gdBodyWidth + udtSetting.FacingWidth
                dpP1.y = CbNeckPt.y - udtSetting.FacingWidth
                AddLineBP(BShoulderPt, dpP1)
            ' Back closure necklines end one unit further inside than the facing width: -8 + 2.5 +
            ' 1 = -4.5 for a body width of 8 and facing width of 2.5.
            Case 2, 3, 5, 6 'Style Back Closures
                dpP0.x = -gdBodyWidth + udtSetting.FacingWidth + 1
                dpP0.y = CbNeckPt.y - udtSetting.FacingWidth
                AddLineBP(dpP0, BShoulderPt)
            ' Curved backs lower the inner end by the back neck depth as well as the facing width.
            Case 7, 14 'CurveBack
                dpP0.x = -gdBodyWidth + udtSetting.FacingWidth
                dpP0.y = CbNeckPt.y - udtSetting.BNeckDepth - udtSetting.FacingWidth
                AddLineBP(dpP0, BShoulderPt)
            ' Back zipper or placket closures (3, 4) end the arc one facing width inside center
            ' back; other closures reach center back itself. Both arcs pass through a point 0.25
            ' higher in x than their start.
            Case 1, 17 'Card Neck 
                Select Case udtStyle.BClosure
                    Case 3, 4
                        dpP0.x = -(gdBodyWidth - udtSetting.FacingWidth)
                        dpP0.y = CbNeckPt.y - udtSetting.FacingWidth
                        dpP1.x = dpP0.x + 0.25
                        dpP1.y = CbNeckPt.y - udtSetting.FacingWidth
                        AddArcBP(dpP0, dpP1, BShoulderPt)
                    Case Else
                        dpP0.x = -gdBodyWidth
                        dpP0.y = CbNeckPt.y - udtSetting.FacingWidth
                        dpP1.x = dpP0.x + 0.25
                        dpP1.y = CbNeckPt.y - udtSetting.FacingWidth
                        AddArcBP(dpP0, dpP1, BShoulderPt)
                End Select
        End Select
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub
    ''' <summary>
    ''' Draws the front facing's lower edges on layer 129, chosen by front closure, front neckline,
    ''' hem shape and garment type, and finishes with the back lower edge. FinLength and
    ''' BackFinLength arrive already reduced by the center front and center back extensions. The
    ''' CfNeckPt argument is fetched again here. Branches that read FShoulderPt, FExtension or CfHem
    ''' need the shoulder segment, GetFacingExtensions and DrawCenterFrontFacing to have run first.
    ''' </summary>
    Friend Sub DrawLowerOutsideEdge(ByVal CfNeckPt As Point2d, ByVal CbNeckPt As Point2d, ByVal FinLength As Double, ByVal BackFinLength As Double)
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        'draw Lower front facing 
        GetCfNeckPoint(CfNeckPt)
        ' Only FHip is used below, as the front side seam x = -FHip.
        GetHip(FHip, BHip)
        Select Case udtStyle.UClosure
            ' GetFacingExtensions gives this closure FExtension = BustPoint + 1, so a BustPoint of
            ' 3.5 puts the diagonal's lower point at x = 4.5 - 3 = 1.5.
            Case 11
                Select Case giGarmentType
                    Case 2, 4, 7
                        Select Case udtStyleText.UStyle
                            ' Peplum: a hem line across the facing width at FinLength, a diagonal
                            ' from FShoulderPt to (FExtension - 3, center front neck y), and a
                            ' line from there to the inner hem corner.
                            Case "Peplum"
                                dpP0.x = 0
                                dpP0.y = FinLength
                                dpP1.x = -udtSetting.FacingWidth
                                dpP1.y = FinLength
                                AddLineBP(dpP0, dpP1)
                                dpP0.x = FExtension - 3
                                dpP0.y = CfNeckPt.y
                                AddLineBP(FShoulderPt, dpP0)
                                dpP1.x = -udtSetting.FacingWidth
                                dpP1.y = FinLength
                                AddLineBP(dpP0, dpP1)

                            ' Other styles reset CfHem to (-FExtension, FinLength -
                            ' FrontHemDepth), replacing the value from DrawCenterFrontFacing. They
                            ' draw a hem from there to the side, a diagonal from FShoulderPt to y
                            ' = 0 and on to -(FExtension + 1), and a 3-unit rise at the side
                            ' joined back to that point.
                            Case Else
                                CfHem.x = -FExtension
                                CfHem.y = FinLength - udtSetting.FrontHemDepth
                                FSideHem.x = -FHip
                                FSideHem.y = FinLength
                                AddLineBP(CfHem, FSideHem)
                                dpP0.x = FExtension - 3
                                dpP0.y = 0
                                AddLineBP(FShoulderPt, dpP0)
                                dpP1.x = -(FExtension + 1)
                                dpP1.y = FinLength
                                AddLineBP(dpP0, dpP1)
                                'side seam to side seam no cf seam
                                dpP0.x = FSideHem.x
                                dpP0.y = FinLength + 3
                                AddLineBP(FSideHem, dpP0)
                                dpP1.x = -(FExtension + 1)
                                dpP1.y = FinLength
                                AddLineBP(dpP0, dpP1)
                        End Select
                    ' For garment types 3 and 5 the diagonal ends at y = 0 for pants (ULength 4)
                    ' and at the center front neck less the front neck depth otherwise. Other
                    ' garment types with closure 11 get no front lower edge.
                    Case 3, 5
                        Select Case udtStyle.ULength
                            Case 4 'pant
                                dpP0.x = 0
                                dpP0.y = FinLength
                                dpP1.x = -udtSetting.FacingWidth
                                dpP1.y = FinLength
                                AddLineBP(dpP0, dpP1)
                                dpP0.x = FExtension - 3
                                dpP0.y = 0
                                AddLineBP(FShoulderPt, dpP0)
                                dpP1.x = -udtSetting.FacingWidth
                                dpP1.y = FinLength
                                AddLineBP(dpP0, dpP1)
                            Case Else
                                dpP0.x = 0
                                dpP0.y = FinLength
                                dpP1.x = -udtSetting.FacingWidth
                                dpP1.y = FinLength
                                AddLineBP(dpP0, dpP1)
                                'added dart intercept FNeckinfo 112004
                                dpP0.x = FExtension - 3
                                dpP0.y = CfNeckPt.y - udtSetting.FNeckDepth
                                AddLineBP(FShoulderPt, dpP0)
                                dpP1.x = -udtSetting.FacingWidth
                                dpP1.y = FinLength
                                AddLineBP(dpP0, dpP1)
                        End Select
                End Select
            ' Closures 3 and 17 have FExtension 0, so lines starting at FExtension start at center
            ' front.
            Case 3, 17
                Select Case udtStyle.FNeckline
                    Case 3, 5, 6, 16, 17, 22, 23, 26, 28
                        ' Collar style 33, and garment type 4 in the other branch, draw the same L
                        ' shape: a hem line from FExtension to -FacingWidth at FinLength and an
                        ' inner edge from facing level to FinLength.
                        Select Case udtStyle.CollarStyle
                            Case 33 'sally tie
                                dpP0.x = FExtension
                                dpP0.y = FinLength
                                dpP1.x = -udtSetting.FacingWidth
                                dpP1.y = FinLength
                                AddLineBP(dpP0, dpP1)
                                dpP0.x = -udtSetting.FacingWidth 'Left
                                dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                                dpP1.x = -udtSetting.FacingWidth 'Right
                                dpP1.y = FinLength
                                AddLineBP(dpP0, dpP1)

                            Case Else
                                If giGarmentType = 4 Then
                                    dpP0.x = FExtension
                                    dpP0.y = FinLength
                                    dpP1.x = -udtSetting.FacingWidth
                                    dpP1.y = FinLength
                                    AddLineBP(dpP0, dpP1)
                                    dpP0.x = -udtSetting.FacingWidth 'Left
                                    dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                                    dpP1.x = -udtSetting.FacingWidth 'Right
                                    dpP1.y = FinLength
                                    AddLineBP(dpP0, dpP1)
                                Else
                                    ' HemShape 4 draws a pointed hem: a line from FExtension to
                                    ' CfHem, lines from CfHem and from the side hem point to a tip
                                    ' at (-BustPoint, CfHem.y - FrontHemDepth), a 3-unit rise at
                                    ' the side, and inner lines meeting at (-BustPoint, CfHem.y).
                                    ' CfHem.y comes from DrawCenterFrontFacing: facing level for
                                    ' closure 3, FinLength for closure 17.
                                    Select Case udtStyle.HemShape
                                        Case 4
                                            FSideHem.x = -FHip
                                            FSideHem.y = FinLength
                                            dpP0.x = FExtension
                                            dpP0.y = CfHem.y
                                            AddLineBP(dpP0, CfHem)
                                            dpP0.x = -udtMeas.BustPoint
                                            dpP0.y = CfHem.y - udtSetting.FrontHemDepth
                                            AddLineBP(dpP0, CfHem)
                                            dpP0.x = -udtMeas.BustPoint
                                            dpP0.y = CfHem.y - udtSetting.FrontHemDepth
                                            AddLineBP(dpP0, FSideHem)
                                            dpP0.x = FSideHem.x
                                            dpP0.y = FinLength + 3
                                            AddLineBP(FSideHem, dpP0)
                                            dpP0.x = -udtSetting.FacingWidth
                                            dpP0.y = CfHem.y + udtSetting.FacingWidth
                                            dpP1.x = -udtSetting.FacingWidth
                                            dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                                            AddLineBP(dpP0, dpP1)
                                            dpP0.x = FSideHem.x
                                            dpP0.y = FinLength + 3
                                            dpP1.x = -udtMeas.BustPoint
                                            dpP1.y = CfHem.y
                                            AddLineBP(dpP0, dpP1)
                                            dpP0.x = -udtSetting.FacingWidth
                                            dpP0.y = CfHem.y + udtSetting.FacingWidth
                                            dpP1.x = -udtMeas.BustPoint
                                            dpP1.y = CfHem.y
                                            AddLineBP(dpP0, dpP1)

                                        Case 6
                                            dpP0.x = -3
                                            dpP0.y = FinLength
                                            dpP1.x = -FHip
                                            dpP1.y = FinLength
                                            AddLineBP(dpP0, dpP1)
                                            dpP0.x = -udtSetting.FacingWidth
                                            dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                                            dpP1.x = -udtSetting.FacingWidth
                                            dpP1.y = FinLength + 3
                                            AddLineBP(dpP0, dpP1)
                                            dpP0.x = -udtSetting.FacingWidth
                                            dpP0.y = FinLength + 3
                                            dpP1.x = -FHip
                                            dpP1.y = FinLength + 3
                                            AddLineBP(dpP0, dpP1)
                                            dpP0.x = -FHip
                                            dpP0.y = FinLength
                                            dpP1.x = -FHip
                                            dpP1.y = FinLength + 3
                                            AddLineBP(dpP0, dpP1)

                                        ' Other hem shapes only close the top of the facing with a
                                        ' horizontal line at facing level from FExtension to
                                        ' -FacingWidth.
                                        Case Else
                                            dpP0.x = FExtension
                                            dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                                            dpP1.x = -udtSetting.FacingWidth
                                            dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                                            AddLineBP(dpP0, dpP1)
                                    End Select
                                End If

                        End Select
                    ' These necklines run the facing to the hem only on garment type 4; other
                    ' types close it at facing level.
                    Case 4, 7, 9, 10, 15, 18
                        If giGarmentType = 4 Then
                            dpP0.x = FExtension
                            dpP0.y = FinLength
                            dpP1.x = -udtSetting.FacingWidth
                            dpP1.y = FinLength
                            AddLineBP(dpP0, dpP1)
                            dpP0.x = -udtSetting.FacingWidth 'Left
                            dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                            dpP1.x = -udtSetting.FacingWidth 'Right
                            dpP1.y = FinLength
                            AddLineBP(dpP0, dpP1)
                        Else
                            dpP0.x = FExtension
                            dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                            dpP1.x = -udtSetting.FacingWidth
                            dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                            AddLineBP(dpP0, dpP1)
                        End If
                    ' Remaining necklines repeat the hem-shape cases above. For other hem shapes
                    ' only garment type 4 gets lines, so other types draw no front lower edge
                    ' here.
                    Case Else 'most front necklines
                        Select Case udtStyle.HemShape
                            Case 4
                                FSideHem.x = -FHip
                                FSideHem.y = FinLength
                                dpP0.x = FExtension
                                dpP0.y = CfHem.y
                                AddLineBP(dpP0, CfHem)
                                dpP0.x = -udtMeas.BustPoint
                                dpP0.y = CfHem.y - udtSetting.FrontHemDepth
                                AddLineBP(dpP0, CfHem)
                                dpP0.x = -udtMeas.BustPoint
                                dpP0.y = CfHem.y - udtSetting.FrontHemDepth
                                AddLineBP(dpP0, FSideHem)
                                dpP0.x = FSideHem.x
                                dpP0.y = FinLength + 3
                                AddLineBP(FSideHem, dpP0)
                                dpP0.x = -udtSetting.FacingWidth
                                dpP0.y = CfHem.y + udtSetting.FacingWidth
                                dpP1.x = -udtSetting.FacingWidth
                                dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                                AddLineBP(dpP0, dpP1)
                                dpP0.x = FSideHem.x
                                dpP0.y = FinLength + 3
                                dpP1.x = -udtMeas.BustPoint
                                dpP1.y = CfHem.y
                                AddLineBP(dpP0, dpP1)
                                dpP0.x = -udtSetting.FacingWidth
                                dpP0.y = CfHem.y + udtSetting.FacingWidth
                                dpP1.x = -udtMeas.BustPoint
                                dpP1.y = CfHem.y
                                AddLineBP(dpP0, dpP1)

                            Case 6
                                dpP0.x = -3
                                dpP0.y = FinLength
                                dpP1.x = -FHip
                                dpP1.y = FinLength
                                AddLineBP(dpP0, dpP1)
                                dpP0.x = -udtSetting.FacingWidth
                                dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                                dpP1.x = -udtSetting.FacingWidth
                                dpP1.y = FinLength + 3
                                AddLineBP(dpP0, dpP1)
                                dpP0.x = -udtSetting.FacingWidth
                                dpP0.y = FinLength + 3
                                dpP1.x = -FHip
                                dpP1.y = FinLength + 3
                                AddLineBP(dpP0, dpP1)
                                dpP0.x = -FHip
                                dpP0.y = FinLength
                                dpP1.x = -FHip
                                dpP1.y = FinLength + 3
                                AddLineBP(dpP0, dpP1)

                            Case Else
                                If giGarmentType = 4 Then
                                    dpP0.x = FExtension
                                    dpP0.y = FinLength
                                    dpP1.x = -udtSetting.FacingWidth
                                    dpP1.y = FinLength
                                    AddLineBP(dpP0, dpP1)
                                    dpP0.x = -udtSetting.FacingWidth
                                    dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                                    dpP1.x = -udtSetting.FacingWidth
                                    dpP1.y = FinLength
                                    AddLineBP(dpP0, dpP1)
                                End If
                        End Select
                End Select
            ' Closures 0 and 5 never run the facing to the hem. Each listed neckline gets one
            ' horizontal closing line; unlisted necklines get none.
            Case 0, 5
                Select Case udtStyle.FNeckline
                    Case 3, 5, 6, 16, 17, 19, 22, 23, 26, 28
                        dpP0.x = FExtension
                        dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                        dpP1.x = -udtSetting.FacingWidth
                        dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                        AddLineBP(dpP0, dpP1)
                    ' Neckline 7 places the line from the center front length, not the neck point:
                    ' with Cf 14, BustAdj 0 and FacingWidth 2.5 it lies at 14 + 1 + 0 - 2.5 =
                    ' 12.5. Neckline 4 adds 0.5 instead of 1.
                    Case 7
                        dpP0.x = FExtension
                        dpP0.y = udtMeas.Cf + 1 + BustAdj * 2 - udtSetting.FacingWidth
                        dpP1.x = -udtSetting.FacingWidth
                        dpP1.y = udtMeas.Cf + 1 + BustAdj * 2 - udtSetting.FacingWidth
                        AddLineBP(dpP0, dpP1)
                    Case 4
                        dpP0.x = FExtension
                        dpP0.y = udtMeas.Cf + 0.5 + BustAdj * 2 - udtSetting.FacingWidth
                        dpP1.x = -udtSetting.FacingWidth
                        dpP1.y = udtMeas.Cf + 0.5 + BustAdj * 2 - udtSetting.FacingWidth
                        AddLineBP(dpP0, dpP1)
                    Case 9, 10, 15, 18
                        dpP0.x = FExtension
                        dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                        dpP1.x = -udtSetting.FacingWidth
                        dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                        AddLineBP(dpP0, dpP1)
                End Select
            ' For closure 12 the inner edge is drawn with DrawMarkings rather than AddLineBP. When
            ' seams are on, two more marking lines are offset by SeamAll, for example at x = -2.5
            ' - 0.625 = -3.125 for a facing width of 2.5 and SeamAll of 0.625.
            Case 12
                dpP0.x = -udtSetting.FacingWidth
                dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                dpP1.x = -udtSetting.FacingWidth
                dpP1.y = FinLength
                DrawMarkings(dpP0, dpP1) 'facing will be seperate piece over cf BP
                dpP0.x = -udtSetting.FacingWidth
                dpP0.y = FinLength
                dpP1.x = 0
                dpP1.y = FinLength
                AddLineBP(dpP0, dpP1)
                If udtSetting.SeamAll > 0 Then
                    dpP0.x = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP0.y = CfNeckPt.y - udtSetting.FacingWidth + udtSetting.SeamAll
                    dpP1.x = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.y = FinLength - udtSetting.SeamAll
                    DrawMarkings(dpP0, dpP1)
                    dpP0.x = -udtSetting.FacingWidth
                    dpP0.y = FinLength - udtSetting.SeamAll
                    dpP1.x = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.y = FinLength - udtSetting.SeamAll
                    DrawMarkings(dpP0, dpP1)
                End If
            ' Closure 7 gets no front lower edge.
            Case 7
            ' All other closures, including 1, 2, 8, 13 and 14, come here. Necklines 4 and 7 get
            ' an inner edge down to FinLength plus a hem line from FExtension; other necklines are
            ' chosen by hem shape.
            Case Else 'most front necklines
                Select Case udtStyle.FNeckline
                    Case 4, 7
                        dpP0.x = -udtSetting.FacingWidth
                        dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                        dpP1.x = -udtSetting.FacingWidth
                        dpP1.y = FinLength
                        AddLineBP(dpP0, dpP1) 'front facing left
                        dpP0.x = FExtension
                        dpP0.y = FinLength
                        dpP1.x = -udtSetting.FacingWidth
                        dpP1.y = FinLength
                        AddLineBP(dpP0, dpP1) 'Right
                    Case Else
                        Select Case udtStyle.HemShape
                            Case 4
                                FSideHem.x = -FHip
                                FSideHem.y = FinLength
                                dpP0.x = FExtension
                                dpP0.y = CfHem.y
                                AddLineBP(dpP0, CfHem)
                                dpP0.x = -udtMeas.BustPoint
                                dpP0.y = CfHem.y - udtSetting.FrontHemDepth
                                AddLineBP(dpP0, CfHem)
                                dpP0.x = -udtMeas.BustPoint
                                dpP0.y = CfHem.y - udtSetting.FrontHemDepth
                                AddLineBP(dpP0, FSideHem)
                                dpP0.x = FSideHem.x
                                dpP0.y = FinLength + 3
                                AddLineBP(FSideHem, dpP0)
                                dpP0.x = -udtSetting.FacingWidth
                                dpP0.y = CfHem.y + udtSetting.FacingWidth
                                dpP1.x = -udtSetting.FacingWidth
                                dpP1.y = CfNeckPt.y - udtSetting.FacingWidth
                                AddLineBP(dpP0, dpP1)
                                dpP0.x = FSideHem.x
                                dpP0.y = FinLength + 3
                                dpP1.x = -udtMeas.BustPoint
                                dpP1.y = CfHem.y
                                AddLineBP(dpP0, dpP1)
                                dpP0.x = -udtSetting.FacingWidth
                                dpP0.y = CfHem.y + udtSetting.FacingWidth
                                dpP1.x = -udtMeas.BustPoint
                                dpP1.y = CfHem.y
                                AddLineBP(dpP0, dpP1)

                            Case 6
                                dpP0.x = -3
                                dpP0.y = FinLength
                                dpP1.x = -FHip
                                dpP1.y = FinLength
                                AddLineBP(dpP0, dpP1)
                                dpP0.x = -udtSetting.FacingWidth
                                dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                                dpP1.x = -udtSetting.FacingWidth
                                dpP1.y = FinLength + 3
                                AddLineBP(dpP0, dpP1)
                                dpP0.x = -udtSetting.FacingWidth
                                dpP0.y = FinLength + 3
                                dpP1.x = -FHip
                                dpP1.y = FinLength + 3
                                AddLineBP(dpP0, dpP1)
                                dpP0.x = -FHip
                                dpP0.y = FinLength
                                dpP1.x = -FHip
                                dpP1.y = FinLength + 3
                                AddLineBP(dpP0, dpP1)

                            Case Else 'most front necklines
                                ' Tie Front stops the inner edge at y = 0 and runs its hem line
                                ' from FExtension only to x = 0, not to the inner edge.
                                If udtStyleText.UStyle = "Tie Front" Then
                                    dpP0.x = -udtSetting.FacingWidth
                                    dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                                    dpP1.x = -udtSetting.FacingWidth
                                    dpP1.y = 0
                                    AddLineBP(dpP0, dpP1) 'front facing left
                                    dpP0.x = FExtension
                                    dpP0.y = FinLength
                                    dpP1.x = 0
                                    dpP1.y = FinLength
                                    AddLineBP(dpP0, dpP1) 'Right
                                Else
                                    dpP0.x = -udtSetting.FacingWidth
                                    dpP0.y = CfNeckPt.y - udtSetting.FacingWidth
                                    dpP1.x = -udtSetting.FacingWidth
                                    dpP1.y = FinLength
                                    AddLineBP(dpP0, dpP1) 'front facing left
                                    dpP0.x = FExtension
                                    dpP0.y = FinLength
                                    dpP1.x = -udtSetting.FacingWidth
                                    dpP1.y = FinLength
                                    AddLineBP(dpP0, dpP1) 'Right
                                End If
                        End Select
                End Select
        End Select
        ' BackFinLength is passed on unchanged; callers have already subtracted CbExtension.
        DrawBackLowerOutsideEdge(CbNeckPt, BackFinLength)
    End Sub

    ''' <summary>
    ''' Draws the back facing's lower edge on layer 139. Back closures 0 to 2 get only a short
    ''' closing line at facing level: FacingWidth + 1 long for back necklines 2, 3, 5 and 6,
    ''' FacingWidth long for 4, 10 and 11, and none for the rest. Every other closure gets an inner
    ''' vertical edge down to BackFinLength and a hem line ending at CbNeckPt.x - BExtension. The
    ''' front layer and color are set again at the end.
    ''' </summary>
    Friend Sub DrawBackLowerOutsideEdge(ByVal CbNeckPt As Point2d, ByVal BackFinLength As Double)
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        Select Case udtStyle.BClosure
            Case 0, 1, 2 'shirt back facing close to the edge of center back
                Select Case udtStyle.BNeckline
                    Case 2, 3, 5, 6
                        dpP0.x = CbNeckPt.x
                        dpP0.y = CbNeckPt.y - udtSetting.FacingWidth
                        dpP1.x = CbNeckPt.x + udtSetting.FacingWidth + 1
                        dpP1.y = CbNeckPt.y - udtSetting.FacingWidth
                        AddLineBP(dpP0, dpP1)
                    Case 4, 10, 11
                        dpP0.x = CbNeckPt.x
                        dpP0.y = CbNeckPt.y - udtSetting.FacingWidth
                        dpP1.x = CbNeckPt.x + udtSetting.FacingWidth
                        dpP1.y = CbNeckPt.y - udtSetting.FacingWidth
                        AddLineBP(dpP0, dpP1)
                End Select
            Case Else 'open
                Select Case udtStyle.BNeckline
                    ' Take CbNeckPt.x -8, FacingWidth 2.5 and BExtension 0.5: the vertical is at x
                    ' = -5.5 and the hem line runs from -5.5 to -8.5. The other necklines place
                    ' the vertical one unit further in, at -4.5.
                    Case 1, 4, 10, 11, 17
                        dpP0.x = CbNeckPt.x + udtSetting.FacingWidth
                        dpP0.y = CbNeckPt.y - udtSetting.FacingWidth
                        dpP1.x = CbNeckPt.x + udtSetting.FacingWidth
                        dpP1.y = BackFinLength
                        AddLineBP(dpP0, dpP1)
                        dpP0.x = CbNeckPt.x + udtSetting.FacingWidth
                        dpP0.y = BackFinLength
                        dpP1.x = CbNeckPt.x - BExtension
                        dpP1.y = BackFinLength
                        AddLineBP(dpP0, dpP1)
                    Case Else 'open
                        dpP0.x = CbNeckPt.x + udtSetting.FacingWidth + 1
                        dpP0.y = CbNeckPt.y - udtSetting.FacingWidth
                        dpP1.x = CbNeckPt.x + udtSetting.FacingWidth + 1
                        dpP1.y = BackFinLength
                        AddLineBP(dpP0, dpP1)
                        dpP0.x = CbNeckPt.x + udtSetting.FacingWidth + 1
                        dpP0.y = BackFinLength
                        dpP1.x = CbNeckPt.x - BExtension
                        dpP1.y = BackFinLength
                        AddLineBP(dpP0, dpP1)
                End Select
        End Select
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub

    ''' <summary>
    ''' Draws the center front edge of the front neck facing, chosen by front closure, then labels
    ''' the piece. The FExtension and HemAllowance parameters hide the module fields of the same
    ''' names. CfHem starts at (0, FinLength); closures 0, 5, 14 and 3 raise it to facing level, and
    ''' DrawLowerOutsideEdge later reads CfHem.y. Closures not listed get no center front edge, but
    ''' the label is still placed.
    ''' </summary>
    Friend Sub DrawCenterFrontFacing(ByVal FinLength As Double, ByVal FExtension As Double, ByVal HemAllowance As Double)
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        Dim CfNeckPt As Point2d
        GetCfNeckPoint(CfNeckPt)

        Dim Cfneck As Point2d
        Cfneck.x = gdpFNeckPt.x
        Cfneck.y = gdpFNeckPt.y

        CfHem.x = 0
        CfHem.y = FinLength
        ' Whatever allowance the caller passes, the closure drawers below receive SeamAll.
        HemAllowance = udtSetting.SeamAll 'added for UGent2bInfo added 121704
        Select Case udtStyle.UClosure 'Draw Neck facing left
            Case 0, 5, 14 'no buttons for draping
                CfHem.x = 0
                CfHem.y = CfNeckPt.y - udtSetting.FacingWidth
                DrawFrontNoClosure(FExtension, CfNeckPt, Cfneck, CfHem, HemAllowance, 129, colFacingFront)
            Case 1, 2
                DrawSingleBreastedClosure(FExtension, CfNeckPt, Cfneck, CfHem, HemAllowance, 129, colFacingFront)
            Case 3 'zipper closure in center back
                CfHem.x = 0
                CfHem.y = CfNeckPt.y - udtSetting.FacingWidth
                DrawFrontZipperClosure(FExtension, CfNeckPt, Cfneck, CfHem, HemAllowance, 129, colFacingFront)
            Case 17 'zipper closure in center front
                DrawFrontZipperClosure(FExtension, CfNeckPt, Cfneck, CfHem, HemAllowance, 129, colFacingFront)
            Case 13 'surplice closure end at closure BP
                DrawSurpliceClosure(FExtension, Cfneck, CfHem, HemAllowance, 129, colFacingFront)

            Case 8 'shirt front button placket
                DrawButtonPlacketClosure(FExtension, CfNeckPt, Cfneck, CfHem, HemAllowance, 129, colFacingFront)
            Case 7
                DrawHiddenPlacketClosure(FExtension, CfNeckPt, Cfneck, CfHem, HemAllowance, 129, colFacingFront)
            Case 11
                DrawVeeFrontClosure(FExtension, CfNeckPt, Cfneck, CfHem, HemAllowance, 129, colFacingFront)
            Case 12
                DrawDiagonalClosure(FExtension, CfNeckPt, CfHem, HemAllowance, 129, colFacingFront)

        End Select
        ' The label sits a quarter unit inside the facing's inner edge and half a unit below the
        ' center front neck; gsPieceName is set just before DrawText, which is given only the
        ' point and layer.
        dpP0.x = -(udtSetting.FacingWidth - 0.25)
        dpP0.y = CfNeckPt.y - 0.5
        gsPieceName = "Neck Facing Front"
        DrawText(dpP0, 129)

    End Sub
    ''' <summary>
    ''' Draws the center back edge of the back neck facing, chosen by back closure, and labels it on
    ''' layer 139, then sets layer 129 again. The HemAllowance argument is always replaced. Garment
    ''' types 3 and 5, and otherwise hem shapes 2, 3, 5 and 8, use SeamAll; every other case uses
    ''' HemWidth.
    ''' </summary>
    Friend Sub DrawCenterBackFacing(ByVal BackFinLength As Double, ByVal HemAllowance As Double, ByVal BExtension As Double)
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        Select Case giGarmentType
            Case 5
                HemAllowance = udtSetting.SeamAll
            Case 3
                HemAllowance = udtSetting.SeamAll
            Case Else
                Select Case udtStyle.HemShape
                    Case 2, 3, 5, 8
                        HemAllowance = udtSetting.SeamAll
                    Case Else
                        HemAllowance = udtSetting.HemWidth
                End Select
        End Select
        'Draw Neck facing right
        Dim CbNeckPt As Point2d
        GetCbNeckPoint(CbNeckPt)
        Dim CbNeck As Point2d
        CbNeck.x = gdpBNeckPt.x
        CbNeck.y = gdpBNeckPt.y
        Dim CbHem As Point2d
        ' Center back lies at x = -gdBodyWidth. Closures 0, 1 and 2 end one facing width below the
        ' center back neck, while 3 and 4 run down to BackFinLength. Other closure values get no
        ' center back edge.
        Select Case udtStyle.BClosure
            Case 0 'no closure
                CbHem.x = -gdBodyWidth
                CbHem.y = CbNeckPt.y - udtSetting.FacingWidth
                DrawBackNoClosure(BExtension, CbNeckPt, CbNeck, CbHem, HemAllowance)
            Case 1, 2
                CbHem.x = -gdBodyWidth
                CbHem.y = CbNeckPt.y - udtSetting.FacingWidth
                DrawBackZipperClosure(BExtension, CbNeckPt, CbNeck, CbHem, HemAllowance)
            Case 4
                CbHem.x = -gdBodyWidth
                CbHem.y = BackFinLength
                DrawBackOverlapClosure(BExtension, CbNeckPt, CbNeck, CbHem, HemAllowance)
            Case 3
                CbHem.x = -gdBodyWidth
                CbHem.y = BackFinLength
                DrawBackPlacketClosure(BExtension, CbNeckPt, CbNeck, CbHem, HemAllowance)
        End Select
        ' The label sits one unit inside center back and a third of the facing width below the
        ' center back neck, for example y = 13 - 2.5 / 3 ≈ 12.17.
        dpP0.x = -(gdBodyWidth - 1)
        dpP0.y = CbNeckPt.y - udtSetting.FacingWidth / 3
        gsPieceName = "Neck Facing Back"
        DrawText(dpP0, 139)
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub
    ''' <summary>
    ''' Returns the front and back extensions through its ByRef parameters and also sets the global
    ''' hemline extensions gdFHemlineExt and gdBHemlineExt. Both depend on a button offset of 0.25
    ''' for buttons narrower than 0.75 and 0.5 otherwise, plus 0.25 for front neckline 28. Callers
    ''' here pass the module FExtension and BExtension, which the edge routines read later.
    ''' </summary>
    Friend Sub GetFacingExtensions(ByRef FExtension As Double, ByRef BExtension As Double)
        Dim ButtonOffset As Double = 0
        If udtSetting.ButtonWidth < 0.75 Then
            ButtonOffset = 0.25
        End If
        If udtSetting.ButtonWidth >= 0.75 Then
            ButtonOffset = 0.5
        End If
        If udtStyle.FNeckline = 28 Then
            ButtonOffset = ButtonOffset + 0.25
        End If
        ' For closure 1, a 0.625 button gives 0.3125 + 0.25 = 0.5625 for both values. Closure 7
        ' multiplies that by 7 and subtracts 0.5, giving 3.4375 for the facing but 0.5625 for the
        ' hemline.
        Select Case udtStyle.UClosure 'Closure in front extension and pattern hemline extension
            Case 1 'extension will be center front seam
                FExtension = udtSetting.ButtonWidth / 2 + ButtonOffset
                gdFHemlineExt = udtSetting.ButtonWidth / 2 + ButtonOffset
            Case 13 'extension will be a specific amount from cf for surplice closures
                ' Surplice (13), vee (11) and diagonal (12) closures extend to BustPoint + 1, for
                ' example 4.5 for a BustPoint of 3.5; only surplice sets a hemline extension, of
                ' BustPoint - 0.25.
                FExtension = udtMeas.BustPoint + 1  '1 added for hemline extension
                gdFHemlineExt = udtMeas.BustPoint - 0.25
            Case 2 'shirt front button placket
                ' Placket closure 2 adds the button half-width and offset to BustPoint - 1, for
                ' example 3.5 - 1 + 0.5625 = 3.0625.
                FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ButtonOffset)
                gdFHemlineExt = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + ButtonOffset)
            Case 3, 17
                FExtension = 0
                gdFHemlineExt = 0
            Case 7
                FExtension = (udtSetting.ButtonWidth / 2 + ButtonOffset) * 7 - 0.5
                gdFHemlineExt = udtSetting.ButtonWidth / 2 + ButtonOffset
            Case 12
                FExtension = udtMeas.BustPoint + 1  '1 added for hemline extension
                gdFHemlineExt = 0
            Case 11
                FExtension = udtMeas.BustPoint + 1  '1 added for hemline extension
                gdFHemlineExt = 0
            Case Else
                FExtension = 0
                gdFHemlineExt = 0
        End Select
        ' Back placket (3) uses the button amount. Back overlap (4) uses three eighths of the back
        ' width, for example 14 / 2 * 0.75 = 5.25, with no hemline extension. Other back closures
        ' get 0.
        Select Case udtStyle.BClosure
            Case 3
                BExtension = udtSetting.ButtonWidth / 2 + ButtonOffset
                gdBHemlineExt = udtSetting.ButtonWidth / 2 + ButtonOffset
            Case 4
                BExtension = udtMeas.BWidth / 2 * 0.75
                gdBHemlineExt = 0
            Case Else
                BExtension = 0
                gdBHemlineExt = 0
        End Select

    End Sub

End Module
